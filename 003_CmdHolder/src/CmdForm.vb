Option Strict On
''' <summary>
''' Form whose other partial declares the main menu, its items and a command button.
''' </summary>
Public Class CmdForm
    Inherits System.Windows.Forms.Form

    Dim evh As EventHandler

    Public Sub New()
        MyBase.New()
        'Menu items and button share this handler; it runs the command of the one clicked.
        evh = New EventHandler(AddressOf commandClick)
        InitializeComponent()
    End Sub

    Private Sub commandClick(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, CmdHolder).Execute()
    End Sub

    Private Sub openFile()
        Dim dlg As New OpenFileDialog
        dlg.ShowDialog()
    End Sub

    Private Sub quit()
        Close()
    End Sub

    Private Sub red()
        BackColor = Color.Red
    End Sub

End Class
