Imports System.IO
Imports Microsoft.Win32
Imports WinUSBAccess.WinUSBAccess

''' <summary>
''' The board window opened on the simulated board as Sub Main opens it.
''' </summary>
Public Class BoardWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Closes windows left by the test, so the next one starts with no board or wizard window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub

    ''' <summary>
    ''' Gives the path of the workbook the window is expected to create: a DC2039A folder under My
    ''' Documents, with the file named "LTC4015, " plus the board's serial.
    ''' </summary>
    Private Shared Function Workbook(ByVal Board As D4015) As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DC2039A", "LTC4015, " & Board.SerialNumber & ".xls")
    End Function

    Private Shared Function Indicator(ByVal Gauge As DevComponents.Instrumentation.GaugeControl) As Double
        Return Eval(Function() CType(Gauge.GaugeItems("NumericIndicator1"), DevComponents.Instrumentation.NumericIndicator).Value)
    End Function

    <Fact>
    Public Sub OpensTheBoardWindowWithItsWorkbookAndLiveReadouts()
        Dim Board As D4015 = OpenBoard()
        Assert.Equal("LTC4015", Board.Device)
        ' The serial comes from the board file's Serial key, which FindDevices puts in the devInfo
        ' handed to the window.
        Assert.StartsWith("T", Board.SerialNumber)
        Assert.True(File.Exists(Workbook(Board)))
        ' VBAT 5145 hex is 4.0 V a cell, three cells; VIN 238E is 15 V; IBAT 0AAB is 1 A
        Assert.True(WaitFor(Function() Math.Abs(CType(Board.DashboardDigVBATGauge.GaugeItems("NumericIndicator1"), DevComponents.Instrumentation.NumericIndicator).Value - 12.0) < 0.01))
        Assert.Equal(15.0, Indicator(Board.DashboardDigVINGauge), 2)
        Assert.Equal(1.0, Indicator(Board.DashboardIBATGauge), 2)
        ' the system current readout keeps its own range, not the VSYS readout's 49.99
        Assert.Equal(9.999, Eval(Function() CType(Board.DashboardISYSGauge.GaugeItems("NumericIndicator1"), DevComponents.Instrumentation.NumericIndicator).MaxValue))
        Assert.Equal("CC-CV charging", Eval(Function() Board.ChargerStatePanelEx.Text))
        Assert.Equal("Constant Current (CC)", Eval(Function() Board.ChargerStatusPanelEx.Text))
        Assert.True(Eval(Function() Board.ChargerEnabledCheckBox.Checked And Not Board.TSDCheckBox.Checked))
        Assert.Equal("Li-Ion Programmable", Eval(Function() Board.PanelEx1.Text))
        Assert.Equal("Cell Count = 3", Eval(Function() Board.PanelEx2.Text))
    End Sub

    <Fact>
    Public Sub ANameWithoutACommaIsNotABoard()
        ' Points the simulated board at a fresh board file, since DemoBoard.BoardFile reads this
        ' variable before falling back to the file beside the dll.
        Environment.SetEnvironmentVariable("DC2039A_BOARD_FILE", BoardFile())
        ' the workbook a board of no device and no serial would get
        Dim NoBoardsBook As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DC2039A", ", .xls")
        File.Delete(NoBoardsBook)
        Dim Board As D4015 = Nothing
        Post(Sub()
                 ' The window is named "LTC4015" with no comma, a name from which it should find
                 ' no device and no serial.
                 Board = New D4015(WinUsbDevice.FindDevices()(0)) With {.Name = "LTC4015", .MdiParent = Parent}
                 Board.Show()
             End Sub)
        Assert.Contains("Could not indentify demo board!", CloseMessageBox())
        ' The window must give up without saving anything: it is either disposed or hidden, and no
        ' workbook exists at the empty-name path.
        Assert.True(WaitFor(Function() Board.IsDisposed OrElse Not Board.Visible))
        Assert.False(File.Exists(NoBoardsBook))
    End Sub

    <Fact>
    Public Sub ABoardThatCannotBeOpenedIsReported()
        ' An empty INTVcc fails to parse in DemoBoard's constructor. Open then gives Nothing and
        ' OpenDevice returns False, so the board cannot be started.
        Environment.SetEnvironmentVariable("DC2039A_BOARD_FILE", BoardFile("INTVcc="))
        Post(Sub() Program.OpenBoards(Parent))
        Assert.Contains("Could not start demo board", CloseMessageBox())
    End Sub

    <Fact>
    Public Sub AnUnpoweredBoardIsWaitedForUntilPowered()
        Dim FileName As String = BoardFile("INTVcc=0100")
        Environment.SetEnvironmentVariable("DC2039A_BOARD_FILE", FileName)
        ' Posted so that the test can go on to close the message box that OpenBoards shows.
        Post(Sub() Program.OpenBoards(Parent))
        Assert.Contains("does not have any input voltage", CloseMessageBox())
        ' The simulated board rereads INTVcc from its file on each fZ command. Raising the value
        ' here powers the board, and the waiting window then enables its poll timer.
        File.WriteAllText(FileName, File.ReadAllText(FileName).Replace("INTVcc=0100", "INTVcc=03E8"))
        Assert.True(WaitFor(Function() Parent.MdiChildren.OfType(Of D4015).Any(Function(b) b.Timer1.Enabled)))
    End Sub

    <Fact>
    Public Sub LeadAcidHidesJeitaAndBadCellCountsAreMisconfigured()
        ' The assertions below expect register 43 = 0806 to read as lead-acid with six cells.
        Dim Board As D4015 = OpenBoard(BoardFile("43=0806"))
        Assert.Equal("Lead-Acid Programmable", Eval(Function() Board.PanelEx1.Text))
        Assert.Equal("Cell Count = 6", Eval(Function() Board.PanelEx2.Text))
        ' Lead-acid hides the JEITA tab, and on tab 1 it shows equalization instead of the JEITA
        ' enable.
        Assert.False(Eval(Function() Board.superTabControl2.Tabs(2).Visible))
        Run(Sub() Board.superTabControl2.SelectedTabIndex = 1)
        Assert.True(Eval(Function() Board.EqualizationGroupBox.Visible And Not Board.ENJeitaCheckBox.Visible))
        ' The first window is closed so that the window found below is the misconfigured one.
        CloseWindows()

        Environment.SetEnvironmentVariable("DC2039A_BOARD_FILE", BoardFile("43=000C"))
        Post(Sub() Program.OpenBoards(Parent))
        Assert.Contains("Number of cells, or chemistry misconfigured", CloseMessageBox())
        ' After the message is closed the window stays open, and the last MDI child is the one
        ' just opened.
        Board = Eval(Function() Parent.MdiChildren.OfType(Of D4015).Last)
        Assert.Equal("Only 1 ~ 9 cells allowed", Eval(Function() Board.PanelEx2.Text))
    End Sub

    <Fact>
    Public Sub WithJeitaOnTheTargetsFollowThePoll()
        ' 29 = 0005: JEITA and C/x termination on; regions 2..6 of the board file
        Dim Board As D4015 = OpenBoard(BoardFile("29=0005", "1B=0010"))
        Assert.True(Eval(Function() Board.superTabControl2.Tabs(2).Visible))
        Assert.NotEqual("", Eval(Function() Board.JEITAT3DecimalTextBox.Text))
        Assert.True(Eval(Function() Board.Chart1.Series.Count > 0))
        ' VCHARGE_SETTING 10 hex is 16/80 + 3.8125 = 4.0125 V a cell, 12.0375 V for the pack
        Assert.True(WaitFor(Function() Board.TargetVfloatDecimalTextBox.Text = "12.038" OrElse Board.TargetVfloatDecimalTextBox.Text = "12.037"))
    End Sub

    <Fact>
    Public Sub TheAmbientTemperatureSetsTheEPotAndReadsItBack()
        Dim Board As D4015 = OpenBoard()
        Dim Before As UShort = Register(Board, "40")
        ' The window writes an e-pot tap at address 5C. The simulated board turns it into R =
        ' EPotOhms x tap / EPotTaps and sets register 40 to round(21845 x R / (R + NTCBiasOhms)),
        ' which the window reads back as a temperature.
        Type(Board.CurrentAmbientTemptextbox, "40")
        Dim Shown As Integer = CInt(Eval(Function() Board.CurrentAmbientTemptextbox.Text))
        ' Whole tap steps make the read-back temperature land near 40 rather than on it, so a
        ' range is allowed.
        Assert.InRange(Shown, 38, 42)
        Assert.NotEqual(Before, Register(Board, "40"))
        Assert.Equal(CDbl(Shown), Eval(Function() Board.DashboardNTCGauge.LinearScales(0).Pointers(0).Value))
    End Sub

    ''' <summary>
    ''' Switching the Q counter on should open a QWizard MDI child named after the board's serial.
    ''' WaitFor's lambda keeps the wizard it finds.
    ''' </summary>
    Private Shared Function OpenWizard(ByVal Board As D4015) As QWizard
        Post(Sub() Board.QOnOffswitch.Value = True)
        Dim Wizard As QWizard = Nothing
        Assert.True(WaitFor(Function()
                                Wizard = Parent.MdiChildren.OfType(Of QWizard).FirstOrDefault
                                Return Wizard IsNot Nothing
                            End Function))
        Assert.Equal("QWizard," & Board.SerialNumber, Wizard.Name)
        Return Wizard
    End Function

    ''' <summary>
    ''' Finds the named button anywhere under Wizard1, takes the first match and clicks it.
    ''' </summary>
    Private Shared Sub Click(ByVal Wizard As QWizard, ByVal ButtonName As String)
        Run(Sub() CType(Wizard.Wizard1.Controls.Find(ButtonName, True)(0), Button).PerformClick())
    End Sub

    <Fact>
    Public Sub TheWizardsFinishStartsTheCoulombCounter()
        Dim Board As D4015 = OpenBoard()
        Dim Wizard As QWizard = OpenWizard(Board)
        Click(Wizard, "buttonNext")
        ' a committed capacity ("1,000.00") steps up by 1 Ah
        Type(Wizard.BatterymAHrTextBox, "1000")
        Raise(Wizard.BatterymAHrTextBox, "KeyDown", New KeyEventArgs(Keys.Up))
        Run(Sub() Wizard.BatterySoCTextBox.Text = "75")
        Click(Wizard, "buttonFinish")
        Assert.True(WaitFor(Function() Wizard.IsDisposed))
        Assert.NotEqual(0, Register(Board, "14") And &H4)           'ENQCount
        Assert.Equal(&HA000US, Register(Board, "13"))               '75 % between the marks
        Assert.Equal(7US, Register(Board, "12"))                    '2 Ahr, 4 mOhm
        Assert.True(Eval(Function() Board.superTabControlPanel18.Enabled))
        ' The gas gauge should show the 75 % entered once the window has polled the counter.
        Assert.True(WaitFor(Function() Board.DashboardGasGauge.LinearScales(0).Pointers(0).Value = 75))
    End Sub

    <Fact>
    Public Sub TheWizardsCancelLeavesTheCounterOff()
        Dim Board As D4015 = OpenBoard()
        ' Cancel must turn the switch off itself and write no counter settings.
        Click(OpenWizard(Board), "buttonCancel")
        Assert.True(WaitFor(Function() Not Board.QOnOffswitch.Value))
        Assert.Equal(0, Register(Board, "14") And &H4)
        Assert.True(Eval(Function() Board.superTabControlPanel4.Enabled))
    End Sub

    <Fact>
    Public Sub TheWorkbookTurnsLoggingOnAndTheFontFollowsTheSystem()
        Dim FileName As String = BoardFile()
        SwitchOn(FileName, 5)
        Dim Board As D4015 = OpenBoard(FileName)
        ' Logging is on as the window opens, and exactly one log file for this serial must exist
        ' beside the workbook.
        Assert.True(Board.logging)
        Dim Log As String = Directory.GetFiles(Path.GetDirectoryName(Workbook(Board)), "LTC4015," & Board.SerialNumber & "*.log").Single
        Assert.Contains("GUI started", File.ReadAllText(Log))

        ' An odd font is set first, so that the handler's reset to the system icon-title font can
        ' be seen.
        Run(Sub() Board.Font = New Font("Serif", 20))
        ' The private handler is invoked directly with a Window preference change.
        Invoke(Board, "SystemEvents_UserPreferenceChangesEventHandler", Nothing, New UserPreferenceChangedEventArgs(UserPreferenceCategory.Window))
        Assert.Equal(SystemFonts.IconTitleFont, Eval(Function() Board.Font))
    End Sub

    <Fact>
    Public Sub TheQuickStartGuideGoesThroughShell32()
        Dim FileName As String = BoardFile()
        SwitchOn(FileName, 5)
        Dim Board As D4015 = OpenBoard(FileName)
        Run(Sub() Board.cmdQSView.PerformClick())
        ' shell32 does not exist here: the call's failure is caught and logged
        Dim Log As String = Directory.GetFiles(Path.GetDirectoryName(Workbook(Board)), "LTC4015," & Board.SerialNumber & "*.log").Single
        ' The failure is logged under the name of the click handler.
        Assert.Contains("From 'cmdQSView_Click'", File.ReadAllText(Log))
    End Sub

End Class
