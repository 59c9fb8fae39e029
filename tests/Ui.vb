Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's windows on one UI thread with a message loop, in an MDI parent as Sub Main
''' makes it, and lets the tests act on them from the test thread.
''' </summary>
Public Module Ui

    Public Parent As Form
    Private ReadOnly Started As New ManualResetEvent(False)

    Private Sub Start()
        If Parent IsNot Nothing Then Return
        Dim UiThread As New Thread(Sub()
                                       AddHandler Application.ThreadException, Sub(sender, e) Console.WriteLine("UI thread: " & e.Exception.ToString)
                                       Dim Window As New Form With {.IsMdiContainer = True, .Size = New Size(1280, 1000)}
                                       AddHandler Window.Shown, Sub()
                                                                    Parent = Window
                                                                    Started.Set()
                                                                End Sub
                                       Application.Run(Window)
                                   End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        Started.WaitOne()
        ' ends the message loop before the runner unloads the tests' domain (Mono can crash unloading a live one)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                            Parent.BeginInvoke(New Action(AddressOf Application.ExitThread))
                                                            UiThread.Join(10000)
                                                        End Sub
    End Sub

    Public Function Eval(Of T)(ByVal Fn As Func(Of T)) As T
        Start()
        Return CType(Parent.Invoke(Fn), T)
    End Function

    Public Sub Run(ByVal Act As Action)
        Start()
        Parent.Invoke(Act)
    End Sub

    ''' <summary>Runs Act on the UI thread without waiting, for steps that may show a message box.</summary>
    Public Sub Post(ByVal Act As Action)
        Start()
        Parent.BeginInvoke(Act)
    End Sub

    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30) As Boolean
        Dim Deadline As Date = Date.Now.AddSeconds(Seconds)
        Do
            If Eval(Condition) Then Return True
            Thread.Sleep(50)
        Loop While Date.Now < Deadline
        Return False
    End Function

    ''' <summary>Waits for a message box, closes it and returns its text.</summary>
    Public Function CloseMessageBox(Optional ByVal Seconds As Integer = 30) As String
        Dim Text As String = Nothing
        WaitFor(Function()
                    Dim Box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name.Contains("MessageBox"))
                    If Box Is Nothing Then Return False
                    ' Mono's message box keeps its text in a private field
                    Text = Box.Text & ": " & CStr(Box.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Box))
                    Box.Close()
                    Return True
                End Function, Seconds)
        Return Text
    End Function

    ''' <summary>
    ''' A board file of its own for a test: the default board file with the given lines changed
    ''' (KEY=VALUE), and a serial number of its own so the board gets its own workbook.
    ''' </summary>
    Public Function BoardFile(ParamArray Changes() As String) As String
        Dim Lines As New List(Of String)(File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DC2039A board.txt")))
        Dim Serial As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 8)
        For Each Change As String In {"Serial=" & Serial}.Concat(Changes)
            Dim Key As String = Change.Split("="c)(0)
            Lines.RemoveAll(Function(l) l.Split("="c)(0).Trim.Equals(Key, StringComparison.OrdinalIgnoreCase))
            Lines.Add(Change)
        Next
        Dim FileName As String = Path.Combine(Path.GetTempPath, Serial & ".txt")
        File.WriteAllLines(FileName, Lines)
        Return FileName
    End Function

    ''' <summary>
    ''' Opens the board windows as Sub Main does, on the given board file, and returns the board
    ''' window once its poll has started.
    ''' </summary>
    Public Function OpenBoard(Optional ByVal FileName As String = Nothing) As D4015
        Environment.SetEnvironmentVariable("DC2039A_BOARD_FILE", If(FileName, BoardFile()))
        Post(Sub() Program.OpenBoards(Parent))
        Dim Board As D4015 = Nothing
        WaitFor(Function()
                    Board = Parent.MdiChildren.OfType(Of D4015).LastOrDefault
                    Return Board IsNot Nothing AndAlso Board.Timer1.Enabled
                End Function)
        Return Board
    End Function

    ''' <summary>
    ''' Gives the board of a board file a workbook made from the template with True in column B of
    ''' Row (5: logging, 6: the debug tab), as a user switches them on.
    ''' </summary>
    Public Sub SwitchOn(ByVal FileName As String, ByVal Row As Integer)
        Dim Serial As String = File.ReadAllLines(FileName).Last.Split("="c)(1)
        Dim Folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DC2039A")
        Directory.CreateDirectory(Folder)
        Dim Book As New SmartXLS.WorkBook
        Book.read(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "template.xls"))
        Book.setText(Row, 1, "True")
        Book.write(Path.Combine(Folder, "LTC4015, " & Serial & ".xls"))
    End Sub

    Public Sub CloseWindows()
        Run(Sub()
                For Each Child As Form In Parent.MdiChildren
                    Child.Close()
                Next
            End Sub)
    End Sub

    ''' <summary>A private field of the board window.</summary>
    Public Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Return Eval(Function() Target.GetType.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Target))
    End Function

    ''' <summary>Calls a private method of the board window on the UI thread.</summary>
    Public Function Invoke(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        Return Eval(Function() Target.GetType.GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Target, Args))
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected OnXxx method.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal EventName As String, ByVal Args As EventArgs)
        Run(Sub() Target.GetType.GetMethod("On" & EventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, New Object() {Args}))
    End Sub

    ''' <summary>Types Text into a box and presses Key, as a user does.</summary>
    Public Sub Type(ByVal Box As Control, ByVal Text As String, Optional ByVal Key As Keys = Keys.Enter)
        Run(Sub()
                Box.Focus()
                Box.Text = Text
            End Sub)
        Raise(Box, "KeyDown", New KeyEventArgs(Key))
    End Sub

    ''' <summary>A register of the simulated board, read as the debug tab does, through the program.</summary>
    Public Function Register(ByVal Board As D4015, ByVal Address As String) As UShort
        Return CUShort(Invoke(Board, "GetURegister", Address))
    End Function

End Module
