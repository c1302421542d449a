Public Class SortingForm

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
        ' Input reads one value for this file number into myEvenstr, which is overwritten just
        ' below.
        Input(fileNumber, myEvenstr)
        FileClose(fileNumber)

        Dim list1 As ArrayList
        list1 = New ArrayList()
        list1.Add("mine")

        myEvenstr = "abbcde"
        ' InStr positions start at 1, so the first "b" in "abbcde" gives f = 2.
        f = InStr(myEvenstr, "b")

        Dim myntSingle As Single = 423.0
        ' CInt turns 423.0 into 423; the conversions below go to "423", back to 423.0, then
        ' 423.
        f = CInt(myntSingle)
        myEvenstr = myntSingle.ToString()
        myntSingle = CSng(myEvenstr)
        parsedValue = Convert.ToInt32(myEvenstr)


        Cursor.Current = Cursors.Default

        firstArray = New Single() {1, 4, 6}

        Dim y As Integer
        myDerivedClass = New DerivedClass()
        ' This overload comes straight from BaseClass and stores 12.2; the next call stores 14
        ' + 12 = 26.
        myDerivedClass.setData()
        myDerivedClass.setData(14.0F)

        'assign values then sort
        myArray = New Single() {1, 3, 4, 5}

        Dim t As Single
        Dim Tooltip1 As System.Windows.Forms.ToolTip
        Tooltip1 = New System.Windows.Forms.ToolTip
        Tooltip1.SetToolTip(Me.Button1, "Click to Execute")


        ' Compares each element from index 1 with every later one and swaps when larger;
        ' UBound is 3, and {1, 3, 4, 5} needs no swap.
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
