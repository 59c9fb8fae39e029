''' <summary>
''' The debug tab, shown by the workbook's B7.
''' </summary>
Public Class DebugTabTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so every test starts
    ''' with no board windows left open in the shared MDI parent.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub

    ''' <summary>Opens a board whose workbook says True in B7, as a user turns the debug tab on.</summary>
    Private Shared Function OpenDebugBoard() As D4015
        Dim FileName As String = BoardFile()
        ' Row 6 and column 1 are zero-based, so SwitchOn writes True into cell B7 of this board's
        ' own workbook before the board opens and reads it.
        SwitchOn(FileName, 6)
        Dim Board As D4015 = OpenBoard(FileName)
        ' The eighth tab, at index 7, is the one that B7 makes visible.
        Assert.True(Eval(Function() Board.superTabControl2.Tabs(7).Visible))
        Return Board
    End Function

    <Fact>
    Public Sub EnterInADummyBoxShowsItsValue()
        Dim Board As D4015 = OpenDebugBoard()
        ' no poll from here on: only the Enter can refresh the dashboard
        Run(Sub()
                ' A one-hour interval means that even if something restarts the timer, it cannot
                ' tick within the 30-second wait below.
                Board.Timer1.Interval = 3600000
                Board.Timer1.Stop()
            End Sub)
        ' Any poll pass that is already running must finish first, so that the gauge value can
        ' only come from the Enter.
        Assert.True(WaitFor(Function() Not Board.BackgroundWorker1.IsBusy))
        Run(Sub() Board.EnableDummyCheckBox.Checked = True)
        Type(Board.DummyVinTextBox, "20.5")
        Assert.True(WaitFor(Function() CType(Board.DashboardDigVINGauge.GaugeItems("NumericIndicator1"), DevComponents.Instrumentation.NumericIndicator).Value = 20.5))
    End Sub

    <Fact>
    Public Sub AnEmptiedDummyBoxDoesNotStopThePoll()
        Dim Board As D4015 = OpenDebugBoard()
        ' The timer is stopped first so that the pass it may have started can finish before the
        ' dummy box is enabled.
        Run(Sub() Board.Timer1.Stop())
        Assert.True(WaitFor(Function() Not Board.BackgroundWorker1.IsBusy))
        Run(Sub()
                ' The timer is stopped once more in the same UI call that enables the dummy box,
                ' so after this it can run again only through what the emptied box's Enter does.
                Board.Timer1.Stop()
                Board.EnableDummyCheckBox.Checked = True
            End Sub)
        ' the pass of the emptied box fails; then only the timer's poll can show the new value
        Type(Board.DummyVinTextBox, "")
        Assert.True(WaitFor(Function() Not Board.BackgroundWorker1.IsBusy))
        ' Setting Text raises no KeyDown, so the gauge can reach 20.5 only if a timer poll runs
        ' after the failed pass.
        Run(Sub() Board.DummyVinTextBox.Text = "20.5")
        Assert.True(WaitFor(Function() CType(Board.DashboardDigVINGauge.GaugeItems("NumericIndicator1"), DevComponents.Instrumentation.NumericIndicator).Value = 20.5))
    End Sub

    <Fact>
    Public Sub ARadioPairReconfiguresToThatChemistryAndCount()
        Dim Board As D4015 = OpenDebugBoard()
        Run(Sub() Board.EnableDummyCheckBox.Checked = True)
        Raise(Board.RadioButton13, "Click", EventArgs.Empty)        '4 cells
        Raise(Board.RadioButton6, "Click", EventArgs.Empty)         'LiFePO4 fixed fast charge
        ' The expected code is compared as a decimal string, because the box shows it through
        ' ToString and not in hex.
        Assert.Equal((&H504).ToString, Eval(Function() Board.DummyCHEMCELLTextBox.Text))
        Assert.Equal("LiFePO4 Fixed Fast Charge", Eval(Function() Board.PanelEx1.Text))
        Assert.Equal("Cell Count = 4", Eval(Function() Board.PanelEx2.Text))
    End Sub

    <Fact>
    Public Sub ARegisterWrittenIsReadBack()
        Dim Board As D4015 = OpenDebugBoard()
        Run(Sub()
                Board.Writeregistertextbox.Text = "10"
                ' Mixed case checks that the write parses hex digits in either case.
                Board.Writedatatextbox.Text = "0aB5"
                Board.Readregistertextbox.Text = "10"
            End Sub)
        Raise(Board.Writeregisterbutton, "Click", EventArgs.Empty)
        ' Register reads through GetURegister, so this check of the write does not depend on the
        ' read button.
        Assert.Equal(&HAB5US, Register(Board, "10"))
        Raise(Board.Readregisterbutton, "Click", EventArgs.Empty)
        ' The read button shows the value as four upper-case hex digits.
        Assert.Equal("0AB5", Eval(Function() Board.Readdatatextbox.Text))
    End Sub

    <Fact>
    Public Sub ACodeIsConvertedToDegrees()
        Dim Board As D4015 = OpenDebugBoard()
        ' 136D hex, the board file's hot NTC ratio limit: R/Rbias = 0.295, 61.1 degC on the curve
        Type(Board.DegreeDecimalTextBox, "4973")
        Assert.Equal("61.1", Eval(Function() Board.DegreeCentigradeTextBox.Text))
        Type(Board.DegreeDecimalTextBox, "0")
        ' A code of 0 gives no temperature and leaves the degree box empty.
        Assert.Equal("", Eval(Function() Board.DegreeCentigradeTextBox.Text))
    End Sub

    ''' <summary>
    ''' The KeyPress is raised through OnKeyPress, and a handler refuses a key by setting Handled,
    ''' so True means the box rejected the key.
    ''' </summary>
    Private Shared Function Refused(ByVal Box As Control, ByVal Key As Char) As Boolean
        Dim Args As New KeyPressEventArgs(Key)
        Raise(Box, "KeyPress", Args)
        Return Args.Handled
    End Function

    <Fact>
    Public Sub ANonHexKeyIsRefused()
        Dim Board As D4015 = OpenDebugBoard()
        For Each Box As Control In {Board.Readregistertextbox, Board.Writeregistertextbox, Board.Writedatatextbox}
            Assert.True(Refused(Box, "g"c))
            Assert.False(Refused(Box, "b"c))
        Next
        ' Backspace is a control key and is not refused, so a hex box can still be edited.
        Assert.False(Refused(Board.Writedatatextbox, ChrW(Keys.Back)))
        ' The degree box takes decimal codes only, so a hex letter is refused there.
        Assert.True(Refused(Board.DegreeDecimalTextBox, "A"c))
        Assert.False(Refused(Board.DegreeDecimalTextBox, "7"c))
    End Sub

End Class
