Imports System.Math
Imports WinUSBAccess.WinUSBAccess

Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    Private Enum EXECUTION_STATE As UInteger
        ES_SYSTEM_REQUIRED = &H1
        ES_DISPLAY_REQUIRED = &H2
        ES_CONTINUOUS = &H80000000UI
    End Enum

    Dim MyDevice As WinUsbDevice
    ' 8-bit I2C write address of the e-pot that stands in for the NTC thermistor
    Private Const EPotWriteAddr As String = "5C"

    ''' <summary>
    ''' The chip's scale factors and the board's parts (the README lists the assumed values).
    ''' </summary>
    Private Sub SetBoardConstants()
        lockthis = New Object
        ExcelFilepath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DC2039A\"
        Green1 = Color.LimeGreen
        EstimatedSwitcherEfficiency = 0.9

        'ADC: 18204 counts per volt at the pin, 21845 for the NTC ratio, 32 mV sense full scale
        AtoDBitsPerVolt = 18204
        OnePointTwoVFullScale = 21845
        OnePointTwoVFullsns = 0.032D
        VinDivider = 30
        VsysDivider = 30
        VbatLiDivider = 3.5D
        VbatPbAcidDivider = 7D / 3D
        VbatDivider = VbatLiDivider
        IsnsAmplifier = 37.5D
        DieTempIntercept = 12010D / AtoDBitsPerVolt
        DieTempSlope = 45.6D / AtoDBitsPerVolt
        LithiumVDACStep = 1D / 80D
        PbAcidVDACStep = 1D / 105D
        VOffsetLiIon = 3.8125D
        VOffsetLiFePO4 = 3.4125D
        VOffsetPbAcid = 2D
        MinimumValidINT_VCC = 880          '4.3 V
        VinUnderVoltageLockOut = 4.5D

        'Board parts: sense resistors, UVCL divider, NTC bias and e-pot
        Rich = 0.004D
        Riin = 0.003D
        RuvclTop = 2900D
        RuvclBottom = 100D
        UVCLDivider = (RuvclTop + RuvclBottom) / RuvclBottom
        IbatChargestep = 0.001D / Rich
        IinLimitstep = 0.0005D / Riin
        NTCPullup = 10000
        EPotMaxValue = 100000
        EPotTaps = 255
        'Curve fit of the 10k (B = 3380) thermistor: (Rntc/Rbias)^(-c) = a + b*T
        a = 0.82819D
        b = 0.0068946D
        c = 0.1825D

        'Limits of the setting boxes
        AmbientTempMin = -20
        AmbientTempMax = 100
        LastAmbientTemp = 25
        RiinMinValue = 1 : RiinMaxValue = 100 : LastRiinValue = Riin * 1000
        RichMinValue = 1 : RichMaxValue = 100 : LastRichValue = Rich * 1000
        RuvcltopMinValue = 1 : RuvcltopMaxValue = 10000 : LastRuvcltopValue = RuvclTop
        RuvclBottomMinValue = 1 : RuvclBottomMaxValue = 1000 : LastRuvclBottomValue = RuvclBottom
        RtMinValue = 1 : RtMaxValue = 1000 : LastRtValue = 100
        VinHighMin = 0 : VinHighMax = 35
        VinLowMin = 0 : VinLowMax = 35
        VsysHighMin = 0 : VsysHighMax = 35
        VsysLowMin = 0 : VsysLowMax = 35
        VbatHighMin = 0 : VbatHighMax = 4.5D
        VbatLowMin = 0 : VbatLowMax = 4.5D
        IinHighMin = 0 : IinHighMax = OnePointTwoVFullsns / Riin
        IbatLowMin = 0 : IbatLowMax = OnePointTwoVFullsns / Rich
        TdieHighMin = -40 : TdieHighMax = 150
        'BSR limit per cell, mOhm: the largest code times Rich/500
        BSRHighMin = 0 : BSRHighMax = 65535 * Rich / 500 * 1000
        NTCRatioHighMin = 0 : NTCRatioHighMax = OnePointTwoVFullScale
        NTCRatioLowMin = 0 : NTCRatioLowMax = OnePointTwoVFullScale
    End Sub

#Region "Device I/O"
    Private Function StartDevice(ByVal PassedDevice As WinUsbDevice.devInfo, ByVal TimeOut As Integer) As Boolean
        Try
            MyDevice = New WinUsbDevice
            Return MyDevice.OpenDevice(PassedDevice, TimeOut)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'StartDevice': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a text command and returns the board's answer. The lock keeps the poll's worker
    ''' thread and the UI thread from interleaving a command and another's answer.
    ''' </summary>
    Private Function TransceiveViaBulkTransfer(ByVal Command As String) As String
        SyncLock lockthis
            MyDevice.SendViaBulkTransfer(Command)
            Return MyDevice.ReceiveViaBulkTransfer()
        End SyncLock
    End Function

    Private Sub SendViaBulkTransfer(ByVal Command As String)
        SyncLock lockthis
            MyDevice.SendViaBulkTransfer(Command)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Reads a 16-bit register; the board answers the low byte first, e.g. "3412" is 1234 hex.
    ''' </summary>
    Private Function GetURegister(ByVal Register As String) As UShort
        Dim Answer As String = TransceiveViaBulkTransfer("S" & Write4015Addr & Register & "S" & Read4015Addr & "RRp")
        Return Convert.ToUInt16(Answer.Substring(2, 2) & Answer.Substring(0, 2), 16)
    End Function

    Private Function GetSRegister(ByVal Register As String) As Short
        Return BitConverter.ToInt16(BitConverter.GetBytes(GetURegister(Register)), 0)
    End Function

    Private Sub SetRegister(ByVal Register As String, ByVal Value As UShort)
        SendViaBulkTransfer("S" & Write4015Addr & Register & (Value And &HFF).ToString("X2") & (Value >> 8).ToString("X2") & "p")
    End Sub
#End Region

#Region "Measurement system, status and alerts"
    Private Sub ForceMeasurementSystemtobeOn()
        SetRegister(CONFIG_BITS, GetURegister(CONFIG_BITS) Or ForceMeasurementSystemOn)
    End Sub

    Private Sub ForceMeasurementSystemtobeOff()
        SetRegister(CONFIG_BITS, GetURegister(CONFIG_BITS) And Not ForceMeasurementSystemOn)
    End Sub

    ''' <summary>
    ''' Asks Windows to keep the display on while the dashboard runs. kernel32 does not exist
    ''' outside Windows; the exception is logged.
    ''' </summary>
    Private Sub KeepMonitorActive()
        Try
            SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS Or EXECUTION_STATE.ES_SYSTEM_REQUIRED Or EXECUTION_STATE.ES_DISPLAY_REQUIRED)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'KeepMonitorActive': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub UpdateSystemStatus()
        Try
            Dim SystemStatus As UShort
            If EnableDummyCheckBox.Checked Then
                SystemStatus = CUShort(DummySystemStatusTextBox.Text) And SystemStatusMask
            Else
                SystemStatus = GetURegister(SYSTEM_STATUS) And SystemStatusMask
            End If
            ChargerEnabledCheckBox.Checked = (SystemStatus And charger_enabled) <> 0
            MPPTEnCheckBox.Checked = (SystemStatus And mppt_en_pin) <> 0
            EqRequestedCheckBox.Checked = (SystemStatus And equalize_req) <> 0
            DRVccCheckBox.Checked = (SystemStatus And drvcc_good) <> 0
            CellCountErrorCheckBox.Checked = (SystemStatus And cell_count_error) <> 0
            OKtoChargeCheckBox.Checked = (SystemStatus And ok_to_charge) <> 0
            NoRtCheckBox.Checked = (SystemStatus And no_rt) <> 0
            TSDCheckBox.Checked = (SystemStatus And thermal_shutdown) <> 0
            VinOVLOCheckBox.Checked = (SystemStatus And vin_ovlo) <> 0
            gtVbatCheckBox.Checked = (SystemStatus And vin_gt_vbat) <> 0
            gt4p3VCheckBox.Checked = (SystemStatus And intvcc_gt_4p3v) <> 0
            gt2p8VCheckBox.Checked = (SystemStatus And intvcc_gt_2p8v) <> 0
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'UpdateSystemStatus': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' True while the charger answers the SMBus alert response address, i.e. an enabled alert is set.
    ''' </summary>
    Private Function getSMBAlert() As Boolean
        Return TransceiveViaBulkTransfer("S" & ARAreadAddr & "Rp").Equals(Write4015Addr)
    End Function

    ' Alert names by bit number of LIMIT_ALERTS, CHARGER_STATE_ALERTS and CHARGER_STATUS_ALERTS
    Private ReadOnly LimitAlertNames() As String = {"NTC ratio low", "NTC ratio high", "BSR high", "Die temperature high", "IBAT low", "IIN high", "VSYS high", "VSYS low", "VIN high", "VIN low", "VBAT high", "VBAT low", "QCOUNT high", "QCOUNT low", "", "Measurement system valid"}
    Private ReadOnly StateAlertNames() As String = {"Battery short", "Battery missing", "Max charge time fault", "C/x termination", "Timer termination", "NTC pause", "CC-CV charge", "Precharge", "Charger suspended", "Absorb charge", "Equalize charge"}
    Private ReadOnly StatusAlertNames() As String = {"Constant voltage", "Constant current", "IIN limit active", "VIN UVCL active"}

    ''' <summary>
    ''' Lists in SMBAlertListComboBox each alert bit that is newly set since the last read, and
    ''' e-mails each (EmailAlert) when EnableemailCheckBox is checked.
    ''' </summary>
    Private Sub setSMBalert()
        Try
            Dim LimitAlerts As UShort = GetURegister(LIMIT_ALERTS) And LimitAlertsMask
            Dim StateAlerts As UShort = GetURegister(CHARGER_STATE_ALERTS) And ChargerStateMask
            Dim StatusAlerts As UShort = GetURegister(CHARGER_STATUS_ALERTS) And ChargerStatusMask
            Dim NewAlerts As New List(Of String)
            For Bit As Integer = 0 To 15
                If ((LimitAlerts And Not LimitAlertVector) >> Bit And 1) = 1 Then NewAlerts.Add(LimitAlertNames(Bit))
                If Bit < StateAlertNames.Length AndAlso ((StateAlerts And Not StateAlertVector) >> Bit And 1) = 1 Then NewAlerts.Add(StateAlertNames(Bit))
                If Bit < StatusAlertNames.Length AndAlso ((StatusAlerts And Not StatusAlertVector) >> Bit And 1) = 1 Then NewAlerts.Add(StatusAlertNames(Bit))
            Next
            LimitAlertVector = LimitAlerts
            StateAlertVector = StateAlerts
            StatusAlertVector = StatusAlerts
            For Each Alert As String In NewAlerts
                SMBAlertListComboBox.Items.Add(Date.Now.ToString("T") & "  " & Alert)
                If EnableemailCheckBox.Checked Then EmailAlert(Alert)
            Next
            If NewAlerts.Count > 0 Then SMBAlertListComboBox.SelectedIndex = SMBAlertListComboBox.Items.Count - 1
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'setSMBalert': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

#Region "E-pot"
    ''' <summary>
    ''' Measures the e-pot at full scale against the NTC bias resistor, keeps the ratio of its real to
    ''' its nominal resistance in EPotCorrection, and puts the wiper back where the NTC ratio was.
    ''' </summary>
    Private Sub CalibrateEPot()
        Try
            Dim Ratio As Double = GetSRegister(NTC_RATIO) / OnePointTwoVFullScale
            SendViaBulkTransfer("S" & EPotWriteAddr & EPotTaps.ToString("X2") & "p")
            Dim FullScale As Double = GetSRegister(NTC_RATIO) / OnePointTwoVFullScale
            EPotCorrection = NTCPullup * FullScale / (1 - FullScale) / EPotMaxValue
            SetEPotResistance(NTCPullup * Ratio / (1 - Ratio))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'CalibrateEPot': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the e-pot to the thermistor's resistance at Temperature (degrees C), inverting the curve fit.
    ''' </summary>
    Private Sub setEpotPermanent(ByVal Temperature As Integer)
        SetEPotResistance(NTCPullup * (a + b * Temperature) ^ (-1 / c))
    End Sub

    Private Sub SetEPotResistance(ByVal Resistance As Double)
        Dim Tap As Integer = CInt(Max(0, Min(EPotTaps, Resistance / (EPotMaxValue * EPotCorrection) * EPotTaps)))
        SendViaBulkTransfer("S" & EPotWriteAddr & Tap.ToString("X2") & "p")
    End Sub
#End Region

#Region "Coulomb counter"
    Public Sub StartCoulombCounter()
        SetRegister(CONFIG_BITS, GetURegister(CONFIG_BITS) Or ENQCount)
    End Sub

    Public Sub StopCoulombCounter()
        SetRegister(CONFIG_BITS, GetURegister(CONFIG_BITS) And Not ENQCount)
    End Sub

    ''' <summary>
    ''' Puts QCOUNT back to mid-scale, where the count starts.
    ''' </summary>
    Public Sub ResetCoulombCounter()
        SetRegister(QCOUNT, &H8000)
    End Sub

    ''' <summary>
    ''' Shows Qcount, its percentage between the 0 % and 100 % marks and the gas gauge, writing
    ''' QCOUNT when the board holds another value. With dynamic calibration on, a count beyond a
    ''' mark moves the mark.
    ''' </summary>
    Public Sub UpdateCouloumbCounter(ByVal PassedQcount As UShort)
        Try
            If GetURegister(QCOUNT) <> PassedQcount Then SetRegister(QCOUNT, PassedQcount)
            If Q0EnableCheckBox.Checked And PassedQcount < LastQ0Value Then LastQ0Value = PassedQcount
            If Q100EnableCheckBox.Checked And PassedQcount > LastQ100Value Then LastQ100Value = PassedQcount
            If Not Q0DecimalTextBox.Focused Then Q0DecimalTextBox.Text = LastQ0Value.ToString
            If Not Q100DecimalTextBox.Focused Then Q100DecimalTextBox.Text = LastQ100Value.ToString
            QDecimalTextBox.Text = PassedQcount.ToString
            QHexTextBox.Text = PassedQcount.ToString("X4")
            LastQPercent = Round(Max(0D, Min(100D, (CDec(PassedQcount) - LastQ0Value) / Max(1, CInt(LastQ100Value) - LastQ0Value) * 100D)), 1)
            If Not QPercentTextBox.Focused Then QPercentTextBox.Text = LastQPercent.ToString("F1")
            DashboardGasGauge.LinearScales(0).Pointers(0).Value = LastQPercent
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'UpdateCouloumbCounter': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the board's prescale factor and QCOUNT alert limits with their enables.
    ''' </summary>
    Public Sub RecoverCoulombLimits()
        Try
            LastPrescaleValue = CUShort(RecoverSetting(QPrescaleDecimalTextBox))
            LastQ0LimitValue = CUShort(RecoverSetting(Q0LimitDecimalTextBox))
            LastQ100LimitValue = CUShort(RecoverSetting(Q100LimitDecimalTextBox))
            Dim LimitEnables As UShort = GetURegister(EN_LIMIT_ALERTS)
            Q0LimitEnableCheckBox.Checked = (LimitEnables And qcount_low_alert_mask) <> 0
            Q100LimitEnableCheckBox.Checked = (LimitEnables And qcount_high_alert_mask) <> 0
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RecoverCoulombLimits': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Switching the counter on opens the set-up wizard as an MDI child; its Finish or Cancel
    ''' enables the tabs again. Switching it off stops the count.
    ''' </summary>
    Private Sub QOnOffswitch_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles QOnOffswitch.ValueChanged
        Try
            If QOnOffswitch.Value Then
                superTabControlPanel18.Enabled = False
                superTabControlPanel4.Enabled = False
                Dim Wizard As New QWizard With {.Name = "QWizard," & SerialNumber, .MdiParent = MdiParent}
                Wizard.Show()
            Else
                StopCoulombCounter()
                superTabControlPanel18.Enabled = False
                superTabControlPanel4.Enabled = True
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'QOnOffswitch_ValueChanged': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The poll: one background pass per tick; RunWorkerCompleted starts the timer again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub EfficiencyComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EfficiencyComboBox.SelectedIndexChanged
        EstimatedSwitcherEfficiency = (80 + EfficiencyComboBox.SelectedIndex) / 100
    End Sub

    ''' <summary>
    ''' Starting values for the debug tab's dummy boxes: the board's present readings.
    ''' </summary>
    Private Sub InitDummyValues()
        DummyVinTextBox.Text = "15.0"
        DummyUVCLTextBox.Text = "10.0"
        DummyVfloatTextBox.Text = "12.6"
        DummyVbatTextBox.Text = "12.0"
        DummyIbatTextBox.Text = "1.0"
        DummyIinTextBox.Text = "0.9"
        DummyIinLimitTextBox.Text = "5.0"
        DummyVsysTextBox.Text = "12.0"
        DummyStateTextBox.Text = rs_cccv_charge.ToString
        DummyStatusTextBox.Text = cs_constant_current.ToString
        DummySystemStatusTextBox.Text = (charger_enabled Or ok_to_charge).ToString
        DummyDieTempTextBox.Text = "40"
        DummyBSRTextBox.Text = "50"
        DummyCHEMCELLTextBox.Text = GetURegister(CHEM_CELLS).ToString
    End Sub

    ''' <summary>
    ''' The text of one cell of the board's workbook (row and column from 0).
    ''' </summary>
    Private Function ReadExcelCellString(ByVal Row As Integer, ByVal Col As Integer, ByVal Sheet As Integer) As String
        Try
            Dim Book As New SmartXLS.WorkBook
            Book.read(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
            Book.Sheet = Sheet
            Return Book.getText(Row, Col)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'ReadExcelCellString': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
            Return ""
        End Try
    End Function

End Class
