''' <summary>
''' Builds the command form as the program does and clicks its button and menu items.
''' </summary>
<Collection("Forms")>
Public Class CmdHolderTests

    <Fact>
    Public Sub RedButtonTurnsTheFormRed()
        ' The form's other partial builds the button and menu, and this test expects the button to
        ' be the first control.
        Using form As New CmdHolder.CmdForm
            form.Show()
            Dim red As Button = CType(form.Controls(0), Button)
            Assert.Equal("Red", red.Text)
            ' PerformClick raises Click; the shared handler casts the sender to CmdHolder and
            ' calls Execute, which sets BackColor.
            red.PerformClick()
            Assert.Equal(Color.Red, form.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub FileOpenShowsTheOpenFileDialog()
        Using form As New CmdHolder.CmdForm
            form.Show()
            Dim shown As String = Nothing
            Dim closer As New Timer
            closer.Interval = 500
            ' ShowDialog blocks the test until the dialog closes, so this timer's ticks look for
            ' any open form besides this one, record its caption and close it.
            AddHandler closer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If open IsNot form Then
                            shown = open.Text
                            open.Close()
                            closer.Stop()
                            Exit For
                        End If
                    Next
                End Sub
            closer.Start()
            Dim file As MenuItem = form.Menu.MenuItems(0)
            Assert.Equal("File", file.Text)
            Assert.Equal("Open", file.MenuItems(0).Text)
            file.MenuItems(0).PerformClick()
            Assert.Equal("Open", shown)
        End Using
    End Sub

    <Fact>
    Public Sub FileQuitClosesTheForm()
        ' No Using block is needed, because closing a shown, modeless form disposes it.
        Dim form As New CmdHolder.CmdForm
        form.Show()
        ' Quit is the second item under the first top-level menu.
        Dim quit As MenuItem = form.Menu.MenuItems(0).MenuItems(1)
        Assert.Equal("Quit", quit.Text)
        quit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
