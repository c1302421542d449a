''' <summary>
''' Builds Form1 as the program does, which runs init() on the data file beside the program.
''' </summary>
<Collection("Forms")>
Public Class Form1Tests

    <Fact>
    Public Sub Form1RunsInitAndShowsButton1()
        Using form As New TestCode.Form1
            Assert.Equal("Button1", form.Controls(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Form1ReadsInitTxtBesideTheProgram()
        Dim path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "init.txt")
        Using IO.File.Open(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            Assert.Throws(Of IO.IOException)(Function() New TestCode.Form1)
        End Using
    End Sub

End Class
