Imports System.ComponentModel
Partial Public Class CmdForm
#Region "Window Form Designer generated code"
    Private mnMain As MainMenu
    Private mnFile As MenuItem
    Private mnOpen As CmdMenu
    Private mnQuit As CmdMenu

    Friend WithEvents rdButn As comdButton

    Private components As Container

    Private Sub InitializeComponent()
        components = New Container
        mnMain = New MainMenu(components)
        mnFile = New MenuItem("File")
        mnOpen = New CmdMenu("Open", AddressOf openFile, evh)
        mnQuit = New CmdMenu("Quit", AddressOf quit, evh)
        rdButn = New comdButton("Red", AddressOf red, evh)
        mnFile.MenuItems.AddRange(New MenuItem() {mnOpen, mnQuit})
        mnMain.MenuItems.Add(mnFile)
        Menu = mnMain
        rdButn.Location = New Point(100, 100)
        Controls.Add(rdButn)
    End Sub

#End Region
End Class
