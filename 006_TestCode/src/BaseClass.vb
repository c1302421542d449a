Public Class BaseClass

    ''' <summary>
    ''' Holds the last value set; either overload overwrites it, the parameterless one with
    ''' defaultv, 12.2.
    ''' </summary>
    Dim data As Single
    Const defaultv As Single = 12.2F
    Public Sub New()

    End Sub

    Public Overridable Sub setData(ByVal x As Single)
        data = x
    End Sub

    Public Overridable Sub setData()
        data = defaultv
    End Sub

End Class
