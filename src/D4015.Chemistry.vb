Option Strict Off
Option Explicit On

Imports LongDAO
Imports System.ComponentModel
Imports OBDEREN4015_Conversions.TellaLix
Imports DC2867A_Definitions.TellaLix
Imports TellaLix.Shared.Validations
Imports TellaLix.Shared.Utilities

Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    '    VIN_VOLTAGE=VIN, VBAT=VIN_VOLTAGE/4* BATSENSE/2^12
    '************************* Windows constants *******************************
    '***************************************************************************
    '******************Global Variables **************************

    '***************************************************************************
    '***************Chemistry Constants*****************************************
    'voltage divider ratio see page 10 of OBDEREN4015 datasheet
    '***************************************************************************
    'EPot Correction Code

    ''' <summary>
    ''' This matches the value Chemistry holds after the mapping in ConfigureSystem.
    ''' </summary>
    Private Const LiFePO4 As Integer = 1

    ''' <summary>
    ''' This reads the packed chemistry and cell register, or the dummy text, runs the matching
    ''' setup and validates the cell count. Only with no board or configuration error does it start
    ''' the plots, measurement and ambient temperature readout. Any exception is logged when logging
    ''' is on and shown in a message, and the remaining steps are skipped.
    ''' </summary>
    Private Sub ConfigureSystem()
        Try
            'Setup Windows limits and charger gauges
            Me.DashboardVINGauge.CircularScales.Item(0).Pointers.Item(1).Value = CDbl(VinUnderVoltageLockOut)
            UpdateSystemStatus()        'Get the battery charger status
            ' This is set before the configuration is read and checked, so it stays True even when
            ' validation fails or a later step throws.
            DoneIniting = True          'It is now safe to write to controls.
            'Read cell configuration
            If EnableDummyCheckBox.Checked = True Then
                ' The dummy text must use the same packed layout as the register, because it goes
                ' through the same masks. For example, 1283 (0x503) is LiFePO4 fixed fast with 3
                ' cells. Text that cannot be converted to UInt16 throws and ends the method in the
                ' Catch.
                CellCount = CType(DummyCHEMCELLTextBox.Text, UInt16)
            Else
                CellCount = GetURegister(CHEM_CELLS)
            End If

            ' The register packs the chemistry in bits 8-11 and the cell count in bits 0-3, and
            ' the other bits are ignored. Example: 0x0806 gives Chemistry 0x800 (programmable
            ' lead-acid) and CellCount 6.
            Chemistry = (CellCount And ChemistryTypeMask)
            CellCount = (CellCount And CellCountMask)
            ' This is written before the scaling below, so this box shows the per-cell limit.
            CellBSRTextBox.Text = BSRHighMax.ToString("F1")
            ' This scales the limit in place to the whole pack, so BSRHighMax must hold the
            ' per-cell value on entry, because every call multiplies it again. Example: 2.5 per
            ' cell with 4 cells gives 10.0. A count of 0 gives 0 here, although that count is
            ' rejected below.
            BSRHighMax *= CellCount

            BSRTextBox.Text = BSRHighMax.ToString("F1")

            'Update GUI to reflect cell chemistry configuration
            ConfigurationError = False
            ' Each case maps the chemistry bits to 0 for Li-ion, 1 for LiFePO4 or 2 for lead-acid
            ' before calling its setup. After this Select, Chemistry no longer holds the raw bits.
            ' The unmatched case leaves the raw masked value, which is never 2, so the
            ' non-lead-acid cell count check is then applied.
            Select Case Chemistry
                Case LiIonProg        'Programmable LI-Ion
                    Me.PanelEx1.Text = "Li-Ion Programmable"
                    Chemistry = LiIon  'Convert to chemistry encoding used in Arduino code
                    SetupLiIonProgrammable()
                Case LiIon42V        'Fixed 4.2 LI-Ion
                    Me.PanelEx1.Text = "Li-Ion 4.2V Fixed"
                    Chemistry = LiIon  'Convert to chemistry encoding used in Arduino code
                    SetupLiIon42VFixed()
                Case LiIon41V        'Fixed 4.1 LI-Ion
                    Me.PanelEx1.Text = "Li-Ion 4.1V Fixed"
                    Chemistry = LiIon  'Convert to chemistry encoding used in Arduino code
                    SetupLiIon41VFixed()
                Case LiIon40V        'Fixed 4.0 LI-Ion
                    Me.PanelEx1.Text = "Li-Ion 4.0V Fixed"
                    Chemistry = LiIon  'Convert to chemistry encoding used in Arduino code
                    SetupLiIon40VFixed()
                Case LiFePO4Prog        'Programmable LiFePO4
                    Me.PanelEx1.Text = "LiFePO4 Programmable"
                    Chemistry = LiFePO4  'Convert to chemistry encoding used in Arduino code
                    SetupLiFePO4Programmable()
                Case LiFePO4Fast        'Fixed Fast LiFePO4
                    Me.PanelEx1.Text = "LiFePO4 Fixed Fast Charge"
                    Chemistry = LiFePO4  'Convert to chemistry encoding used in Arduino code
                    SetupLiFePO4FixedFast()
                Case LiFePO4Std         'Fixed Standard LiFePO4
                    Me.PanelEx1.Text = "LiFePO4 Fixed Standard Charge"
                    Chemistry = LiFePO4  'Convert to chemistry encoding used in Arduino code
                    SetupLiFePO4FixedStandard()
                Case PbAcidFixed        'Fixed Lead-Acid
                    Me.PanelEx1.Text = "Lead-Acid Fixed"
                    Chemistry = PbAcid  'Convert to chemistry encoding used in Arduino code
                    ' Lead-acid has no JEITA. The checkbox is locked and JEITA turned off before
                    ' the setup runs, and the JEITA recovery and plot below are skipped for
                    ' Chemistry 2.
                    ENJeitaCheckBox.Enabled = False
                    DisableJEITA()
                    SetupPbAcidFixed()
                Case PbAcidProg        'Programmable Lead-Acid
                    Me.PanelEx1.Text = "Lead-Acid Programmable"
                    Chemistry = PbAcid  'Convert to chemistry encoding used in Arduino code
                    ' This is the same JEITA shutdown as the fixed lead-acid case.
                    ENJeitaCheckBox.Enabled = False
                    DisableJEITA()
                    SetupPbAcidProgrammable()
                Case Else
                    Me.PanelEx1.Text = "Cell Chemistry Unknown"
                    ' No setup routine runs for an unknown chemistry, so the controls keep
                    ' whatever state they had.
                    ConfigurationError = True
            End Select
            ' This relies on the mapping above: 2 means lead-acid only after a matched case.
            If Chemistry <> PbAcid Then      'Lead-Acid
                Select Case CellCount
                    ' Li-ion and LiFePO4 accept 1 to 9 cells, so 0 and 10 to 15 are flagged.
                    Case OneCell To NineCells
                        Me.PanelEx2.Text = "Cell Count = " & CellCount.ToString
                    Case Else
                        Me.PanelEx2.Text = "Only 1 ~ 9 cells allowed"
                        ConfigurationError = True
                End Select
            Else
                Select Case CellCount
                    ' Lead-acid accepts only 3, 6 or 12 cells.
                    Case ThreeCells, SixCells, TwelveCells
                        Me.PanelEx2.Text = "Cell Count = " & CellCount.ToString
                    Case Else
                        Me.PanelEx2.Text = "Only 3,6 or 12 cells allowed"
                        ConfigurationError = True
                End Select
            End If

            'Get measured value of EPot under the following condition
            '    correctvin and cell voltage should be powered up
            'Set the charge current to be 6Amp, Cells=12 and the battery charger enable 
            '    bit to 1 and then EPot can get properly measured
            If (BoardError = False) And (ConfigurationError = False) Then
                'this code should run every time the button is pressed to set CC/CV
                Timer1.Interval = TimerInterval
                InitRunningPlot()
                ' JEITA recovery and plotting are skipped for lead-acid, which was given no JEITA
                ' above.
                If Chemistry <> PbAcid Then  'Not Lead-Acid
                    RecoverJEITASettingsTab()
                    InitJEITAPlot()
                    PlotJEITASet()
                End If
                'Combo box of Efficiency is defaulted
                EfficiencyComboBox.SelectedIndex = 10
                'Combo box of NTC Jumper is defaulted
                NTCJumperComboBox.SelectedIndex = 0   'DC2039 NTC Jumper default = 10k  Pmax = Vin/0.04, Imax is fixed at 12k*a  at 25C 

                'Assign user's setting of Measurement System to MeasurementSystemOn
                MeasurementSystemOn = (GetURegister(MEAS_SYS_VALID) <> 0)
                ' Once the register reports the measurement system on, the user can no longer pick
                ' it here.
                MeasurementSystemComboBox.Enabled = Not MeasurementSystemOn

                ' Measurement and the temperature readout run when the system is already on, or
                ' when any selection other than index 1 is made. With the system off and index 1
                ' selected, the whole block is skipped.
                If MeasurementSystemOn Or (MeasurementSystemComboBox.SelectedIndex <> 1) Then
                    ' This is paired with ForceMeasurementSystemtobeOff at the end of the block,
                    ' which runs only when this call ran.
                    If MeasurementSystemOn = False Then ForceMeasurementSystemtobeOn()
                    ' RunWorkerAsync sets IsBusy, so this normally starts the worker once. If the
                    ' worker is already running, nothing new is started, which avoids the
                    ' InvalidOperationException that RunWorkerAsync raises on a busy worker.
                    Do While BackgroundWorker1.IsBusy <> True
                        BackgroundWorker1.RunWorkerAsync()
                    Loop

                    'Check if EPot value has been calibrated in function "CalibrateEPot", if value is 0 then CalibrateEPot hasn't been done yet
                    If (EPotCorrection = 0) Then CalibrateEPot()

                    'From DC2039's NTC setting, thermistor's value could infer the current ambient temp.
                    Dim NtcRatio As Decimal = GetSRegister(NTC_RATIO) / OnePointTwoVFullScale
                    ' The ratio register divided by OnePointTwoVFullScale gives r =
                    ' NTC_THERM/(NTC_THERM+Rbias), and r/(1-r) turns it into NTC_THERM/Rbias.
                    ' Example: r = 0.5 gives 1.0, the thermistor equal to the bias resistor, and r
                    ' = 0.25 gives 0.333. r = 1 (an open thermistor) gives no temperature.
                    If NtcRatio < 1 Then
                        Dim NtcR As Decimal = NtcRatio / (1 - NtcRatio)   'The input jumper's value should be NTC_RATIO = NTC_THERM/(NTC_THERM+Rbias) 
                        ' This inverts the curve fit NtcR^(-c) = a + b*T, so T = (NtcR^(-c) - a)/b,
                        ' rounded to one decimal. With NtcR = 1 the power is 1 whatever c is, so T =
                        ' (1 - a)/b. The ^ operator works in Double, so the Decimals are converted
                        ' before the power.
                        Me.CurrentAmbientTemptextbox.Text = Math.Round(((NtcR ^ (-c)) - a) / b, 1).ToString("F1")
                        Update_CurrentAmbientTemptextbox()
                    End If
                    If Not MeasurementSystemOn Then ForceMeasurementSystemtobeOff()
                End If
                KeepMonitorActive()
                If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'ConfigureSystem' completed successfully.")
            ElseIf Me.ConfigurationError Then
                ' This is reached only when ConfigurationError is set. A BoardError with a valid
                ' configuration falls through with no message.
                MessageBox.Show("Number of cells, or chemistry misconfigured.  GUI will display troubleshooting information only!", "Error" _
                                           , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                'need to complete update of gui even though there are errors
            End If
            ' This is written on every path that does not throw, including after the
            ' misconfiguration message, so this log line alone does not show that the
            ' configuration was valid.
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'ConfigureSystem' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'ConfigureSystem': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
            MessageBox.Show("Could not configure demo board " & SerialNumber & ": " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This shows and enables the programmable Li-ion controls and hides the lead-acid and LiFePO4
    ''' ones. An exception here is logged only when logging is on, and ConfigureSystem then carries
    ''' on as if the setup had completed.
    ''' </summary>
    Private Sub SetupLiIonProgrammable()
        Try
            EnCoverxterminationCheckBox.Visible = True
            EnCoverxterminationCheckBox.Enabled = True
            Me.superTabControl2.Tabs(2).Visible = True
            'Unique setup for programmable
            TerminationGroupBox.Width = 387
            TerminationGroupBox.Text = "Charge termination"
            EnableChargeTerminationGroup()
            CoverxVisible()
            UnshiftMaxCVTTime()
            MaxCVTimeVisible()
            EnableMaxCVTime()
            MaxChargeTimeVisible()
            EnableMaxChargeTime()
            ENPbAcidTempcompCheckBox.Visible = False
            AbsorptionGroupBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            EqualizationGroupBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = True
            LiFePO4RechargeInvisible()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider
            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()

            ' The JEITA checkbox is read only after the two Recover calls above, so any change
            ' they make to it is taken into account. JEITA and the charge control group are never
            ' enabled together.
            If ENJeitaCheckBox.Checked Then      'If JEITA then only NTC measures temperature
                DisableChargeControlGroup()
                EnableJEITA()
            Else                            'If Not JEITA then all features measure
                EnableChargeControlGroup()
                DisableJEITA()
            End If
            ' The C/x checkbox is enabled only in the programmable setups, so only there can the
            ' user turn C/x termination on.
            If EnCoverxterminationCheckBox.Checked Then
                EnableCoverx()
            Else
                DisableCoverx()
            End If
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            ' Each setup assigns all seven alert checkboxes, so choices from a previous chemistry
            ' setup cannot carry over.
            AbsorbChargeAlertCheckBox.Enabled = False
            PrechargeAlertCheckBox.Enabled = True
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            CoverxAlertEnableCheckBox.Enabled = True
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiIonProgrammable' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiIonProgrammable': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In this fixed variant, every charge, termination, C/x, timer and JEITA control is shown but
    ''' disabled, and JEITA is forced off before the settings are recovered.
    ''' </summary>
    Private Sub SetupLiIon42VFixed()
        Try
            EnCoverxterminationCheckBox.Visible = True
            EnCoverxterminationCheckBox.Enabled = False
            Me.superTabControl2.Tabs(2).Visible = True
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            DisableChargeControlGroup()
            ' JEITA is turned off unconditionally here, unlike the programmable setup, which
            ' follows the checkbox.
            DisableJEITA()
            TerminationGroupBox.Width = 387
            TerminationGroupBox.Text = "Charge termination"
            DisableChargeTerminationGroup()
            CoverxVisible()
            DisableCoverx()
            UnshiftMaxCVTTime()
            MaxCVTimeVisible()
            DisableMaxCVTime()
            MaxChargeTimeVisible()
            DisableMaxChargeTime()
            ENPbAcidTempcompCheckBox.Visible = False
            EqualizationGroupBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            AbsorptionGroupBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = False
            LiFePO4RechargeInvisible()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            AbsorbChargeAlertCheckBox.Enabled = False
            PrechargeAlertCheckBox.Enabled = True
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            ' The C/x alert is disabled along with the C/x termination checkbox above.
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiIon42VFixed' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiIon42VFixed': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This body is identical to SetupLiIon42VFixed except for the logged name.
    ''' </summary>
    Private Sub SetupLiIon41VFixed()
        Try
            EnCoverxterminationCheckBox.Visible = True
            EnCoverxterminationCheckBox.Enabled = False
            Me.superTabControl2.Tabs(2).Visible = True
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            DisableChargeControlGroup()
            DisableJEITA()
            TerminationGroupBox.Width = 387
            TerminationGroupBox.Text = "Charge termination"
            DisableChargeTerminationGroup()
            CoverxVisible()
            DisableCoverx()
            UnshiftMaxCVTTime()
            MaxCVTimeVisible()
            DisableMaxCVTime()
            MaxChargeTimeVisible()
            DisableMaxChargeTime()
            ENPbAcidTempcompCheckBox.Visible = False
            EqualizationGroupBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            AbsorptionGroupBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = False
            LiFePO4RechargeInvisible()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            AbsorbChargeAlertCheckBox.Enabled = False
            PrechargeAlertCheckBox.Enabled = True
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiIon41VFixed' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiIon41VFixed': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This body is identical to SetupLiIon42VFixed except for the logged name.
    ''' </summary>
    Private Sub SetupLiIon40VFixed()
        Try
            EnCoverxterminationCheckBox.Visible = True
            EnCoverxterminationCheckBox.Enabled = False
            Me.superTabControl2.Tabs(2).Visible = True
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            DisableChargeControlGroup()
            DisableJEITA()
            TerminationGroupBox.Width = 387
            TerminationGroupBox.Text = "Charge termination"
            DisableChargeTerminationGroup()
            CoverxVisible()
            DisableCoverx()
            UnshiftMaxCVTTime()
            MaxCVTimeVisible()
            DisableMaxCVTime()
            MaxChargeTimeVisible()
            DisableMaxChargeTime()
            ENPbAcidTempcompCheckBox.Visible = False
            EqualizationGroupBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            AbsorptionGroupBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = False
            LiFePO4RechargeInvisible()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            AbsorbChargeAlertCheckBox.Enabled = False
            PrechargeAlertCheckBox.Enabled = True
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiIon40VFixed' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiIon40VFixed': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This works like programmable Li-ion, plus the LiFePO4 absorption group, the recharge
    ''' controls and the yellow VBAT pointer. The precharge alert is disabled and the absorb alert
    ''' enabled, the reverse of Li-ion.
    ''' </summary>
    Private Sub SetupLiFePO4Programmable()
        Try
            EnCoverxterminationCheckBox.Visible = True
            EnCoverxterminationCheckBox.Enabled = True
            Me.superTabControl2.Tabs(2).Visible = True
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            TerminationGroupBox.Width = 387
            TerminationGroupBox.Text = "Charge termination"
            EnableChargeTerminationGroup()
            CoverxVisible()
            UnshiftMaxCVTTime()
            MaxCVTimeVisible()
            EnableMaxCVTime()
            MaxChargeTimeVisible()
            EnableMaxChargeTime()
            AbsorptionGroupBox.Visible = True
            EnableAbsorptionGroup()
            AbsorptionGroupBox.Text = "LiFePO4 Charge Absorption"
            EqualizationGroupBox.Visible = False
            ENPbAcidTempcompCheckBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = True
            LiFePO4RechargeVisible()
            EnableLiFePO4Recharge()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider

            'Set up for LiFePO4 uses programmable Vin UVLO
            Me.DashboardVBATGauge.CircularScales.Item(0).Pointers.Item("YellowPointer").Visible = True

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()

            If ENJeitaCheckBox.Checked Then      'If JEITA then only NTC measures temperature
                DisableChargeControlGroup()
                EnableJEITA()
            Else                            'If Not JEITA then all features measure
                EnableChargeControlGroup()
                DisableJEITA()
            End If
            If EnCoverxterminationCheckBox.Checked Then
                EnableCoverx()
            Else
                DisableCoverx()
            End If
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            AbsorbChargeAlertCheckBox.Enabled = True
            PrechargeAlertCheckBox.Enabled = False
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            CoverxAlertEnableCheckBox.Enabled = True
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiFePO4Programmable' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiFePO4Programmable': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' In fixed fast LiFePO4, the absorption group and recharge controls are shown but disabled,
    ''' and the C/x termination checkbox is hidden.
    ''' </summary>
    Private Sub SetupLiFePO4FixedFast()
        Try
            EnCoverxterminationCheckBox.Visible = False
            Me.superTabControl2.Tabs(2).Visible = True
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            DisableChargeControlGroup()
            DisableJEITA()
            TerminationGroupBox.Width = 387
            TerminationGroupBox.Text = "Charge termination"
            DisableChargeTerminationGroup()
            CoverxVisible()
            DisableCoverx()
            UnshiftMaxCVTTime()
            MaxCVTimeVisible()
            DisableMaxCVTime()
            MaxChargeTimeVisible()
            DisableMaxChargeTime()
            AbsorptionGroupBox.Visible = True
            DisableAbsorptionGroup()
            AbsorptionGroupBox.Text = "LiFePO4 Charge Absorption"
            EqualizationGroupBox.Visible = False
            ENPbAcidTempcompCheckBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = False
            LiFePO4RechargeVisible()
            DisableLiFePO4Recharge()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider

            'Set up for LiFePO4 uses programmable Vin UVLO
            Me.DashboardVBATGauge.CircularScales.Item(0).Pointers.Item("YellowPointer").Visible = True

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            AbsorbChargeAlertCheckBox.Enabled = True
            PrechargeAlertCheckBox.Enabled = False
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiFePO4FixedFast' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiFePO4FixedFast': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Unlike fixed fast, the absorption group is hidden here. The termination box is 144 wide with
    ''' C/x hidden and max CV time shifted, whereas the 387 width in the other Li setups goes with
    ''' UnshiftMaxCVTTime.
    ''' </summary>
    Private Sub SetupLiFePO4FixedStandard()
        Try
            EnCoverxterminationCheckBox.Visible = False
            Me.superTabControl2.Tabs(2).Visible = True
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            DisableChargeControlGroup()
            DisableJEITA()
            TerminationGroupBox.Width = 144
            TerminationGroupBox.Text = "Charge termination"
            DisableChargeTerminationGroup()
            CoverxInvisible()
            ShiftMaxCVTTime()
            MaxCVTimeVisible()
            DisableMaxCVTime()
            MaxChargeTimeVisible()
            DisableMaxChargeTime()
            AbsorptionGroupBox.Visible = False
            AbsorptionGroupBox.Text = "LiFePO4 Charge Absorption"
            EqualizationGroupBox.Visible = False
            ENPbAcidTempcompCheckBox.Visible = False
            ENEqualizeCellsCheckBox.Visible = False
            EqualizeCellsCheckBox.Visible = False
            ENJeitaCheckBox.Visible = True
            ENJeitaCheckBox.Enabled = False
            LiFePO4RechargeVisible()
            DisableLiFePO4Recharge()
            'Lin-In is Vbat voltage divided down by 2 so use LiDivider
            VbatDivider = VbatLiDivider

            'Set up for LiFePO4 uses programmable Vin UVLO
            Me.DashboardVBATGauge.CircularScales.Item(0).Pointers.Item("YellowPointer").Visible = True

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = False
            AbsorbChargeAlertCheckBox.Enabled = True
            PrechargeAlertCheckBox.Enabled = False
            NTCPauseCheckBox.Enabled = True
            TimerTermAlertCheckBox.Enabled = True
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = True
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupLiFePO4FixedStandard' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupLiFePO4FixedStandard': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This hides the third tab and the JEITA checkbox, shows the lead-acid absorption,
    ''' equalization and temperature compensation controls all disabled, switches to the lead-acid
    ''' Vbat divider and overrides the Vbat and BSR limits.
    ''' </summary>
    Private Sub SetupPbAcidFixed()
        'OBDEREN4015 Lead Acid configuration constants
        Try
            EnCoverxterminationCheckBox.Visible = False
            ' Only this setup hides the third tab. Every other setup shown makes it visible, so
            ' changing chemistry brings it back.
            Me.superTabControl2.Tabs(2).Visible = False
            'Set global variables specifying whether a function is programmable & setup GUI's widgets
            '(Setup GUI widgets under tabs: Charge setup, system setup, Limits and Alerts)

            'Charge Setup tab
            DisableChargeControlGroup()
            TerminationGroupBox.Width = 144
            TerminationGroupBox.Text = "Absorb Only Termination"
            DisableChargeTerminationGroup()
            CoverxVisible()
            DisableCoverx()
            MaxCVTimeInvisible()
            MaxChargeTimeInvisible()
            AbsorptionGroupBox.Visible = True
            DisableAbsorptionGroup()
            AbsorptionGroupBox.Text = "Lead-Acid Charge Absorption"
            EqualizationGroupBox.Visible = True
            DisableEqualizationGroup()
            ENPbAcidTempcompCheckBox.Visible = True
            ENPbAcidTempcompCheckBox.Enabled = False
            ENEqualizeCellsCheckBox.Visible = True
            EqualizeCellsCheckBox.Visible = True
            ENJeitaCheckBox.Visible = False
            LiFePO4RechargeInvisible()
            VbatDivider = VbatPbAcidDivider

            'Attempt to define constants referred to by other functions
            VbatHighMax = 2.6D
            ' These fixed Vbat limits, 0 to 2.6, are set before RecoverLimitsandAlertsTab runs
            ' further down.
            VbatHighMin = 0
            LastVbatHiAlertLimit = 2.6D
            VbatLowMax = 2.6D
            VbatLowMin = 0
            LastVBatLoAlertLimit = 0

            ' This runs after ConfigureSystem has multiplied by the cell count, so it divides the
            ' pack value. Example: 3.0 per cell and 6 cells gives 18.0 there and 12.0 here.
            ' CellBSRTextBox keeps the undivided per-cell figure.
            BSRHighMax /= 1.5
            ' This is divided from whatever value it already held. Unlike BSRHighMax, it is not
            ' multiplied by the cell count first.
            LastBSRHiAlertLimit /= 1.5

            ' This overwrites the pack value ConfigureSystem wrote into this box.
            BSRTextBox.Text = BSRHighMax.ToString("F1")

            'Set up for Lead Acid
            Me.DashboardVBATGauge.CircularScales.Item(0).Pointers.Item("YellowPointer").Visible = True
            Me.DashboardVBATGauge.CircularScales.Item(0).Pointers.Item("BluePointer").Visible = True      'Used to display telemetry

            'Initialize the GUI to show the current settings for:
            '   Configuration tab
            '     voltage and current limits
            '     telemetery averaging
            '     Veriable circuitery setup (NTC & Current)
            '   Charge Setting tab
            '     Voltage and current setting
            '     Termination & Recharge
            '     Settling timers
            '     JEITA
            '   System Setting tab
            '     General Settings (Status, Telemetery, ENCC/CV, Input select, Averaging, meas enable, ana clock)
            '     Algorithem features(Battery detection, Jeita, termination, Treckle, Burst mode)
            '   Limit and Alert tab
            '     Limits on Vin and Vbat
            '     Alerts
            '     Coulomb Counter
            '     Interrupts
            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()

            'Program controls of Limits and Alerts
            EqualizeChargeAlertCheckBox.Enabled = True
            AbsorbChargeAlertCheckBox.Enabled = True
            PrechargeAlertCheckBox.Enabled = False
            NTCPauseCheckBox.Enabled = False
            TimerTermAlertCheckBox.Enabled = False
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = False
            If logging Then MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'SetupPbAcidFixed' completed successfully.")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetupPbAcidFixed': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.EventSeverity.Crit_Err)
            End If
        End Try
    End Sub

    '****************************** PbAcid ********************************
    '

    ''' <summary>
    ''' Switches the form to lead-acid charging. Any exception is logged only when logging is on and
    ''' is otherwise swallowed, leaving the steps before the failure applied.
    ''' </summary>
    Private Sub SetupPbAcidProgrammable()
        Try
            EnCoverxterminationCheckBox.Visible = False
            ' Hidden by position, so reordering the tabs changes which tab this hides.
            superTabControl2.Tabs(2).Visible = False

            '******** Charge Control Tab ********
            '
            EnableChargeControlGroup()
            '
            '******* Charge Termination Tab ********
            '
            TerminationGroupBox.Width = 144
            TerminationGroupBox.Text = "Absorb Only Termination"
            EnableChargeTerminationGroup()
            '
            '******* Coverx Group ********
            '
            CoverxVisible()
            '
            EnableCoverx()
            '
            MaxCVTimeInvisible()
            MaxChargeTimeInvisible()
            '
            '******* Absorption Group ********
            '
            AbsorptionGroupBox.Visible = True
            EnableAbsorptionGroup()
            AbsorptionGroupBox.Text = "Lead-Acid Charge Absorption"
            '
            '******* Equalization Group ********
            '
            EqualizationGroupBox.Visible = True
            EnableEqualizationGroup()
            '
            ENPbAcidTempcompCheckBox.Visible = True
            ENEqualizeCellsCheckBox.Visible = True
            ENPbAcidTempcompCheckBox.Enabled = True
            EqualizeCellsCheckBox.Visible = True
            '
            ENJeitaCheckBox.Visible = False
            '
            '******* Limits and Alerts Group ********
            '
            LiFePO4RechargeInvisible()

            '******************** Restore Tabs ********************
            '
            VbatDivider = VbatPbAcidDivider
            ' These limits are set before the tabs are restored below.
            VbatHighMax = 2.6
            VbatHighMin = 0
            LastVbatHiAlertLimit = 2.6
            VbatLowMax = 2.6
            VbatLowMin = 0
            LastVBatLoAlertLimit = 0
            '
            BSRHighMax = BSRHighMax / 1.5
            LastBSRHiAlertLimit = LastBSRHiAlertLimit / 1.5
            BSRTextBox.Text = BSRHighMax.ToString("F1")
            DashboardVBATGauge.CircularScales(0).Pointers("YellowPointer").Visible = True
            DashboardVBATGauge.CircularScales(0).Pointers("BluePointer").Visible = True

            RecoverGUIConfigurationTab()
            RecoverChargeSettingsTab()
            RecoverSystemSettingsTab()
            RecoverLimitsandAlertsTab()
            '
            AbsorbChargeAlertCheckBox.Enabled = True
            PrechargeAlertCheckBox.Enabled = False
            NTCPauseCheckBox.Enabled = False
            TimerTermAlertCheckBox.Enabled = False
            CoverxAlertEnableCheckBox.Enabled = False
            MaxChargeTimeAlertCheckBox.Enabled = False

            If logging Then MyLog.WriteLog("LTC4015, " & SerialNumber & " 'SetupPbAcidProgrammable' completed successfully.", LoggingService.LogPriority.Debug)

        Catch ex As Exception
            If logging Then
                Dim ExceptionMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'SetupPbAcidProgrammable': " & ExceptionMessage, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

End Class
