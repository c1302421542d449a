Public Class SortingFormSecond

#Region "testcode"

    Private Sub init()
        'define variables
        Dim fileNumber As Integer
        Dim f As Integer
        Dim parsedValue As Integer
        Dim firstArray() As Single
        Dim myArray() As Single
        Dim myDerivedClass As DerivedClass
        Dim myEvenstr As String

        Cursor.Current = Cursors.WaitCursor

        fileNumber = FreeFile()
        FileOpen(fileNumber, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "init.txt"), OpenMode.Input)
        ' Input reads one value for this file number into myEvenstr; the assignment below
        ' replaces it.
        Input(fileNumber, myEvenstr)
        FileClose(fileNumber)

        Dim list1 As ArrayList
        list1 = New ArrayList()
        list1.Add("mine")

        myEvenstr = "abbcde"
        ' InStr is 1-based, so f becomes 2 for the first "b" in "abbcde".
        f = InStr(myEvenstr, "b")

        Dim myntSingle As Single = 423.0
        ' CInt gives 423; the string round trip then yields "423", 423.0 and 423 from
        ' Convert.ToInt32.
        f = CInt(myntSingle)
        myEvenstr = myntSingle.ToString()
        myntSingle = CSng(myEvenstr)
        parsedValue = Convert.ToInt32(myEvenstr)


        Cursor.Current = Cursors.Default

        firstArray = New Single() {1, 4, 6}

        Dim y As Integer
        myDerivedClass = New DerivedClass()
        ' The parameterless overload isn't overridden, so 12.2 is stored first, then 14 + 12 =
        ' 26.
        myDerivedClass.setData()
        myDerivedClass.setData(14.0F)

        'assign values then sort
        myArray = New Single() {1, 3, 4, 5}

        Dim t As Single
        Dim Tooltip1 As System.Windows.Forms.ToolTip
        Tooltip1 = New System.Windows.Forms.ToolTip
        Tooltip1.SetToolTip(Me.Button1, "Click to Execute")


        ' Exchange sort from index 1: each element is compared with all later ones and swapped
        ' when larger; with UBound 3, {1, 3, 4, 5} stays as it is.
        For f = 1 To UBound(myArray)
            For y = f + 1 To UBound(myArray)
                If myArray(f) > myArray(y) Then
                    t = myArray(f)
                    myArray(f) = myArray(y)
                    myArray(y) = t
                End If
            Next
        Next
    End Sub
#End Region


End Class
