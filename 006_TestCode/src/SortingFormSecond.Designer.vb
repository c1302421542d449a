Partial Class SortingFormSecond
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
