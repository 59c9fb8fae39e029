' Keeps the D4015 form's dashboard and its ambient-temperature entry box in step with the board.
' When the background worker finishes, its completed handler reads a Dashboard snapshot from the
' result and copies each field into the matching gauge or digital readout. It then sets extra VBAT
' pointers from the red pointer it just wrote, fills the JEITA target boxes, clears equalize when
' the register bit is clear, and starts Timer1 again. The ambient box handlers filter keystrokes,
' turn step keys into new values and commit through Update_CurrentAmbientTemptextbox. That method
' writes the clamped value, reads the board back and stores the result in LastAmbientTemp, which
' every handler falls back to when the box text will not parse. The completed handler leaves the
' NTC gauge and box alone while the box has focus, so polling does not overwrite a value being
' typed.
Imports System.Math
Imports System.ComponentModel
Imports TellaLix.SwitcherCad.OS
Imports TellaLix.SwitcherCad.OS.RegisterStrings
Imports System.Net.Mail

Imports TellaLix.WinUsb
Imports System.Threading
Imports TellaLix.WinUSB.WinUsb2
Imports TellaLix.Support
Imports DevComponents.Instrumentation
Imports TellaLix.DemoBoards
Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control update here depends on the cast snapshot. Any exception, whether from the
    ''' cast, a register read or a CDec of a delta box, skips the remaining updates and goes to the
    ''' Catch.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Timer1 is restarted at the end of this block, or in the Catch. A cancelled run leaves
            ' polling stopped.
            If Not e.Cancelled Then
                ' Reading e.Result throws when the worker ended with an error, so a worker
                ' exception also ends up logged in the Catch.
                Dim dashboardData As Dashboard = CType(e.Result, Dashboard)
                ' MeasurementSystemOn is refreshed from the register on each pass. When the combo
                ' box is at index 0 and the register reads false, ForceMeasurementSystemtobeOff is
                ' called.
                MeasurementSystemOn = GetURegister(MEAS_SYS_VALID)
                If MeasurementSystemComboBox.SelectedIndex = 0 And Not MeasurementSystemOn Then ForceMeasurementSystemtobeOff()
                ' ''''''''''''''''' ' Dashboard ' ''''''''''''''''''
                ' Dashboard VBAT
                DashboardVBATGauge.CircularScales(0).MinValue = dashboardData.DashboardVBATGaugeCircularScales0MinValue
                ' Each gauge gets its scale range and tick intervals again on every pass, so the
                ' snapshot controls the scale as well as the reading.
                DashboardVBATGauge.CircularScales(0).MaxValue = dashboardData.DashboardVBATGaugeCircularScales0MaxValue
                DashboardVBATGauge.CircularScales(0).MajorTickMarks.Interval = dashboardData.DashboardVBATGaugeCircularScales0MajorTickMarksInterval
                DashboardVBATGauge.CircularScales(0).MinorTickMarks.Interval = dashboardData.DashboardVBATGaugeCircularScales0MinorTickMarksInterval
                ' These two pointers are found by name, not by index as on the other gauges. The
                ' red value set here is also the base for the yellow and blue pointers and for the
                ' JEITA Vfloat target further down.
                DashboardVBATGauge.CircularScales(0).Pointers("GreenPointer").Value = dashboardData.DashboardVBATGaugeCircularScales0GreenPointerValue
                DashboardVBATGauge.CircularScales(0).Pointers("RedPointer").Value = dashboardData.DashboardVBATGaugeCircularScales0RedPointerValue

                ' Each digital readout takes its range, digit count and decimal count from the
                ' snapshot before its value, so the display format can change between passes.
                DigitalVBATVoltage.MinValue = dashboardData.DigitalVBATVoltageMinValue
                DigitalVBATVoltage.MaxValue = dashboardData.DigitalVBATVoltageMaxValue
                DigitalVBATVoltage.NumberOfDigits = dashboardData.DigitalVBATVoltageNumberOfDigits
                DigitalVBATVoltage.NumberOfDecimals = dashboardData.DigitalVBATVoltageNumberOfDecimals
                DigitalVBATVoltage.Value = dashboardData.DigitalVBATVoltageValue

                ' Dashboard IBAT
                DashboardIBATGauge.CircularScales(0).MinValue = dashboardData.DashboardIBATGaugeCircularScales0MinValue
                DashboardIBATGauge.CircularScales(0).MaxValue = dashboardData.DashboardIBATGaugeCircularScales0MaxValue
                DashboardIBATGauge.CircularScales(0).MajorTickMarks.Interval = dashboardData.DashboardIBATGaugeCircularScales0MajorTickMarksInterval
                DashboardIBATGauge.CircularScales(0).MinorTickMarks.Interval = dashboardData.DashboardIBATGaugeCircularScales0MinorTickMarksInterval
                ' Pointer order matters: pointer 1 of this gauge is read back below as the JEITA
                ' charge-current target.
                DashboardIBATGauge.CircularScales(0).Pointers(0).Value = dashboardData.DashboardIBATGaugeCircularScales0Pointers0Value
                DashboardIBATGauge.CircularScales(0).Pointers(1).Value = dashboardData.DashboardIBATGaugeCircularScales0Pointers1Value

                DigitalChargeCurrent.MinValue = dashboardData.DigitalChargeCurrentMinValue
                DigitalChargeCurrent.MaxValue = dashboardData.DigitalChargeCurrentMaxValue
                DigitalChargeCurrent.NumberOfDigits = dashboardData.DigitalChargeCurrentNumberOfDigits
                DigitalChargeCurrent.NumberOfDecimals = dashboardData.DigitalChargeCurrentNumberOfDecimals
                DigitalChargeCurrent.Value = dashboardData.DigitalChargeCurrentValue

                ' Dashboard VIN
                DashboardVINGauge.CircularScales(0).MinValue = dashboardData.DashboardVINGaugeCircularScales0MinValue
                DashboardVINGauge.CircularScales(0).MaxValue = dashboardData.DashboardVINGaugeCircularScales0MaxValue
                DashboardVINGauge.CircularScales(0).MajorTickMarks.Interval = dashboardData.DashboardVINGaugeCircularScales0MajorTickMarksInterval
                DashboardVINGauge.CircularScales(0).MinorTickMarks.Interval = dashboardData.DashboardVINGaugeCircularScales0MinorTickMarksInterval
                ' Pointers 0 and 2 of this gauge are filled at different points. Pointer 2 (VOUT)
                ' is set near the end of the pass, so it keeps its old value whenever an earlier
                ' step throws.
                DashboardVINGauge.CircularScales(0).Pointers(0).Value = dashboardData.DashboardVINGaugeCircularScales0Pointers0Value

                DigitalVINVoltage.MinValue = dashboardData.DigitalVINVoltageMinValue
                DigitalVINVoltage.MaxValue = dashboardData.DigitalVINVoltageMaxValue
                DigitalVINVoltage.NumberOfDigits = dashboardData.DigitalVINVoltageNumberOfDigits
                DigitalVINVoltage.NumberOfDecimals = dashboardData.DigitalVINVoltageNumberOfDecimals
                DigitalVINVoltage.Value = dashboardData.DigitalVINVoltageValue

                ' Dashboard IIN
                DashboardIINGauge.CircularScales(0).MinValue = dashboardData.DashboardIINGaugeCircularScales0MinValue
                DashboardIINGauge.CircularScales(0).MaxValue = dashboardData.DashboardIINGaugeCircularScales0MaxValue
                DashboardIINGauge.CircularScales(0).MajorTickMarks.Interval = dashboardData.DashboardIINGaugeCircularScales0MajorTickMarksInterval
                DashboardIINGauge.CircularScales(0).MinorTickMarks.Interval = dashboardData.DashboardIINGaugeCircularScales0MinorTickMarksInterval
                DashboardIINGauge.CircularScales(0).Pointers(0).Value = dashboardData.DashboardIINGaugeCircularScales0Pointers0Value
                DashboardIINGauge.CircularScales(0).Pointers(1).Value = dashboardData.DashboardIINGaugeCircularScales0Pointers1Value

                DigitalInputCurrent.MinValue = dashboardData.DigitalInputCurrentMinValue
                DigitalInputCurrent.MaxValue = dashboardData.DigitalInputCurrentMaxValue
                DigitalInputCurrent.NumberOfDigits = dashboardData.DigitalInputCurrentNumberOfDigits
                DigitalInputCurrent.NumberOfDecimals = dashboardData.DigitalInputCurrentNumberOfDecimals
                DigitalInputCurrent.Value = dashboardData.DigitalInputCurrentValue

                ' Dashboard VSYS
                DashboardVSYSGauge.CircularScales(0).MinValue = dashboardData.DashboardVSYSGaugeCircularScales0MinValue
                DashboardVSYSGauge.CircularScales(0).MaxValue = dashboardData.DashboardVSYSGaugeCircularScales0MaxValue
                DashboardVSYSGauge.CircularScales(0).MajorTickMarks.Interval = dashboardData.DashboardVSYSGaugeCircularScales0MajorTickMarksInterval
                DashboardVSYSGauge.CircularScales(0).MinorTickMarks.Interval = dashboardData.DashboardVSYSGaugeCircularScales0MinorTickMarksInterval
                DashboardVSYSGauge.CircularScales(0).Pointers(0).Value = dashboardData.DashboardVSYSGaugeCircularScales0Pointers0Value

                DigitalVsysVoltage.MinValue = dashboardData.DigitalVsysVoltageMinValue
                DigitalVsysVoltage.MaxValue = dashboardData.DigitalVsysVoltageMaxValue
                DigitalVsysVoltage.NumberOfDigits = dashboardData.DigitalVsysVoltageNumberOfDigits
                DigitalVsysVoltage.NumberOfDecimals = dashboardData.DigitalVsysVoltageNumberOfDecimals
                DigitalVsysVoltage.Value = dashboardData.DigitalVsysVoltageValue

                ' Dashboard ISYS
                DigitalSYSCurrent.MinValue = dashboardData.DigitalSYSCurrentMinValue
                DigitalSYSCurrent.MaxValue = dashboardData.DigitalSYSCurrentMaxValue
                DigitalSYSCurrent.NumberOfDigits = dashboardData.DigitalSYSCurrentNumberOfDigits
                DigitalSYSCurrent.NumberOfDecimals = dashboardData.DigitalSYSCurrentNumberOfDecimals
                DigitalSYSCurrent.Value = dashboardData.DigitalSYSCurrentValue

                ' Both status panels show the snapshot's text without any change.
                ChargerStatusPanelEx.Text = dashboardData.ChargerStatusPanelExText
                ChargerStatePanelEx.Text = dashboardData.ChargerStatePanelExText

                ' Dashboard ambient temp, die temp, and input Q
                ' If Temp is currently not being set by keyboard then
                If Not CurrentAmbientTemptextbox.Focused Then
                    ' The NTC pointer, the box text and the JEITA plot are refreshed together, and
                    ' only when the box is not focused. The "D" format needs an integer type, so
                    ' this snapshot field holds whole degrees.
                    DashboardNTCGauge.LinearScales(0).Pointers(0).Value = dashboardData.DashboardNTCGaugeLinearScales0Pointers0Value
                    CurrentAmbientTemptextbox.Text = dashboardData.DashboardNTCGaugeLinearScales0Pointers0Value.ToString("D")
                    PlotJEITASet()
                End If
                ' The die temperature is updated on every pass, whatever the focus state.
                DashboarddieGauge.LinearScales(0).Pointers(0).Value = dashboardData.DashboarddieGaugeLinearScales0Pointers0Value
                DieTempLabel.Text = dashboardData.DashboarddieGaugeLinearScales0Pointers0Value.ToString("D") & " °C"

                ' Update the Qnet converting to amount of mass so the dashboard can go backforth
                If (QOnOffswitch.Value = True) And CoulombCounterInitialized Then
                    ' The Coulomb counter gets a snapshot count only when the switch is on and the
                    ' counter has been initialized. In every other case the gas gauge pointer is
                    ' set back to zero on each pass.
                    UpdateCouloumbCounter(dashboardData.Qcount)
                Else
                    DashboardGasGauge.LinearScales(0).Pointers(0).Value = 0
                End If

                ' ''''''''''''''''' ' Green pointer is thermal regulation point(Vfloat), Red pointer is  absolute MAX(Cellcount * Vcell_max)' ' ''''''''''''''''
                Dim TotalPointerOffsetValue As Decimal = CDec(DashboardVBATGauge.CircularScales(0).Pointers("RedPointer").Value)
                If Chemistry = LiFePO4 Then
                    ' CDec throws if the delta box holds non-numeric text, which ends this pass
                    ' in the Catch. The yellow pointer is the red value plus the
                    ' absorb delta, capped at 4.2 times CellCount. For example, with red at 12.6,
                    ' 3 cells and a 0.5 delta, it is Min(12.6, 13.1) = 12.6.
                    TotalPointerOffsetValue = Decimal.Add(TotalPointerOffsetValue, CDec(VabsorbDeltaTextBox.Text))
                    ' Yellow
                    DashboardVBATGauge.CircularScales(0).Pointers("YellowPointer").Value = Min(4.2 * CellCount, TotalPointerOffsetValue)
                End If

                ' For lead-acid the deltas add up. Blue is red plus the absorb delta plus the
                ' equalize delta, built on the uncapped running total, and each pointer is capped
                ' at 2.6 times CellCount. For example, red 14.4, 6 cells, absorb 0.3 and equalize
                ' 0.6 give yellow 14.7 and blue 15.3, both below the cap of 15.6. For any other
                ' chemistry besides these two, yellow and blue keep whatever they last held.
                If Chemistry = PbAcid Then
                    TotalPointerOffsetValue = Decimal.Add(TotalPointerOffsetValue, CDec(VabsorbDeltaTextBox.Text))
                    ' Yellow
                    DashboardVBATGauge.CircularScales(0).Pointers("YellowPointer").Value = Min(2.6 * CellCount, TotalPointerOffsetValue)

                    TotalPointerOffsetValue = Decimal.Add(TotalPointerOffsetValue, CDec(VequalizeDeltaDecimalTextBox.Text))
                    ' Blue
                    DashboardVBATGauge.CircularScales(0).Pointers("BluePointer").Value = Min(2.6 * CellCount, TotalPointerOffsetValue)
                End If

                ' With JEITA enabled, the Vfloat and charge-current target boxes copy the gauge
                ' pointers, rounded to three places. For example, 14.40049 becomes "14.400". Each
                ' *KnobUpdate flag is set just before its Update_ call, and the absorb and
                ' equalize updates run even though their text is not changed here.
                If ENJeitaCheckBox.Checked Then
                    TargetVfloatDecimalTextBox.Text = Round(DashboardVBATGauge.CircularScales(0).Pointers("RedPointer").Value, 3).ToString("F3")
                    VfloatTargetKnobUpdate = True
                    Update_TargetVfloatDecimalTextBox()
                    AbsorbDeltaKnobUpdate = True
                    Update_VabsorbDeltaTextBox()
                    EqualizeDeltaKnobUpdate = True
                    Update_VequalizeDeltaDecimalTextBox()

                    ' Pointer 1 of the IBAT gauge is the source for this charge-current target.
                    TargetIChargeDecimalTextBox.Text = Round(DashboardIBATGauge.CircularScales(0).Pointers(1).Value, 3).ToString("F3")
                    IchargeTargetKnobUpdate = True
                    Update_TargetIChargeDecimalTextBox()
                End If

                ' Checks to see that none of the bits are set, if so then equalize is stopped.
                ' If Vbat is below Vfloat -0.5V then EZ
                If (GetURegister(CHARGER_STATE) And rs_equalize_charge) = 0 Then
                    ' This runs on every pass where the bit reads clear, so "eZ" is sent again and
                    ' the checkbox cleared again even when equalize is already off.
                    SendViaBulkTransfer("eZ")
                    EqualizeCellsCheckBox.Checked = False
                End If

                ' Checks to see if there is an SMBA Alert, 
                If getSMBAlert() Then
                    setSMBalert()
                End If

                ' Updates the system status based on state
                UpdateSystemStatus()

                ' Dashboard VOUT
                DashboardVINGauge.CircularScales(0).Pointers(2).Value = dashboardData.DashboardVINGaugeCircularScales0Pointers2Value

                ' start the timer again
                Timer1.Start()
            End If

        Catch ex As Exception
            ' The logged message holds the inner exception and the stack trace along with the
            ' message, and only when logging is on.
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'BackgroundWorker1_RunWorkerCompleted': " + message, LoggingService.LogPriority.Error)
            End If
            ' Polling is restarted after a failed pass as well, so one bad snapshot or bad delta
            ' text does not stop updates.
            Timer1.Start()

        End Try
    End Sub

    ''' <summary>
    ''' When a click leaves no selection, the text from the caret to the end is selected. For
    ''' example, clicking between the digits of "25" puts the caret at 1 and selects "5", so the
    ''' next digit typed replaces only the tail.
    ''' </summary>
    Private Sub CurrentAmbientTemptextbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CurrentAmbientTemptextbox.MouseClick
        Try
            If CurrentAmbientTemptextbox.SelectionLength = 0 Then
                CurrentAmbientTemptextbox.Select(CurrentAmbientTemptextbox.SelectionStart, CurrentAmbientTemptextbox.TextLength - CurrentAmbientTemptextbox.SelectionStart)
            End If
        Catch ex As Exception
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'CurrentAmbientTemptextbox_MouseClick': " + message, LoggingService.LogPriority.Error)
            End If

        End Try
    End Sub

    Private Sub CurrentAmbientTemptextbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentAmbientTemptextbox.Enter
        Try
            ' Selecting everything on entry means the first KeyPress deletes the old value before
            ' the new character goes in.
            CurrentAmbientTemptextbox.SelectAll()
        Catch ex As Exception
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'CurrentAmbientTemptextbox_Enter': " + message, LoggingService.LogPriority.Error)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Key handling works in three steps: pick a signed step from the key, add it to the parsed box
    ''' value, then commit through Update_CurrentAmbientTemptextbox. Keys outside the Select leave
    ''' Handled false, so ordinary editing goes on and nothing is committed.
    ''' </summary>
    Private Sub CurrentAmbientTemptextbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CurrentAmbientTemptextbox.KeyDown
        Dim modifierValue As Integer = 0
        Dim newValue As Integer = 0
        Dim newValueread As Boolean = False
        Dim lastreadValue As Integer = LastAmbientTemp

        ' TryParse writes 0 into its target when it fails, so the fallback to LastAmbientTemp has
        ' to be assigned again here.
        If Not Int32.TryParse(CurrentAmbientTemptextbox.Text, lastreadValue) Then
            lastreadValue = LastAmbientTemp
        End If
        Try
            Select Case e.KeyCode
                Case Keys.Up
                    ' The Up step grows with the value before the step. For example, 60 falls in
                    ' the "up to 70" band, so it goes up by 3 to 63.
                    If lastreadValue <= 20 Then
                        modifierValue = 1
                    ElseIf lastreadValue <= 50 Then
                        modifierValue = 2
                    ElseIf lastreadValue <= 70 Then
                        modifierValue = 3
                    ElseIf lastreadValue <= 80 Then
                        modifierValue = 4
                    ElseIf lastreadValue <= 90 Then
                        modifierValue = 5
                    ElseIf lastreadValue <= 100 Then
                        modifierValue = 7
                    ElseIf lastreadValue <= 110 Then
                        modifierValue = 8
                    Else
                        modifierValue = 9
                    End If
                    newValueread = True
                    e.Handled = True
                Case Keys.Down
                    ' Down uses its own step table. For example, 60 goes down by 4 to 56, and 30
                    ' goes down by 3 where Up from 30 would add 2.
                    If lastreadValue <= 20 Then
                        modifierValue = -1
                    ElseIf lastreadValue <= 50 Then
                        modifierValue = -3
                    ElseIf lastreadValue <= 70 Then
                        modifierValue = -4
                    ElseIf lastreadValue <= 80 Then
                        modifierValue = -5
                    ElseIf lastreadValue <= 90 Then
                        modifierValue = -6
                    ElseIf lastreadValue <= 100 Then
                        modifierValue = -7
                    ElseIf lastreadValue <= 110 Then
                        modifierValue = -8
                    Else
                        modifierValue = -9
                    End If
                    newValueread = True
                    e.Handled = True
                Case Keys.PageUp
                    ' Page keys always step by 10, whatever the current value.
                    modifierValue = 10
                    newValueread = True
                    e.Handled = True
                Case Keys.PageDown
                    modifierValue = -10
                    newValueread = True
                    e.Handled = True
                Case Keys.End
                    If Not Int32.TryParse(CurrentAmbientTemptextbox.Text, lastreadValue) Then
                        lastreadValue = LastAmbientTemp
                        CurrentAmbientTemptextbox.Text = LastAmbientTemp.ToString("D")
                    End If
                    ' The step is the distance to the limit, so value plus step lands exactly on
                    ' AmbientTempMax; Home does the same for AmbientTempMin.
                    modifierValue = AmbientTempMax - lastreadValue
                    newValueread = True
                    e.Handled = True
                Case Keys.Home
                    If Not Int32.TryParse(CurrentAmbientTemptextbox.Text, lastreadValue) Then
                        lastreadValue = LastAmbientTemp
                        CurrentAmbientTemptextbox.Text = LastAmbientTemp.ToString("D")
                    End If
                    modifierValue = AmbientTempMin - lastreadValue
                    newValueread = True
                    e.Handled = True
                ' With Control, the pasted text replaces the whole box, and text that will not
                ' parse is replaced by LastAmbientTemp. A V key without Control takes the same
                ' path with a step of 0, so it commits the current text.
                Case Keys.V ' Allows for paste
                    modifierValue = 0
                    If e.Control Then
                        CurrentAmbientTemptextbox.SelectAll()
                        CurrentAmbientTemptextbox.Paste()
                    End If

                    If Not Int32.TryParse(CurrentAmbientTemptextbox.Text, lastreadValue) Then
                        lastreadValue = LastAmbientTemp
                        CurrentAmbientTemptextbox.Text = LastAmbientTemp.ToString("D")
                    End If

                    newValueread = True
                    e.Handled = True
                ' Enter commits the current text unchanged.
                Case Keys.Enter
                    modifierValue = 0
                    e.Handled = True
                    newValueread = True
            End Select

            If e.Handled = True Then
                ' The text is parsed again because the Ctrl+V branch may have replaced it. Text
                ' that fails here is reset to LastAmbientTemp, and that reset text is what gets
                ' committed.
                If Not Int32.TryParse(CurrentAmbientTemptextbox.Text, lastreadValue) Then
                    CurrentAmbientTemptextbox.Text = LastAmbientTemp.ToString("D")
                Else
                    newValue = lastreadValue + modifierValue
                    CurrentAmbientTemptextbox.Text = newValue.ToString("D")
                End If
            End If
            If newValueread Then
                ' This is the commit path that the Leave handler also uses; it clamps the value
                ' and replaces the box text with the value read back from the board.
                Update_CurrentAmbientTemptextbox()
                newValueread = False
            End If
        Catch ex As Exception
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'CurrentAmbientTemptextbox_KeyDown': " + message, LoggingService.LogPriority.Error)
            End If

        End Try
    End Sub

    Private Sub CurrentAmbientTemptextbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CurrentAmbientTemptextbox.KeyPress
        Try
            ' Only backspace, digits and '-' may pass. Control characters such as the one Ctrl+V
            ' produces are rejected here, so pasting happens only through the KeyDown branch.
            Dim allowed As String = CStr(ChrW(Keys.Back)) & "0123456789-"
            If (CurrentAmbientTemptextbox.SelectionLength <> 0) Then
                ' Any selected text is deleted before the key is judged, so typing over a
                ' selection replaces it.
                CurrentAmbientTemptextbox.Text = CurrentAmbientTemptextbox.Text.Remove(CurrentAmbientTemptextbox.SelectionStart, CurrentAmbientTemptextbox.SelectionLength)
            End If
            ' A '-' at the caret's start position is accepted by this branch, because the later
            ' checks are skipped.
            If ((CStr(e.KeyChar) = "-") And (CurrentAmbientTemptextbox.SelectionStart = 0)) Then
                allowed = CStr(ChrW(Keys.Back)) & "0123456789"
            ElseIf ((CStr(e.KeyChar) = "-") And (CurrentAmbientTemptextbox.Text.IndexOf("-") <> -1)) Then
                e.Handled = True
            ElseIf (allowed.IndexOf(e.KeyChar) = -1) Then
                e.Handled = True
            End If
            CurrentAmbientTemptextbox.SelectionLength = 0
        Catch ex As Exception
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'CurrentAmbientTemptextbox_KeyPress': " + message, LoggingService.LogPriority.Error)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Leaving the box always commits: text that will not parse is first reset to LastAmbientTemp,
    ''' so Update_CurrentAmbientTemptextbox always receives a parseable value from here.
    ''' </summary>
    Private Sub CurrentAmbientTemptextbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentAmbientTemptextbox.Leave
        Try
            Dim targetTemp As Int32 = 0
            If Not Int32.TryParse(CurrentAmbientTemptextbox.Text, targetTemp) Then
                CurrentAmbientTemptextbox.Text = LastAmbientTemp.ToString("D")
            End If
            Update_CurrentAmbientTemptextbox()
        Catch ex As Exception
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'CurrentAmbientTemptextbox_Leave': " + message, LoggingService.LogPriority.Error)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' The box value is clamped to AmbientTempMin..AmbientTempMax and written to the board.
    ''' LastAmbientTemp, the gauge and the box are then reset from the register read-back.
    ''' </summary>
    Private Sub Update_CurrentAmbientTemptextbox()
        Try
            Dim NtcRatio As Decimal = 0.0
            ' Min caps at AmbientTempMax, then Max raises to AmbientTempMin. For example, 200 with
            ' a lower maximum becomes AmbientTempMax. CDec throws on non-numeric text, so callers
            ' reset bad text before calling.
            Dim CurrentAmbientTempclampedAndRounded As Int32 = CInt(Max(Min(CDec(CurrentAmbientTemptextbox.Text), CDec(AmbientTempMax)), CDec(AmbientTempMin)))
            setEpotPermanent(CurrentAmbientTempclampedAndRounded)

            ' A reading equal to OnePointTwoVFullScale makes 1 - NtcRatio zero, so the Decimal
            ' division below throws. The catch logs it, and LastAmbientTemp, the gauge and the box
            ' keep their old values, although setEpotPermanent has already sent the clamped value.
            NtcRatio = GetSRegister(NTC_RATIO) / OnePointTwoVFullScale

            ' The temperature comes from the read-back ratio, not from the typed value. For
            ' example, a ratio of 0.5 gives NtcRatio / (1 - NtcRatio) = 1, and 1 raised to any power
            ' is 1, so the result is (1 - A) / B. CInt rounds to the nearest integer, and halves
            ' go to the even one.
            LastAmbientTemp = CInt((((NtcRatio / (1 - NtcRatio)) ^ (-c)) - a) / b)
            ' User specified value
            DashboardNTCGauge.LinearScales(0).Pointers(0).Value = LastAmbientTemp
            ' Write to textbox value for clarity
            CurrentAmbientTemptextbox.Text = LastAmbientTemp.ToString("D")
            ' The caret selection is cleared after the text is rewritten, so the next keystroke
            ' does not replace a stale selection.
            CurrentAmbientTemptextbox.SelectionLength = 0

            ' Lead-acid skips the JEITA replot on a manual commit, although the polling handler
            ' replots whatever the chemistry while the box is unfocused.
            If Chemistry <> PbAcid Then PlotJEITASet()

        Catch ex As Exception
            If logging Then
                Dim message As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'Update_CurrentAmbientTemptextbox': " + message, LoggingService.LogPriority.Error)
            End If

        End Try
    End Sub

End Class
