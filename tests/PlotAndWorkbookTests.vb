Imports System.IO

''' <summary>
''' The running plot, its save to the board's workbook and the stored configurations.
''' </summary>
Public Class PlotAndWorkbookTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub

    Private Shared Function Workbook(ByVal Board As D4015) As String
        ' The path matches the one SwitchOn writes to, and each test board has its own serial
        ' number, so each board gets its own workbook.
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DC2039A", "LTC4015, " & Board.SerialNumber & ".xls")
    End Function

    Private Shared Function Sheet(ByVal Board As D4015, ByVal Index As Integer) As SmartXLS.WorkBook
        Dim Book As New SmartXLS.WorkBook
        ' The workbook is read fresh from disk on each call, so it shows what the program last
        ' wrote.
        Book.read(Workbook(Board))
        ' A negative Index selects the last sheet, for example 3 sheets gives sheet 2, which is
        ' where a save appends its sheet.
        Book.Sheet = If(Index < 0, Book.NumSheets - 1, Index)
        Return Book
    End Function

    ''' <summary>Clicks a button without waiting, in case it shows a message box, then lets it finish.</summary>
    Private Shared Sub Click(ByVal Target As Control)
        ' Post uses BeginInvoke, so the test thread is not blocked if the click opens a modal
        ' message box.
        Post(Sub() Target.GetType.GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Target, New Object() {EventArgs.Empty}))
        ' The trivial Invoke is queued behind the posted click, so it returns once the click has
        ' finished or once a modal box is pumping messages.
        Eval(Function() True)
    End Sub

    ''' <summary>Runs the plot until it holds Count samples, then stops it.</summary>
    Private Shared Function Plot(ByVal Count As Integer) As D4015
        Dim Board As D4015 = OpenBoard()
        ' A VBAT above 0 shows that a poll has delivered data before the plot is started.
        Assert.True(WaitFor(Function() CType(Board.DashboardDigVBATGauge.GaugeItems("NumericIndicator1"), DevComponents.Instrumentation.NumericIndicator).Value > 0))
        Run(Sub() Board.EnableRunningPlotCheckBox.Checked = True)
        ' The count is at least Count, because another sample may arrive before the plot is
        ' stopped.
        Assert.True(WaitFor(Function() Board.SaveVector.Rows.Count >= Count))
        Run(Sub() Board.EnableRunningPlotCheckBox.Checked = False)
        Return Board
    End Function

    <Fact>
    Public Sub TheRunningPlotAddsASampleEachSecond()
        Dim Board As D4015 = Plot(2)
        Dim Rows As DataRowCollection = Board.SaveVector.Rows
        Assert.Equal(Rows.Count, Eval(Function() Board.Chart2.Series(0).Points.Count))
        ' Column 0 holds time in days, so multiplying by 86400 gives seconds: two samples one
        ' second apart differ by about 1/86400.
        Assert.InRange((CDbl(Rows(1)(0)) - CDbl(Rows(0)(0))) * 86400, 0.5, 1.5)
        ' VBAT, IBAT and PBAT of the default board: 12 V, 1 A
        Assert.Equal(12.0, CDbl(Rows(1)(1)), 2)
        Assert.Equal(1.0, CDbl(Rows(1)(2)), 2)
        ' 12 V times 1 A gives 12 W in column 13, checked to one decimal place.
        Assert.Equal(12.0, CDbl(Rows(1)(13)), 1)
    End Sub

    <Fact>
    Public Sub RestartClearsThePlotAndTheTime()
        Dim Board As D4015 = Plot(3)
        Click(Board.RestartPlotButton)
        Assert.Equal(0, Eval(Function() Board.SaveVector.Rows.Count + Board.Chart2.Series(0).Points.Count))
        Run(Sub() Board.EnableRunningPlotCheckBox.Checked = True)
        Assert.True(WaitFor(Function() Board.SaveVector.Rows.Count > 0))
        ' A first time under half a second shows that the time origin was reset, and not only the
        ' rows.
        Assert.True(CDbl(Board.SaveVector.Rows(0)(0)) * 86400 < 0.5)
    End Sub

    <Fact>
    Public Sub AClickReadsTheNearestSample()
        Dim Board As D4015 = Plot(3)
        ' The pixel of the middle sample's time, from the axis's own pixel-to-value line
        Dim X As Integer = Eval(Function()
                                    Dim Axis = Board.Chart2.ChartAreas(0).AxisX
                                    Dim V0 As Double = Axis.PixelPositionToValue(0)
                                    ' The axis is linear, so the pixel is found from the values at
                                    ' pixels 0 and 1000. For example, with V0 = 0 and 0.00004 days
                                    ' at pixel 1000, a point at 0.00002 days lands on pixel 500.
                                    Return CInt((Board.Chart2.Series(0).Points(1).XValue - V0) / (Axis.PixelPositionToValue(1000) - V0) * 1000)
                                End Function)
        Raise(Board.Chart2, "Click", New MouseEventArgs(MouseButtons.Left, 1, X, 50, 0))
        ' The seconds are floored to match a display with no fraction, and the three samples about
        ' a second apart keep the time under a minute.
        Dim Seconds As Integer = CInt(Math.Floor(TimeSpan.FromDays(CDbl(Board.SaveVector.Rows(1)(0))).TotalSeconds))
        Assert.Equal("00:00:" & Seconds.ToString("00"), Eval(Function() Board.PlotTimeTextbox.Text))
        Assert.Equal("12.000", Eval(Function() Board.PlotVbatTextbox.Text))
        Assert.Equal("1.000", Eval(Function() Board.PlotIbatTextBox.Text))
    End Sub

    <Fact>
    Public Sub SaveAddsASheetToTheWorkbook()
        Dim Board As D4015 = Plot(2)
        ' Sheet 0 is read here only to count the sheets before the save.
        Dim Sheets As Integer = Sheet(Board, 0).NumSheets
        Click(Board.Chart2SaveButton)
        Dim Book As SmartXLS.WorkBook = Sheet(Board, -1)
        Assert.Equal(Sheets + 1, Book.NumSheets)
        ' getText takes a zero-based row and column, so the VBAT header is in row 1 of column 2,
        ' with data from row 3.
        Assert.Equal("VBAT (V)", Book.getText(1, 2))
        Assert.Equal(12.0, CDbl(Book.getText(3, 2)), 2)
    End Sub

    Private Shared Sub Store(ByVal Board As D4015, ByVal Name As String)
        Run(Sub() Board.SaveNameTextBox.Text = Name)
        ' Store goes through Click, because an empty name opens a message box.
        Click(Board.CommandStoreCurrent)
    End Sub

    <Fact>
    Public Sub AStoredConfigurationComesBackAfterAChange()
        Dim Board As D4015 = OpenBoard()
        Store(Board, "Before")
        Assert.Equal("Before", Eval(Function() Board.LoadNameDropDown.Text))
        Assert.Contains("Before", Eval(Function() Board.SaveNameDropdown.Items.Cast(Of String).ToArray))
        Type(Board.TargetVfloatDecimalTextBox, "11.5")
        ' Typing 11.5 has moved register 1B away from the stored 1F, so the load below has a
        ' change to undo.
        Assert.NotEqual(&H1FUS, Register(Board, "1B"))
        Click(Board.commandLoadStored)
        Assert.Equal(&H1FUS, Register(Board, "1B"))
        ' 31/80 + 3.8125 = 4.2 V a cell
        Assert.Equal("12.600", Eval(Function() Board.TargetVfloatDecimalTextBox.Text))
    End Sub

    <Fact>
    Public Sub DeleteRemovesAStoredConfiguration()
        Dim Board As D4015 = OpenBoard()
        Store(Board, "A")
        Store(Board, "B")
        ' A is chosen by its index in the load list, so that Delete acts on it and not on B, which
        ' was stored last.
        Run(Sub() Board.LoadNameDropDown.SelectedIndex = Board.LoadNameDropDown.Items.IndexOf("A"))
        Click(Board.commandDeleteStored)
        Assert.Equal({"B"}, Eval(Function() Board.LoadNameDropDown.Items.Cast(Of String).ToArray))
        Assert.Equal({"B"}, Eval(Function() Board.SaveNameDropdown.Items.Cast(Of String).ToArray))
        Dim Book As SmartXLS.WorkBook = Sheet(Board, 1)
        Assert.Equal("B", Book.getText(1, 0))
        ' After the delete, B has moved up to row 1 of the names sheet and row 2 is empty.
        Assert.Equal("", Book.getText(2, 0))
    End Sub

    <Fact>
    Public Sub AnEmptyNameAndAMissingWorkbookAreReported()
        Dim Board As D4015 = OpenBoard()
        Store(Board, "")
        Assert.Contains("Please type or choose a name", CloseMessageBox())
        ' Nothing was stored under the empty name, so row 1 of the names sheet stays empty.
        Assert.Equal("", Sheet(Board, 1).getText(1, 0))

        ' With the workbook deleted, the save has no file to add its sheet to, and it reports this
        ' in a message box.
        File.Delete(Workbook(Board))
        Click(Board.Chart2SaveButton)
        Assert.Contains("Could not save the running plot", CloseMessageBox())
    End Sub

End Class
