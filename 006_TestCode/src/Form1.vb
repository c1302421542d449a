Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init()

    End Sub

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
        ' Input reads one value for this file number into myEvenstr; the next assignment
        ' replaces it.
        Input(fileNumber, myEvenstr)
        FileClose(fileNumber)

        Dim list1 As ArrayList
        list1 = New ArrayList()
        list1.Add("mine")

        myEvenstr = "abbcde"
        ' InStr counts from 1, so the first "b" in "abbcde" gives f = 2.
        f = InStr(myEvenstr, "b")

        Dim myntSingle As Single = 423.0
        ' 423.0 converts to 423, and the text round trip below gives "423", 423.0 and then 423
        ' again.
        f = CInt(myntSingle)
        myEvenstr = myntSingle.ToString()
        myntSingle = CSng(myEvenstr)
        parsedValue = Convert.ToInt32(myEvenstr)


        Cursor.Current = Cursors.Default

        firstArray = New Single() {1, 4, 6}

        Dim y As Integer
        myDerivedClass = New DerivedClass()
        ' DerivedClass doesn't override the parameterless overload, so this stores 12.2; the
        ' next call stores 14 + 12 = 26.
        myDerivedClass.setData()
        myDerivedClass.setData(14.0F)

        'assign values then sort
        myArray = New Single() {1, 3, 4, 5}

        Dim t As Single
        Dim Tooltip1 As System.Windows.Forms.ToolTip
        Tooltip1 = New System.Windows.Forms.ToolTip
        Tooltip1.SetToolTip(Me.Button1, "Click to Execute")


        ' Each element from index 1 is compared with every later one and swapped if larger;
        ' UBound is 3 here, and {1, 3, 4, 5} needs no swap.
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
