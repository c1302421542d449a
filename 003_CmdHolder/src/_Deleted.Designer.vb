Imports System.ComponentModel
Partial Public Class _Deleted
#Region "Window Form Designer generated code"
    Private mnMain As MainMenu
    Private mnFile As MenuItem
    Private mnOpen As CmdMenu
    Private mnQuit As CmdMenu

    Friend WithEvents rdButn As comdButton

    Private components As Container

#End Region
End Class
