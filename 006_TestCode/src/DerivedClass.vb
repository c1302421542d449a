Public Class DerivedClass
    Inherits BaseClass

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Adds 12 before storing, so setData(14.0F) leaves the base data at 26.0.
    ''' </summary>
    Public Overrides Sub setData(ByVal x As Single)
        MyBase.setData(x + 12.0F)
    End Sub

End Class
