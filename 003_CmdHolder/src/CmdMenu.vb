''' <summary>
''' Menu item that holds the command its click runs.
''' </summary>
Public Class CmdMenu
    Inherits MenuItem
    Implements CmdHolder

    Private command As Action

    Public Sub New(ByVal caption As String, ByVal command As Action, ByVal evh As EventHandler)
        MyBase.New(caption, evh)
        Me.command = command
    End Sub

    Public Sub Execute() Implements CmdHolder.Execute
        command()
    End Sub

End Class
