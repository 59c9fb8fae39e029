Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sheet 1 of the board's workbook: row 0 holds the register addresses, column 0 the names,
    ''' one row per stored configuration, each value as 4 hex digits.
    ''' </summary>
    Private Const StoredConfigurationsSheet As Integer = 1

    ''' <summary>
    ''' The writable setting registers a stored configuration holds: 01 to 16 without QCOUNT, and
    ''' 1A to 2E.
    ''' </summary>
    Private ReadOnly StoredRegisters() As String = {VBAT_LO_ALERT_LIMIT, VBAT_HI_ALERT_LIMIT, VIN_LO_ALERT_LIMIT, VIN_HI_ALERT_LIMIT,
        VSYS_LO_ALERT_LIMIT, VSYS_HI_ALERT_LIMIT, IIN_HI_ALERT_LIMIT, IBAT_LO_ALERT_LIMIT, DIE_TEMP_HI_ALERT_LIMIT, BSR_HI_ALERT_LIMIT,
        NTC_RATIO_HI_ALERT_LIMIT, NTC_RATIO_LO_ALERT_LIMIT, EN_LIMIT_ALERTS, EN_CHARGER_STATE_ALERTS, EN_CHARGE_STATUS_ALERTS,
        QCOUNT_LO_ALERT_LIMIT, QCOUNT_HI_ALERT_LIMIT, QCOUNT_PRESCALE_FACTOR, CONFIG_BITS, IIN_LIMIT_SETTING, VIN_UVCL_SETTING,
        ICHARGE_TARGET, VCHARGE_SETTING, C_OVER_X_THRESHOLD, MAX_CV_TIME, MAX_CHARGE_TIME, JEITA_T1, JEITA_T2, JEITA_T3, JEITA_T4,
        JEITA_T5, JEITA_T6, VCHARGE_JEITA_6_5, VCHARGE_JEITA_4_3_2, ICHARGE_JEITA_6_5, ICHARGE_JEITA_4_3_2, CHARGER_CONFIG_BITS,
        VABSORB_DELTA, MAX_ABSORB_TIME, VEQUALIZE_DELTA, EQUALIZE_TIME, LIFEPO4_RECHARGE_THRESHOLD}

#Region "Running plot"
    ''' <summary>
    ''' Sets up Chart2 (VBAT on AxisY, IBAT on AxisY2 against elapsed time), the time scales and an
    ''' empty SaveVector whose columns are in the order SaveToExcelFile formats them: time (days);
    ''' five with three decimals; one with four; five whole numbers; two with one decimal.
    ''' </summary>
    Private Sub InitRunningPlot()
        Try
            ' Each TickInfo holds a span in seconds, a grid step in the displayed unit, an axis
            ' title and the factor that turns seconds into that unit; SetRunningPlotTimeAxis uses
            ' them that way. Timer3_Tick moves forward through the list while the elapsed time
            ' passes a span, so the spans must rise in order. For example, (900, 1, "Time (min)",
            ' 1/60) gives an axis from 0 to 15 min with a line every minute.
            tickInfos = New List(Of TickInfo) From {
                New TickInfo(60, 10, "Time (s)", 1D),
                New TickInfo(300, 60, "Time (s)", 1D),
                New TickInfo(900, 1, "Time (min)", 1D / 60D),
                New TickInfo(1800, 5, "Time (min)", 1D / 60D),
                New TickInfo(3600, 10, "Time (min)", 1D / 60D),
                New TickInfo(4 * 3600, 0.5, "Time (h)", 1D / 3600D),
                New TickInfo(12 * 3600, 1, "Time (h)", 1D / 3600D),
                New TickInfo(24 * 3600, 2, "Time (h)", 1D / 3600D),
                New TickInfo(7 * secondsperday, 1, "Time (days)", 1D / secondsperday),
                New TickInfo(31 * secondsperday, 5, "Time (days)", 1D / secondsperday)}
            ' SetRunningPlotTimeAxis reads this index further down, so it must be set first.
            currentTickInfoIndex = 0
            ' The new stopwatch is not started here; Timer3_Tick starts it at the first sample, so
            ' time zero falls at that sample.
            MyTime = New Stopwatch
            ' At 1000 ms, Timer3 takes one sample per second.
            PlotInterval = 1000

            ' Clearing first lets this run again without doubling the chart. Other methods reach
            ' the chart by position: ChartAreas(0), Series(0) for VBAT and Series(1) for IBAT. The
            ' order of the Adds below must therefore stay as it is.
            Chart2.Series.Clear()
            Chart2.ChartAreas.Clear()
            Dim Area As New ChartArea("RunningPlot")
            Area.AxisY.Title = "VBAT (V)"
            Area.AxisY2.Title = "IBAT (A)"
            Chart2.ChartAreas.Add(Area)
            Chart2.Series.Add(New Series("VBAT (V)") With {.ChartType = SeriesChartType.Line, .Color = Color.Blue, .BorderWidth = 2, .YAxisType = AxisType.Primary})
            Chart2.Series.Add(New Series("IBAT (A)") With {.ChartType = SeriesChartType.Line, .Color = Color.Red, .BorderWidth = 2, .YAxisType = AxisType.Secondary})
            ' This needs the chart area added above, because it sets ChartAreas(0).AxisX.
            SetRunningPlotTimeAxis()

            ' The 14 columns must match, in number and order, the values that Timer3_Tick passes
            ' to Rows.Add. RedrawRunningPlot and Chart2_Click read column 0 as time in days,
            ' column 1 as VBAT and column 2 as IBAT.
            SaveVector = New DataTable("RunningPlot")
            SaveVector.Columns.Add("Time", GetType(Double))
            For Each Name As String In {"VBAT (V)", "IBAT (A)", "VIN (V)", "IIN (A)", "VSYS (V)", "ISYS (A)"}
                SaveVector.Columns.Add(Name, GetType(Double))
            Next
            For Each Name As String In {"Ambient (°C)", "Die (°C)", "QCOUNT", "Charger state", "Charge status"}
                SaveVector.Columns.Add(Name, GetType(Integer))
            Next
            For Each Name As String In {"State of charge (%)", "PBAT (W)"}
                SaveVector.Columns.Add(Name, GetType(Double))
            Next

            PlotTimeTextbox.Text = ""
            PlotVbatTextbox.Text = ""
            PlotIbatTextBox.Text = ""
            Timer3.Interval = PlotInterval
            ' The timer runs only while the box is checked;
            ' EnableRunningPlotCheckBox_CheckedChanged starts and stops it later.
            Timer3.Enabled = EnableRunningPlotCheckBox.Checked
        Catch ex As Exception
            ' A failure is only logged. If it happens partway through, SaveVector can stay
            ' Nothing, and Timer3_Tick then stops itself.
            If logging Then MyLog.WriteLog("From 'InitRunningPlot': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the time axis the present scale's range, step and title.
    ''' </summary>
    Private Sub SetRunningPlotTimeAxis()
        ' currentTickInfoIndex must be a valid index into tickInfos; Timer3_Tick never moves it
        ' past the last entry.
        Dim Scale As TickInfo = tickInfos(currentTickInfoIndex)
        ' RedrawRunningPlot, Timer3_Tick and Chart2_Click all use this factor to turn seconds into
        ' axis units. It must change at the same moment as the axis, or the points land in the
        ' wrong unit.
        ElapsedTimeMultiplier = Scale.Multiplier
        With Chart2.ChartAreas(0).AxisX
            .Title = Scale.Title
            .Minimum = 0
            ' For example, a span of 4*3600 s times 1/3600 gives a 4 h axis, and the interval of
            ' 0.5 puts a grid line every half hour.
            .Maximum = Scale.Span * Scale.Multiplier
            .Interval = Scale.Interval
        End With
    End Sub

    ''' <summary>
    ''' Plots every sample in SaveVector again, in the present time unit.
    ''' </summary>
    Private Sub RedrawRunningPlot()
        ' Both series are rebuilt from scratch, because the points already plotted are in the old
        ' unit after a scale change. With an empty SaveVector this just clears the chart.
        Chart2.Series(0).Points.Clear()
        Chart2.Series(1).Points.Clear()
        For Each Row As DataRow In SaveVector.Rows
            ' Time is stored in days, so it goes back to seconds and then to the axis unit. For
            ' example, 0.01 days is 864 s, which on a minute scale is 14.4.
            Dim X As Double = CDbl(Row(0)) * secondsperday * ElapsedTimeMultiplier
            Chart2.Series(0).Points.AddXY(X, CDbl(Row(1)))
            Chart2.Series(1).Points.AddXY(X, CDbl(Row(2)))
        Next
    End Sub

    ''' <summary>
    ''' One sample per tick while the plot runs, from the dashboard's last values. The stopwatch
    ''' starts at the first sample after a restart; past a scale's span the axis moves to the next.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer3.Tick
        Try
            ' The tick stops its own timer when the box has been unchecked, or when
            ' InitRunningPlot never created SaveVector.
            If Not EnableRunningPlotCheckBox.Checked OrElse SaveVector Is Nothing Then
                Timer3.Stop()
                Return
            End If
            ' After RestartPlotButton_Click resets the stopwatch, this starts it again, so the
            ' first new sample is at about 0 s.
            If Not MyTime.IsRunning Then MyTime.Start()
            Dim ElapsedSeconds As Double = MyTime.Elapsed.TotalSeconds

            ' The sample uses the values the dashboard controls show now, so it is only as fresh
            ' as their last update.
            Dim Vbat As Double = DigitalVBATVoltage.Value
            Dim Ibat As Double = DigitalChargeCurrent.Value
            ' In dummy mode the text is parsed with CInt; text that is not a number throws, and
            ' the catch below logs it and drops this sample. Both values are masked the same way
            ' in either mode.
            Dim State As Integer = If(EnableDummyCheckBox.Checked, CInt(DummyStateTextBox.Text), GetURegister(CHARGER_STATE)) And ChargerStateMask
            Dim Status As Integer = If(EnableDummyCheckBox.Checked, CInt(DummyStatusTextBox.Text), GetURegister(CHARGE_STATUS)) And ChargerStatusMask
            ' The arguments follow the SaveVector columns in order. Time is divided into days, the
            ' gauge readings pass through CInt, and PBAT is VBAT times IBAT rounded to one
            ' decimal.
            SaveVector.Rows.Add(ElapsedSeconds / secondsperday,
                                Vbat, Ibat, DigitalVINVoltage.Value, DigitalInputCurrent.Value, DigitalVsysVoltage.Value,
                                DigitalSYSCurrent.Value,
                                CInt(DashboardNTCGauge.LinearScales(0).Pointers(0).Value), CInt(DashboarddieGauge.LinearScales(0).Pointers(0).Value),
                                CInt(GetURegister(QCOUNT)), State, Status,
                                DashboardGasGauge.LinearScales(0).Pointers(0).Value, Round(Vbat * Ibat, 1))

            ' The outer test means the axis is set again and everything redrawn only when the
            ' scale really changes. Otherwise just the new point is added.
            If currentTickInfoIndex < tickInfos.Count - 1 AndAlso ElapsedSeconds > tickInfos(currentTickInfoIndex).Span Then
                ' The loop can skip several scales at once, because the stopwatch keeps running
                ' while the plot is off. For example, 4000 s at index 2 passes 900, 1800 and 3600
                ' and stops at index 5, the 4 h scale.
                While currentTickInfoIndex < tickInfos.Count - 1 AndAlso ElapsedSeconds > tickInfos(currentTickInfoIndex).Span
                    currentTickInfoIndex += 1
                End While
                SetRunningPlotTimeAxis()
                ' The redraw already includes the row added above, so this branch adds no point of
                ' its own.
                RedrawRunningPlot()
            Else
                ' Only the new sample is appended, in the unit of the current scale.
                Dim X As Double = ElapsedSeconds * ElapsedTimeMultiplier
                Chart2.Series(0).Points.AddXY(X, Vbat)
                Chart2.Series(1).Points.AddXY(X, Ibat)
            End If
            ' Past the last scale the axis follows the data.
            If ElapsedSeconds > tickInfos(tickInfos.Count - 1).Span Then Chart2.ChartAreas(0).AxisX.Maximum = Double.NaN
        Catch ex As Exception
            ' A failed tick is logged, and the timer keeps running.
            If logging Then MyLog.WriteLog("From 'Timer3_Tick': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    Private Sub EnableRunningPlotCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EnableRunningPlotCheckBox.CheckedChanged
        Try
            ' Unchecking stops only the timer, not MyTime, so time spent off still counts when
            ' sampling starts again.
            Timer3.Enabled = EnableRunningPlotCheckBox.Checked
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'EnableRunningPlotCheckBox_CheckedChanged': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the plot and SaveVector; the time starts again at the next sample.
    ''' </summary>
    Private Sub RestartPlotButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestartPlotButton.Click
        Try
            ' Reset stops the stopwatch and sets it to zero; the next tick starts it again.
            MyTime.Reset()
            ' This throws when InitRunningPlot never created SaveVector; the catch only logs it.
            SaveVector.Rows.Clear()
            currentTickInfoIndex = 0
            ' This goes back to the first scale, and the redraw of the now empty table clears both
            ' series.
            SetRunningPlotTimeAxis()
            RedrawRunningPlot()
            PlotTimeTextbox.Text = ""
            PlotVbatTextbox.Text = ""
            PlotIbatTextBox.Text = ""
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'RestartPlotButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the time, VBAT and IBAT of the sample nearest in time to the click.
    ''' </summary>
    Private Sub Chart2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chart2.Click
        Try
            ' Click passes a MouseEventArgs only for a mouse click; for any other kind of event
            ' the cast gives Nothing and the method returns.
            Dim Mouse As MouseEventArgs = TryCast(e, MouseEventArgs)
            If Mouse Is Nothing OrElse SaveVector Is Nothing OrElse SaveVector.Rows.Count = 0 Then Return
            ' The pixel becomes an axis value, and dividing by the factor gives seconds. For
            ' example, 7.5 on a minute scale is 450 s.
            Dim ClickSeconds As Double = Chart2.ChartAreas(0).AxisX.PixelPositionToValue(Mouse.X) / ElapsedTimeMultiplier
            Dim Nearest As DataRow = SaveVector.Rows(0)
            ' A plain scan over every row. The strict less-than keeps the earlier row when two are
            ' equally near.
            For Each Row As DataRow In SaveVector.Rows
                If Abs(CDbl(Row(0)) * secondsperday - ClickSeconds) < Abs(CDbl(Nearest(0)) * secondsperday - ClickSeconds) Then Nearest = Row
            Next
            Dim Time As TimeSpan = TimeSpan.FromDays(CDbl(Nearest(0)))
            ' The hours come from TotalHours, so times past a day do not wrap: 1.125 days shows as
            ' "27:00:00". Hours of 100 or more take three digits.
            PlotTimeTextbox.Text = Floor(Time.TotalHours).ToString("00") & Time.ToString("\:mm\:ss")
            PlotVbatTextbox.Text = CDbl(Nearest(1)).ToString("F3")
            PlotIbatTextBox.Text = CDbl(Nearest(2)).ToString("F3")
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'Chart2_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    Private Sub Chart2PageSetupButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chart2PageSetupButton.Click
        Try
            Chart2.Printing.PageSetup()
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'Chart2PageSetupButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the chart, through the print dialog when Chart2ShowDialogueCheckbox is checked.
    ''' </summary>
    Private Sub Chart2PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chart2PrintButton.Click
        Try
            ' The argument makes Print show the print dialog first.
            Chart2.Printing.Print(Chart2ShowDialogueCheckbox.Checked)
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'Chart2PrintButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    Private Sub Chart2PrintPreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chart2PrintPreviewButton.Click
        Try
            Chart2.Printing.PrintPreview()
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'Chart2PrintPreviewButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    Private Sub Chart2SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chart2SaveButton.Click
        Try
            ' SaveToExcelFile reports failure through its return value, which gets a message. An
            ' exception that escapes it is only logged.
            If Not SaveToExcelFile() Then
                MessageBox.Show("Could not save the running plot to the workbook " & ExcelFilepath & Device & ", " & SerialNumber & ".xls", "Warning", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'Chart2SaveButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub
#End Region

#Region "JEITA plot"
    ''' <summary>
    ''' Sets up Chart1: the JEITA charge voltage (AxisY) and current (AxisY2) over temperature, and
    ''' a marker line at the present ambient temperature.
    ''' </summary>
    Private Sub InitJEITAPlot()
        Try
            Chart1.Series.Clear()
            Chart1.ChartAreas.Clear()
            Dim Area As New ChartArea("JEITA")
            Area.AxisX.Title = "Temperature (°C)"
            Area.AxisY.Title = "Charge voltage (V)"
            Area.AxisY2.Title = "Charge current (A)"
            Chart1.ChartAreas.Add(Area)
            ' PlotJEITASet takes Series(0) as voltage, Series(1) as current and Series(2) as the
            ' ambient marker, so the order of these Adds matters.
            Chart1.Series.Add(New Series("VCHARGE (V)") With {.ChartType = SeriesChartType.StepLine, .Color = Color.Blue, .BorderWidth = 2, .YAxisType = AxisType.Primary})
            Chart1.Series.Add(New Series("ICHARGE (A)") With {.ChartType = SeriesChartType.StepLine, .Color = Color.Red, .BorderWidth = 2, .YAxisType = AxisType.Secondary})
            ' The marker uses the voltage axis, so its height is given in volts.
            Chart1.Series.Add(New Series("Ambient") With {.ChartType = SeriesChartType.Line, .Color = Color.Green, .BorderWidth = 1, .YAxisType = AxisType.Primary})
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'InitJEITAPlot': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Plots the JEITA tab's settings: regions 2 to 6 between the thresholds T1 to T6, no charge
    ''' below T1 or above T6, and the ambient temperature marker. Boxes not yet filled leave the plot.
    ''' </summary>
    Private Sub PlotJEITASet()
        Try
            ' With no series, InitJEITAPlot has not run, and the indexing below would fail.
            If Chart1.Series.Count = 0 Then Return
            Dim TBoxes() As TextBox = {JEITAT1DecimalTextBox, JEITAT2DecimalTextBox, JEITAT3DecimalTextBox, JEITAT4DecimalTextBox, JEITAT5DecimalTextBox, JEITAT6DecimalTextBox}
            Dim VBoxes() As TextBox = {VfloatJeita2DecimalTextBox, VfloatJeita3DecimalTextBox, VfloatJeita4DecimalTextBox, VfloatJeita5DecimalTextBox, VfloatJeita6DecimalTextBox}
            Dim IBoxes() As TextBox = {IchargeJeita2DecimalTextBox, IchargeJeita3DecimalTextBox, IchargeJeita4DecimalTextBox, IchargeJeita5DecimalTextBox, IchargeJeita6DecimalTextBox}
            ' Six thresholds, T1 to T6, bound five regions, 2 to 6; each region has one voltage
            ' and one current.
            Dim T(5), V(4), I(4) As Decimal
            For n As Integer = 0 To 5
                ' All parsing comes before Points.Clear, so a bad box returns while the old plot
                ' is still intact.
                If Not Decimal.TryParse(TBoxes(n).Text, T(n)) Then Return
            Next
            For n As Integer = 0 To 4
                If Not Decimal.TryParse(VBoxes(n).Text, V(n)) OrElse Not Decimal.TryParse(IBoxes(n).Text, I(n)) Then Return
            Next
            Dim Ambient As Decimal
            ' When the box does not parse, the last ambient value held by the class is used
            ' instead.
            If Not Decimal.TryParse(CurrentAmbientTemptextbox.Text, Ambient) Then Ambient = LastAmbientTemp

            Dim VSeries As Series = Chart1.Series(0)
            Dim ISeries As Series = Chart1.Series(1)
            VSeries.Points.Clear()
            ISeries.Points.Clear()
            ' A step point holds its value from its temperature up to the next point's.
            Dim Coldest As Double = Min(T(0), Ambient) - 10
            VSeries.Points.AddXY(Coldest, 0)
            ISeries.Points.AddXY(Coldest, 0)
            For n As Integer = 0 To 4
                ' The point at T(n) carries region n+2 up to T(n+1). For example, with T1 = 0, T2
                ' = 10 and a region 2 voltage of 4.0, the line is 4.0 V from 0 to 10 °C.
                VSeries.Points.AddXY(T(n), V(n))
                ISeries.Points.AddXY(T(n), I(n))
            Next
            Dim Hottest As Double = Max(T(5), Ambient) + 10
            ' The zero point at T6 ends region 6; the point at Hottest carries the zero line on
            ' past it.
            VSeries.Points.AddXY(T(5), 0)
            ISeries.Points.AddXY(T(5), 0)
            VSeries.Points.AddXY(Hottest, 0)
            ISeries.Points.AddXY(Hottest, 0)

            Chart1.Series(2).Points.Clear()
            Chart1.Series(2).Points.AddXY(Ambient, 0)
            ' The vertical marker rises to 110 % of the highest region voltage, so 4.2 V gives
            ' 4.62 V.
            Chart1.Series(2).Points.AddXY(Ambient, V.Max() * 1.1)
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'PlotJEITASet': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub
#End Region

#Region "Stored configurations"
    ''' <summary>
    ''' Fills SaveNameDropdown and LoadNameDropDown with the stored names, keeping LoadNameDropDown's
    ''' choice. With WriteToBoard, writes the configuration chosen in LoadNameDropDown to the board
    ''' and shows it on the tabs.
    ''' </summary>
    Private Sub LoadSavedConfiguration(ByVal WriteToBoard As Boolean)
        Try
            ' The choice is read before Items.Clear below can reset the dropdown.
            Dim Chosen As String = LoadNameDropDown.Text
            Dim Book As New SmartXLS.WorkBook
            ' The same workbook path is used by every stored-configuration method and by the save
            ' warning. A missing or unreadable file throws, and here that is only logged.
            Book.read(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
            Book.Sheet = StoredConfigurationsSheet

            SaveNameDropdown.Items.Clear()
            LoadNameDropDown.Items.Clear()
            Dim ChosenRow As Integer = -1
            ' Row 0 holds the headers. Rows with an empty name, such as the one a delete leaves at
            ' the end, are skipped.
            For Row As Integer = 1 To Book.LastRow
                Dim Name As String = Book.getText(Row, 0)
                If Name <> "" Then
                    SaveNameDropdown.Items.Add(Name)
                    LoadNameDropDown.Items.Add(Name)
                    If Name = Chosen Then ChosenRow = Row
                End If
            Next
            ' When the old choice is still there, it stays selected. Otherwise Math.Min(0, Count -
            ' 1) picks the first name, or -1 (no selection) when the list is empty.
            LoadNameDropDown.SelectedIndex = If(ChosenRow >= 0, LoadNameDropDown.Items.IndexOf(Chosen), Math.Min(0, LoadNameDropDown.Items.Count - 1))

            If WriteToBoard Then
                ' This also covers an empty Chosen, because no stored name is empty.
                If ChosenRow < 0 Then
                    MessageBox.Show("There is no stored configuration named """ & Chosen & """.", "Warning", MessageBoxButtons.OK)
                    Return
                End If
                For Col As Integer = 1 To Book.LastCol
                    ' Headers are trimmed and upper-cased before they are compared with
                    ' StoredRegisters. Columns that are not listed there, and empty cells, leave
                    ' their registers alone.
                    Dim Register As String = Book.getText(0, Col).Trim.ToUpper
                    Dim Value As String = Book.getText(ChosenRow, Col).Trim
                    ' Text that is not hex makes Convert throw. Any registers written before that
                    ' column stay written, and the catch only logs the error.
                    If StoredRegisters.Contains(Register) AndAlso Value <> "" Then SetRegister(Register, Convert.ToUInt16(Value, 16))
                Next
                ' The tabs are refreshed from the registers just written. Only when Chemistry is
                ' not PbAcid is the JEITA tab refreshed and plotted.
                RecoverGUIConfigurationTab()
                RecoverChargeSettingsTab()
                RecoverSystemSettingsTab()
                RecoverLimitsandAlertsTab()
                RecoverCoulombLimits()
                If Chemistry <> PbAcid Then
                    RecoverJEITASettingsTab()
                    PlotJEITASet()
                End If
                If logging Then MyLog.WriteLog("LTC4015, " & SerialNumber & " configuration '" & Chosen & "' written to the board.", LoggingService.LogPriority.Debug)
            End If
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'LoadSavedConfiguration': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the board's setting registers under SaveNameTextBox's name (or SaveNameDropdown's
    ''' when the box is empty), over a stored one of the same name, else in the first free row.
    ''' </summary>
    Private Sub CommandStoreCurrent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CommandStoreCurrent.Click
        Try
            ' A typed name takes precedence over the dropdown's.
            Dim Name As String = SaveNameTextBox.Text.Trim
            If Name = "" Then Name = SaveNameDropdown.Text.Trim
            If Name = "" Then
                MessageBox.Show("Please type or choose a name for the configuration.", "Warning", MessageBoxButtons.OK)
                Return
            End If

            Dim Book As New SmartXLS.WorkBook
            Book.read(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
            Book.Sheet = StoredConfigurationsSheet
            ' Rows emptied by a delete are reused.
            Dim StoreRow As Integer = -1
            ' A row with the same name wins and ends the search. Failing that, the first empty row
            ' is remembered for reuse.
            For Row As Integer = 1 To Book.LastRow
                Dim RowName As String = Book.getText(Row, 0)
                If RowName = Name Then
                    StoreRow = Row
                    Exit For
                ElseIf RowName = "" And StoreRow < 0 Then
                    StoreRow = Row
                End If
            Next
            ' With neither, the configuration goes below the last row. Math.Max keeps it off row
            ' 0, which holds the headers.
            If StoreRow < 0 Then StoreRow = Math.Max(1, Book.LastRow + 1)

            ' Each register's column is found by its header; a missing header gets a new column.
            Dim Columns As New Dictionary(Of String, Integer)
            Dim LastCol As Integer = Book.LastCol
            For Col As Integer = 1 To LastCol
                ' If two headers are the same, the later column wins.
                Columns(Book.getText(0, Col).Trim.ToUpper) = Col
            Next
            Book.setText(StoreRow, 0, Name)
            For Each Register As String In StoredRegisters
                If Not Columns.ContainsKey(Register) Then
                    ' Math.Max keeps new columns off column 0, which holds the names.
                    LastCol = Math.Max(1, LastCol + 1)
                    Columns(Register) = LastCol
                    Book.setText(0, LastCol, Register)
                End If
                ' "X4" writes four upper-case hex digits, for example 26 as "001A";
                ' LoadSavedConfiguration reads them back with Convert.ToUInt16 in base 16.
                Book.setText(StoreRow, Columns(Register), GetURegister(Register).ToString("X4"))
            Next
            ' Any failure from reading the file onward ends in the catch, which shows a message
            ' and logs the error.
            Book.write(ExcelFilepath & Device & ", " & SerialNumber & ".xls")

            SaveNameTextBox.Text = ""
            ' This refreshes both lists without touching the board; the line below then selects
            ' the name just stored.
            LoadSavedConfiguration(False)
            LoadNameDropDown.SelectedIndex = LoadNameDropDown.Items.IndexOf(Name)
            If logging Then MyLog.WriteLog("LTC4015, " & SerialNumber & " configuration '" & Name & "' stored.", LoggingService.LogPriority.Debug)
        Catch ex As Exception
            MessageBox.Show("Could not store the configuration in the workbook " & ExcelFilepath & Device & ", " & SerialNumber & ".xls", "Warning", MessageBoxButtons.OK)
            If logging Then MyLog.WriteLog("From 'CommandStoreCurrent_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    Private Sub commandLoadStored_Click(ByVal sender As Object, ByVal e As EventArgs) Handles commandLoadStored.Click
        Try
            ' This checks only for an empty choice; LoadSavedConfiguration checks whether the name
            ' is really stored.
            If LoadNameDropDown.Text = "" Then
                MessageBox.Show("Please choose a stored configuration to load.", "Warning", MessageBoxButtons.OK)
                Return
            End If
            LoadSavedConfiguration(True)
        Catch ex As Exception
            If logging Then MyLog.WriteLog("From 'commandLoadStored_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the configuration chosen in LoadNameDropDown: later rows move up one, and the last
    ''' row is left empty.
    ''' </summary>
    Private Sub commandDeleteStored_Click(ByVal sender As Object, ByVal e As EventArgs) Handles commandDeleteStored.Click
        Try
            Dim Name As String = LoadNameDropDown.Text
            If Name = "" Then
                MessageBox.Show("Please choose a stored configuration to delete.", "Warning", MessageBoxButtons.OK)
                Return
            End If
            Dim Book As New SmartXLS.WorkBook
            Book.read(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
            Book.Sheet = StoredConfigurationsSheet
            ' The bounds are taken before any row is moved, so the shift below works over a fixed
            ' range.
            Dim LastRow As Integer = Book.LastRow
            Dim LastCol As Integer = Book.LastCol
            For Row As Integer = 1 To LastRow
                If Book.getText(Row, 0) = Name Then
                    ' Each row from the deleted one to the last takes the text of the row below
                    ' it, names included, and the last row becomes empty. For example, with A, B
                    ' and C in rows 1 to 3, deleting B leaves C in row 2 and an empty row 3.
                    For MoveRow As Integer = Row To LastRow
                        For Col As Integer = 0 To LastCol
                            Book.setText(MoveRow, Col, If(MoveRow < LastRow, Book.getText(MoveRow + 1, Col), ""))
                        Next
                    Next
                    ' The file is written only when the name is found, and only the first row with
                    ' that name is removed.
                    Book.write(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
                    Exit For
                End If
            Next
            ' The deleted name is no longer found, so the lists are refilled and the first name
            ' left is selected.
            LoadSavedConfiguration(False)
        Catch ex As Exception
            MessageBox.Show("Could not delete the configuration from the workbook " & ExcelFilepath & Device & ", " & SerialNumber & ".xls", "Warning", MessageBoxButtons.OK)
            If logging Then MyLog.WriteLog("From 'commandDeleteStored_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
        End Try
    End Sub
#End Region

End Class
