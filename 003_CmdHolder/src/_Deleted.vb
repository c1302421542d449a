Option Strict On
''' <summary>
''' Form whose other partial declares the main menu, its items and a command button.
''' </summary>
Public Class _Deleted
    Inherits System.Windows.Forms.Form

    Dim evh As EventHandler

End Class
