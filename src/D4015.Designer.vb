Partial Class D4015
    Inherits System.Windows.Forms.Form

    Friend WithEvents NTCRatioHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NTCRatioHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents BSRHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents BSRHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BSRHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents VsysHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VsysLoAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DieTempHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IinHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IbatLoAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VinHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VinLoAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VbatLoAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VbatHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents VsysHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VsysLoAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DieTempHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VsysHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents VsysLoAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents DieTempHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents IinHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Label15 is Public, unlike its neighbours, so code in other assemblies can reach it, and
    ''' renaming or removing it can break that code.
    ''' </summary>
    Public WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' This tab item and panel are Private, so only code inside D4015 can reach them.
    ''' </summary>
    Private WithEvents superTabItem5 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel17 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabItem7 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel29 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents IbatLoAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VinHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VinLoAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VbatHiAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VbatLoAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IinHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents IbatLoAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents VinHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents VinLoAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents VbatHiAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents VbatLoAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Private WithEvents superTabControlPanel26 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents IchargeJeita3DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita3HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita3DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita2DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents VfloatJeita3HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents IchargeJeita2DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita2HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita2DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents JEITAT6HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents JEITAT5HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents JEITAT4HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents JEITAT3HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents JEITAT2HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents JEITAT1HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita2HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents superTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents labelX23 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabControlPanel27 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents labelX28 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabControlPanel22 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabControlPanel28 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents labelX27 As DevComponents.DotNetBar.LabelX
    Private WithEvents labelX24 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabControlPanel23 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabControlPanel16 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents labelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Private WithEvents labelX20 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabControlPanel25 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents labelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Private WithEvents labelX22 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabControlPanel24 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents labelX25 As DevComponents.DotNetBar.LabelX
    Private WithEvents superTabControlPanel21 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabControlPanel19 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabControlPanel20 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DashboardDigVSYSGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeControl14 As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeControl15 As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents DashboardVSYSGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents DashboardIINGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DashboarddieGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents DashboardNTCGauge As DevComponents.Instrumentation.GaugeControl
    Public WithEvents QPercentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DashboardIBATGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DashboardDigVBATGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeControl5 As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeControl6 As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents DashboardVBATGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents BSRReadcomboBox As System.Windows.Forms.ComboBox
    Public WithEvents CommandStoreCurrent As System.Windows.Forms.Button
    Public WithEvents commandLoadStored As System.Windows.Forms.Button
    Private WithEvents superTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents superTabControl2 As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents superTabControlPanel18 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Public WithEvents Q0DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Public WithEvents Q100DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Public WithEvents superTabItem6 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel15 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SMBAlertClearButton As System.Windows.Forms.Button
    Friend WithEvents QOnOffswitch As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GaugeControl8 As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GaugeControl7 As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents DashboardDigVINGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents DashboardVINGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DashboardGasGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DashboardISYSGauge As DevComponents.Instrumentation.GaugeControl
    Friend WithEvents ChargerStatusPanelEx As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ChargerStatePanelEx As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BSRTextBox As System.Windows.Forms.TextBox
    Public WithEvents cmdQSView As System.Windows.Forms.Button
    Public WithEvents Logo As System.Windows.Forms.PictureBox
    Public WithEvents QPrescaleDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Public WithEvents MaxFloatTimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxFloatTimeHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Public WithEvents CoverxPercentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoverxHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Public WithEvents TargetIChargeDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TargetIChargeHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents ENJeitaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ENPbAcidTempcompCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EnCoverxterminationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MaxFloatTimeKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents CoverxKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents IchargeJeita6DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents VfloatJeita6DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents IchargeJeita5DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents VfloatJeita5DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents IchargeJeita4DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents ChargeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Public WithEvents TargetVfloatDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TargetVfloatHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents TargetVfloatKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents TargetIChargeKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents EqualizeTimeKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Public WithEvents EqualizeTimeDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EqualizeTimeHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents VequalizeDeltaKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents MaxAbsorbTimeKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents VabsorbDeltaKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents CurrentAmbientTemptextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents ENEqualizeCellsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EqualizeCellsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InputCurrentLimitKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Public WithEvents InputCurrentLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InputCurrentLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents EnableRunningPlotCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents SuspendChargerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Chart2ShowDialogueCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Chart2PrintButton As System.Windows.Forms.Button
    Friend WithEvents Chart2PrintPreviewButton As System.Windows.Forms.Button
    Friend WithEvents Chart2PageSetupButton As System.Windows.Forms.Button
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ReadRegistercheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Readdatatextbox As System.Windows.Forms.TextBox
    Friend WithEvents Readregistertextbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Writedatatextbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Writeregistertextbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Readregisterbutton As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Writeregisterbutton As System.Windows.Forms.Button
    Friend WithEvents SuperTabItem8 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents DegreeCentigradeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents DegreeDecimalTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents SMBAlertListComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UVCLActiveAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IinLimitAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents gt2p8VCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents gt4p3VCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents gtVbatCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VinOVLOCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TSDCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NoRtCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OKtoChargeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CellCountErrorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DRVccCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EqRequestedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MPPTEnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ChargerEnabledCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents QPrescaleHexTextBox As System.Windows.Forms.TextBox
    Public WithEvents Q0EnableCheckBox As System.Windows.Forms.CheckBox
    Public WithEvents Q100EnableCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents QDecimalTextBox As System.Windows.Forms.TextBox
    Private WithEvents QHexTextBox As System.Windows.Forms.TextBox
    Private WithEvents Q100LimitEnableCheckBox As System.Windows.Forms.CheckBox
    Public WithEvents Q100LimitDecimalTextBox As System.Windows.Forms.TextBox
    Private WithEvents Q100LimitHexTextBox As System.Windows.Forms.TextBox
    Private WithEvents Q0LimitEnableCheckBox As System.Windows.Forms.CheckBox
    Public WithEvents Q0LimitDecimalTextBox As System.Windows.Forms.TextBox
    Private WithEvents Q0LimitHexTextBox As System.Windows.Forms.TextBox
    Public WithEvents superTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Chart2SaveButton As System.Windows.Forms.Button
    Public WithEvents VinUVCLDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VinUVCLSettingKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents VinUVCLHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents T1T2line As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents SaveNameDropdown As System.Windows.Forms.ComboBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents CVAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CCAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EqualizeChargeAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AbsorbChargeAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ChargerSuspAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrechargeAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NTCPauseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CCCVAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CoverxAlertEnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MaxChargeTimeAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents BatShortAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BatteryMissingAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MeasurementSystemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LoadNameDropDown As System.Windows.Forms.ComboBox
    Public WithEvents commandDeleteStored As System.Windows.Forms.Button
    Friend WithEvents SaveNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfigurationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents MeasSystemValidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TimerTermAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RestartPlotButton As System.Windows.Forms.Button
    Friend WithEvents DieTempLabel As System.Windows.Forms.Label
    Friend WithEvents BSRSnapshotButton As System.Windows.Forms.Button
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents EnableemailCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents emailAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents emailTestButton As System.Windows.Forms.Button
    Public WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents DummySystemStatusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents DummyDieTempTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents DummyIinLimitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents DummyStateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyStatusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyIinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents DummyVsysTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyVfloatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyVinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyUVCLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyVbatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DummyIbatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents DummyBSRTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents EnableDummyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DummyCHEMCELLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents MakeTabInvisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents NTCJumperComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents PlotIbatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PlotVbatTextbox As System.Windows.Forms.TextBox
    Friend WithEvents PlotTimeTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Public WithEvents LiFePO4RechargeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents LiFePO4RechargeHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LiFePO4RechargeKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents CellBSRTextBox As System.Windows.Forms.TextBox
    Public WithEvents MaxChargeTimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents MaxChargeTimeHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents MaxChargeTimeKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents SwitchingFreqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents RccrefTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents RtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents RuvclbottomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label207 As System.Windows.Forms.Label

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetBoardConstants()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GaugeCircularScale1 As DevComponents.Instrumentation.GaugeCircularScale = New DevComponents.Instrumentation.GaugeCircularScale()
        Dim GaugePointer1 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer2 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer3 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer4 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim NumericIndicator1 As DevComponents.Instrumentation.NumericIndicator = New DevComponents.Instrumentation.NumericIndicator()
        Dim GaugeCircularScale2 As DevComponents.Instrumentation.GaugeCircularScale = New DevComponents.Instrumentation.GaugeCircularScale()
        Dim GaugePointer5 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer6 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim NumericIndicator2 As DevComponents.Instrumentation.NumericIndicator = New DevComponents.Instrumentation.NumericIndicator()
        Dim GaugeCircularScale3 As DevComponents.Instrumentation.GaugeCircularScale = New DevComponents.Instrumentation.GaugeCircularScale()
        Dim GaugePointer7 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer8 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer9 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim NumericIndicator3 As DevComponents.Instrumentation.NumericIndicator = New DevComponents.Instrumentation.NumericIndicator()
        Dim GaugeCircularScale4 As DevComponents.Instrumentation.GaugeCircularScale = New DevComponents.Instrumentation.GaugeCircularScale()
        Dim GaugePointer10 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugePointer11 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim NumericIndicator4 As DevComponents.Instrumentation.NumericIndicator = New DevComponents.Instrumentation.NumericIndicator()
        Dim GaugeCircularScale5 As DevComponents.Instrumentation.GaugeCircularScale = New DevComponents.Instrumentation.GaugeCircularScale()
        Dim GaugePointer12 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim NumericIndicator5 As DevComponents.Instrumentation.NumericIndicator = New DevComponents.Instrumentation.NumericIndicator()
        Dim NumericIndicator6 As DevComponents.Instrumentation.NumericIndicator = New DevComponents.Instrumentation.NumericIndicator()
        Dim GaugeLinearScale1 As DevComponents.Instrumentation.GaugeLinearScale = New DevComponents.Instrumentation.GaugeLinearScale()
        Dim GaugePointer13 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugeLinearScale2 As DevComponents.Instrumentation.GaugeLinearScale = New DevComponents.Instrumentation.GaugeLinearScale()
        Dim GaugePointer14 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Dim GaugeLinearScale3 As DevComponents.Instrumentation.GaugeLinearScale = New DevComponents.Instrumentation.GaugeLinearScale()
        Dim GaugePointer15 As DevComponents.Instrumentation.GaugePointer = New DevComponents.Instrumentation.GaugePointer()
        Me.superTabControl2 = New DevComponents.DotNetBar.SuperTabControl()
        Me.superTabControlPanel15 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupBox1 = New GroupBox()
        Me.DashboardVBATGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DashboardDigVBATGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox2 = New GroupBox()
        Me.DashboardIBATGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox5 = New GroupBox()
        Me.DashboardVINGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DashboardDigVINGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox6 = New GroupBox()
        Me.DashboardIINGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox7 = New GroupBox()
        Me.DashboardVSYSGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DashboardDigVSYSGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox8 = New GroupBox()
        Me.DashboardISYSGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox9 = New GroupBox()
        Me.DashboardNTCGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.CurrentAmbientTemptextbox = New TextBox()
        Me.GroupBox10 = New GroupBox()
        Me.DashboarddieGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DieTempLabel = New Label()
        Me.GroupBox14 = New GroupBox()
        Me.DashboardGasGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.QOnOffswitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ChargerStatePanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.ChargerStatusPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox12 = New GroupBox()
        Me.ChargerEnabledCheckBox = New CheckBox()
        Me.MPPTEnCheckBox = New CheckBox()
        Me.EqRequestedCheckBox = New CheckBox()
        Me.DRVccCheckBox = New CheckBox()
        Me.CellCountErrorCheckBox = New CheckBox()
        Me.OKtoChargeCheckBox = New CheckBox()
        Me.NoRtCheckBox = New CheckBox()
        Me.TSDCheckBox = New CheckBox()
        Me.VinOVLOCheckBox = New CheckBox()
        Me.gtVbatCheckBox = New CheckBox()
        Me.gt4p3VCheckBox = New CheckBox()
        Me.gt2p8VCheckBox = New CheckBox()
        Me.SMBAlertListComboBox = New ComboBox()
        Me.SMBAlertClearButton = New Button()
        Me.BSRReadcomboBox = New ComboBox()
        Me.BSRSnapshotButton = New Button()
        Me.cmdQSView = New Button()
        Me.superTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ChargeGroupBox = New GroupBox()
        Me.TargetVfloatKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label1 = New Label()
        Me.TargetVfloatDecimalTextBox = New TextBox()
        Me.TargetVfloatHexTextBox = New TextBox()
        Me.TargetIChargeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label2 = New Label()
        Me.TargetIChargeDecimalTextBox = New TextBox()
        Me.TargetIChargeHexTextBox = New TextBox()
        Me.ENJeitaCheckBox = New CheckBox()
        Me.ENPbAcidTempcompCheckBox = New CheckBox()
        Me.SuspendChargerCheckBox = New CheckBox()
        Me.TerminationGroupBox = New GroupBox()
        Me.CoverxKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.EnCoverxterminationCheckBox = New CheckBox()
        Me.CoverxPercentTextBox = New TextBox()
        Me.CoverxHexTextBox = New TextBox()
        Me.MaxFloatTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label3 = New Label()
        Me.MaxFloatTimeTextBox = New TextBox()
        Me.MaxFloatTimeHexTextBox = New TextBox()
        Me.MaxChargeTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label4 = New Label()
        Me.MaxChargeTimeTextBox = New TextBox()
        Me.MaxChargeTimeHexTextBox = New TextBox()
        Me.AbsorptionGroupBox = New GroupBox()
        Me.VabsorbDeltaKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label5 = New Label()
        Me.VabsorbDeltaTextBox = New TextBox()
        Me.VabsorbDeltaHexTextBox = New TextBox()
        Me.MaxAbsorbTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label6 = New Label()
        Me.MaxAbsorbTimeTextBox = New TextBox()
        Me.MaxAbsorbTimeHexTextBox = New TextBox()
        Me.EqualizationGroupBox = New GroupBox()
        Me.VequalizeDeltaKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label7 = New Label()
        Me.VequalizeDeltaDecimalTextBox = New TextBox()
        Me.VequalizeDeltaHexTextBox = New TextBox()
        Me.EqualizeTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label8 = New Label()
        Me.EqualizeTimeDecimalTextBox = New TextBox()
        Me.EqualizeTimeHexTextBox = New TextBox()
        Me.ENEqualizeCellsCheckBox = New CheckBox()
        Me.EqualizeCellsCheckBox = New CheckBox()
        Me.LiFePO4RechargeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label9 = New Label()
        Me.LiFePO4RechargeTextBox = New TextBox()
        Me.LiFePO4RechargeHexTextBox = New TextBox()
        Me.superTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel17 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Chart1 = New DataVisualization.Charting.Chart()
        Me.Label10 = New Label()
        Me.JEITAT1DecimalTextBox = New TextBox()
        Me.JEITAT1HexTextBox = New TextBox()
        Me.Label11 = New Label()
        Me.JEITAT2DecimalTextBox = New TextBox()
        Me.JEITAT2HexTextBox = New TextBox()
        Me.Label12 = New Label()
        Me.JEITAT3DecimalTextBox = New TextBox()
        Me.JEITAT3HexTextBox = New TextBox()
        Me.Label13 = New Label()
        Me.JEITAT4DecimalTextBox = New TextBox()
        Me.JEITAT4HexTextBox = New TextBox()
        Me.Label14 = New Label()
        Me.JEITAT5DecimalTextBox = New TextBox()
        Me.JEITAT5HexTextBox = New TextBox()
        Me.Label16 = New Label()
        Me.JEITAT6DecimalTextBox = New TextBox()
        Me.JEITAT6HexTextBox = New TextBox()
        Me.VfloatJeita2DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label17 = New Label()
        Me.VfloatJeita2DecimalTextBox = New TextBox()
        Me.VfloatJeita2HexTextBox = New TextBox()
        Me.IchargeJeita2DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label18 = New Label()
        Me.IchargeJeita2DecimalTextBox = New TextBox()
        Me.IchargeJeita2HexTextBox = New TextBox()
        Me.VfloatJeita3DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label19 = New Label()
        Me.VfloatJeita3DecimalTextBox = New TextBox()
        Me.VfloatJeita3HexTextBox = New TextBox()
        Me.IchargeJeita3DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label20 = New Label()
        Me.IchargeJeita3DecimalTextBox = New TextBox()
        Me.IchargeJeita3HexTextBox = New TextBox()
        Me.VfloatJeita4DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label21 = New Label()
        Me.VfloatJeita4DecimalTextBox = New TextBox()
        Me.VfloatJeita4HexTextBox = New TextBox()
        Me.IchargeJeita4DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label22 = New Label()
        Me.IchargeJeita4DecimalTextBox = New TextBox()
        Me.IchargeJeita4HexTextBox = New TextBox()
        Me.VfloatJeita5DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label23 = New Label()
        Me.VfloatJeita5DecimalTextBox = New TextBox()
        Me.VfloatJeita5HexTextBox = New TextBox()
        Me.IchargeJeita5DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label24 = New Label()
        Me.IchargeJeita5DecimalTextBox = New TextBox()
        Me.IchargeJeita5HexTextBox = New TextBox()
        Me.VfloatJeita6DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label25 = New Label()
        Me.VfloatJeita6DecimalTextBox = New TextBox()
        Me.VfloatJeita6HexTextBox = New TextBox()
        Me.IchargeJeita6DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label26 = New Label()
        Me.IchargeJeita6DecimalTextBox = New TextBox()
        Me.IchargeJeita6HexTextBox = New TextBox()
        Me.superTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupBox17 = New GroupBox()
        Me.Label27 = New Label()
        Me.RiinTextBox = New TextBox()
        Me.Label28 = New Label()
        Me.RichargeTextBox = New TextBox()
        Me.Label29 = New Label()
        Me.RtTextBox = New TextBox()
        Me.Label30 = New Label()
        Me.RuvcltopTextBox = New TextBox()
        Me.Label31 = New Label()
        Me.RuvclbottomTextBox = New TextBox()
        Me.VinUVCLSettingKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label32 = New Label()
        Me.VinUVCLDecimalTextBox = New TextBox()
        Me.VinUVCLHexTextBox = New TextBox()
        Me.InputCurrentLimitKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label33 = New Label()
        Me.InputCurrentLimitDecimalTextBox = New TextBox()
        Me.InputCurrentLimitHexTextBox = New TextBox()
        Me.Label34 = New Label()
        Me.EfficiencyComboBox = New ComboBox()
        Me.Label35 = New Label()
        Me.NTCJumperComboBox = New ComboBox()
        Me.Label36 = New Label()
        Me.MeasurementSystemComboBox = New ComboBox()
        Me.ConfigurationGroupBox = New GroupBox()
        Me.SaveNameTextBox = New TextBox()
        Me.SaveNameDropdown = New ComboBox()
        Me.CommandStoreCurrent = New Button()
        Me.LoadNameDropDown = New ComboBox()
        Me.commandLoadStored = New Button()
        Me.commandDeleteStored = New Button()
        Me.superTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel19 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.VbatLoAlertLimitCheckBox = New CheckBox()
        Me.VbatLoAlertLimitDecimalTextBox = New TextBox()
        Me.VbatLoAlertLimitHexTextBox = New TextBox()
        Me.VbatHiAlertLimitCheckBox = New CheckBox()
        Me.VbatHiAlertLimitDecimalTextBox = New TextBox()
        Me.VbatHiAlertLimitHexTextBox = New TextBox()
        Me.VinLoAlertLimitCheckBox = New CheckBox()
        Me.VinLoAlertLimitDecimalTextBox = New TextBox()
        Me.VinLoAlertLimitHexTextBox = New TextBox()
        Me.VinHiAlertLimitCheckBox = New CheckBox()
        Me.VinHiAlertLimitDecimalTextBox = New TextBox()
        Me.VinHiAlertLimitHexTextBox = New TextBox()
        Me.VsysLoAlertLimitCheckBox = New CheckBox()
        Me.VsysLoAlertLimitDecimalTextBox = New TextBox()
        Me.VsysLoAlertLimitHexTextBox = New TextBox()
        Me.VsysHiAlertLimitCheckBox = New CheckBox()
        Me.VsysHiAlertLimitDecimalTextBox = New TextBox()
        Me.VsysHiAlertLimitHexTextBox = New TextBox()
        Me.IinHiAlertLimitCheckBox = New CheckBox()
        Me.IinHiAlertLimitDecimalTextBox = New TextBox()
        Me.IinHiAlertLimitHexTextBox = New TextBox()
        Me.IbatLoAlertLimitCheckBox = New CheckBox()
        Me.IbatLoAlertLimitDecimalTextBox = New TextBox()
        Me.IbatLoAlertLimitHexTextBox = New TextBox()
        Me.DieTempHiAlertLimitCheckBox = New CheckBox()
        Me.DieTempHiAlertLimitDecimalTextBox = New TextBox()
        Me.DieTempHiAlertLimitHexTextBox = New TextBox()
        Me.BSRHiAlertLimitCheckBox = New CheckBox()
        Me.BSRHiAlertLimitDecimalTextBox = New TextBox()
        Me.BSRHiAlertLimitHexTextBox = New TextBox()
        Me.NTCRatioHiAlertLimitCheckBox = New CheckBox()
        Me.NTCRatioHiAlertLimitDecimalTextBox = New TextBox()
        Me.NTCRatioHiAlertLimitHexTextBox = New TextBox()
        Me.NTCRatioLoAlertLimitCheckBox = New CheckBox()
        Me.NTCRatioLoAlertLimitDecimalTextBox = New TextBox()
        Me.NTCRatioLoAlertLimitHexTextBox = New TextBox()
        Me.Label37 = New Label()
        Me.BSRTextBox = New TextBox()
        Me.Label38 = New Label()
        Me.CellBSRTextBox = New TextBox()
        Me.MeasSystemValidCheckBox = New CheckBox()
        Me.GroupBox3 = New GroupBox()
        Me.BatShortAlertCheckBox = New CheckBox()
        Me.BatteryMissingAlertCheckBox = New CheckBox()
        Me.MaxChargeTimeAlertCheckBox = New CheckBox()
        Me.CoverxAlertEnableCheckBox = New CheckBox()
        Me.TimerTermAlertCheckBox = New CheckBox()
        Me.NTCPauseCheckBox = New CheckBox()
        Me.CCCVAlertCheckBox = New CheckBox()
        Me.PrechargeAlertCheckBox = New CheckBox()
        Me.ChargerSuspAlertCheckBox = New CheckBox()
        Me.AbsorbChargeAlertCheckBox = New CheckBox()
        Me.EqualizeChargeAlertCheckBox = New CheckBox()
        Me.GroupBox4 = New GroupBox()
        Me.UVCLActiveAlertCheckBox = New CheckBox()
        Me.IinLimitAlertCheckBox = New CheckBox()
        Me.CCAlertCheckBox = New CheckBox()
        Me.CVAlertCheckBox = New CheckBox()
        Me.GroupBox11 = New GroupBox()
        Me.EnableemailCheckBox = New CheckBox()
        Me.emailAddressTextBox = New TextBox()
        Me.emailTestButton = New Button()
        Me.superTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel18 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Label39 = New Label()
        Me.QPrescaleDecimalTextBox = New TextBox()
        Me.QPrescaleHexTextBox = New TextBox()
        Me.Label40 = New Label()
        Me.QDecimalTextBox = New TextBox()
        Me.QHexTextBox = New TextBox()
        Me.Label41 = New Label()
        Me.QPercentTextBox = New TextBox()
        Me.Label42 = New Label()
        Me.Q0DecimalTextBox = New TextBox()
        Me.Q0EnableCheckBox = New CheckBox()
        Me.Label43 = New Label()
        Me.Q100DecimalTextBox = New TextBox()
        Me.Q100EnableCheckBox = New CheckBox()
        Me.Q0LimitEnableCheckBox = New CheckBox()
        Me.Q0LimitDecimalTextBox = New TextBox()
        Me.Q0LimitHexTextBox = New TextBox()
        Me.Q100LimitEnableCheckBox = New CheckBox()
        Me.Q100LimitDecimalTextBox = New TextBox()
        Me.Q100LimitHexTextBox = New TextBox()
        Me.superTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel20 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Chart2 = New DataVisualization.Charting.Chart()
        Me.EnableRunningPlotCheckBox = New CheckBox()
        Me.RestartPlotButton = New Button()
        Me.Label44 = New Label()
        Me.PlotTimeTextbox = New TextBox()
        Me.Label45 = New Label()
        Me.PlotVbatTextbox = New TextBox()
        Me.Label46 = New Label()
        Me.PlotIbatTextBox = New TextBox()
        Me.Chart2PageSetupButton = New Button()
        Me.Chart2PrintPreviewButton = New Button()
        Me.Chart2PrintButton = New Button()
        Me.Chart2ShowDialogueCheckbox = New CheckBox()
        Me.Chart2SaveButton = New Button()
        Me.superTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupBox13 = New GroupBox()
        Me.EnableDummyCheckBox = New CheckBox()
        Me.Label47 = New Label()
        Me.DummyVinTextBox = New TextBox()
        Me.Label48 = New Label()
        Me.DummyUVCLTextBox = New TextBox()
        Me.Label49 = New Label()
        Me.DummyVfloatTextBox = New TextBox()
        Me.Label50 = New Label()
        Me.DummyVbatTextBox = New TextBox()
        Me.Label51 = New Label()
        Me.DummyIbatTextBox = New TextBox()
        Me.Label52 = New Label()
        Me.DummyIinTextBox = New TextBox()
        Me.Label53 = New Label()
        Me.DummyIinLimitTextBox = New TextBox()
        Me.Label54 = New Label()
        Me.DummyVsysTextBox = New TextBox()
        Me.Label55 = New Label()
        Me.DummyStateTextBox = New TextBox()
        Me.Label56 = New Label()
        Me.DummyStatusTextBox = New TextBox()
        Me.Label57 = New Label()
        Me.DummySystemStatusTextBox = New TextBox()
        Me.Label58 = New Label()
        Me.DummyDieTempTextBox = New TextBox()
        Me.Label59 = New Label()
        Me.DummyBSRTextBox = New TextBox()
        Me.Label60 = New Label()
        Me.DummyCHEMCELLTextBox = New TextBox()
        Me.GroupBox18 = New GroupBox()
        Me.RadioButton1 = New RadioButton()
        Me.RadioButton2 = New RadioButton()
        Me.RadioButton3 = New RadioButton()
        Me.RadioButton4 = New RadioButton()
        Me.RadioButton5 = New RadioButton()
        Me.RadioButton6 = New RadioButton()
        Me.RadioButton7 = New RadioButton()
        Me.RadioButton8 = New RadioButton()
        Me.RadioButton9 = New RadioButton()
        Me.GroupBox19 = New GroupBox()
        Me.RadioButton10 = New RadioButton()
        Me.RadioButton11 = New RadioButton()
        Me.RadioButton12 = New RadioButton()
        Me.RadioButton13 = New RadioButton()
        Me.RadioButton14 = New RadioButton()
        Me.RadioButton15 = New RadioButton()
        Me.RadioButton16 = New RadioButton()
        Me.RadioButton17 = New RadioButton()
        Me.RadioButton18 = New RadioButton()
        Me.RadioButton19 = New RadioButton()
        Me.Label61 = New Label()
        Me.Label62 = New Label()
        Me.Readregistertextbox = New MaskedTextBox()
        Me.Readdatatextbox = New TextBox()
        Me.Readregisterbutton = New Button()
        Me.Writeregistertextbox = New MaskedTextBox()
        Me.Writedatatextbox = New MaskedTextBox()
        Me.Writeregisterbutton = New Button()
        Me.Label63 = New Label()
        Me.DegreeDecimalTextBox = New MaskedTextBox()
        Me.DegreeCentigradeTextBox = New TextBox()
        Me.Label64 = New Label()
        Me.SuperTabItem8 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Timer1 = New Timer(Me.components)
        Me.Timer2 = New Timer(Me.components)
        Me.Timer3 = New Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.superTabControl2.SuspendLayout()
        Me.superTabControlPanel15.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.superTabControlPanel16.SuspendLayout()
        Me.ChargeGroupBox.SuspendLayout()
        Me.TerminationGroupBox.SuspendLayout()
        Me.AbsorptionGroupBox.SuspendLayout()
        Me.EqualizationGroupBox.SuspendLayout()
        Me.superTabControlPanel17.SuspendLayout()
        Me.superTabControlPanel4.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.ConfigurationGroupBox.SuspendLayout()
        Me.superTabControlPanel19.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.superTabControlPanel18.SuspendLayout()
        Me.superTabControlPanel20.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.SuspendLayout()
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel15)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel16)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel17)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel4)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel19)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel18)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel20)
        Me.superTabControl2.Controls.Add(Me.SuperTabControlPanel1)
        Me.superTabControl2.Dock = DockStyle.Fill
        Me.superTabControl2.Location = New Point(0, 0)
        Me.superTabControl2.Name = "superTabControl2"
        Me.superTabControl2.Size = New Size(1010, 700)
        Me.superTabControl2.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.superTabItem1, Me.superTabItem2, Me.superTabItem3, Me.superTabItem4, Me.superTabItem5, Me.superTabItem6, Me.superTabItem7, Me.SuperTabItem8})
        Me.superTabControl2.SelectedTabIndex = 0
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox1)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox2)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox5)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox6)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox7)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox8)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox9)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox10)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox14)
        Me.superTabControlPanel15.Controls.Add(Me.PanelEx1)
        Me.superTabControlPanel15.Controls.Add(Me.PanelEx2)
        Me.superTabControlPanel15.Controls.Add(Me.ChargerStatePanelEx)
        Me.superTabControlPanel15.Controls.Add(Me.ChargerStatusPanelEx)
        Me.superTabControlPanel15.Controls.Add(Me.GroupBox12)
        Me.superTabControlPanel15.Controls.Add(Me.SMBAlertListComboBox)
        Me.superTabControlPanel15.Controls.Add(Me.SMBAlertClearButton)
        Me.superTabControlPanel15.Controls.Add(Me.BSRReadcomboBox)
        Me.superTabControlPanel15.Controls.Add(Me.BSRSnapshotButton)
        Me.superTabControlPanel15.Controls.Add(Me.cmdQSView)
        Me.superTabControlPanel15.Dock = DockStyle.Fill
        Me.superTabControlPanel15.Location = New Point(0, 24)
        Me.superTabControlPanel15.Name = "superTabControlPanel15"
        Me.superTabControlPanel15.Size = New Size(1010, 676)
        Me.superTabControlPanel15.TabItem = Me.superTabItem1
        Me.GroupBox1.Controls.Add(Me.DashboardVBATGauge)
        Me.GroupBox1.Controls.Add(Me.DashboardDigVBATGauge)
        Me.GroupBox1.Location = New Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New Size(195, 250)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "VBAT (V)"
        GaugeCircularScale1.MajorTickMarks.Interval = 2.0R
        GaugeCircularScale1.MaxValue = 20.0R
        GaugeCircularScale1.MinorTickMarks.Interval = 0.5R
        GaugeCircularScale1.MinValue = 0.0R
        GaugeCircularScale1.Name = "Scale1"
        GaugePointer1.Color = Color.Green
        GaugePointer1.Name = "GreenPointer"
        GaugePointer2.Color = Color.Red
        GaugePointer2.Name = "RedPointer"
        GaugePointer3.Color = Color.Yellow
        GaugePointer3.Name = "YellowPointer"
        GaugePointer3.Visible = False
        GaugePointer4.Color = Color.Blue
        GaugePointer4.Name = "BluePointer"
        GaugePointer4.Visible = False
        GaugeCircularScale1.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer1, GaugePointer2, GaugePointer3, GaugePointer4})
        Me.DashboardVBATGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale1})
        Me.DashboardVBATGauge.Location = New Point(6, 19)
        Me.DashboardVBATGauge.Name = "DashboardVBATGauge"
        Me.DashboardVBATGauge.Size = New Size(183, 180)
        NumericIndicator1.MaxValue = 99.999R
        NumericIndicator1.MinValue = 0.0R
        NumericIndicator1.Name = "NumericIndicator1"
        NumericIndicator1.NumberOfDecimals = 3
        NumericIndicator1.NumberOfDigits = 5
        Me.DashboardDigVBATGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator1})
        Me.DashboardDigVBATGauge.Location = New Point(6, 203)
        Me.DashboardDigVBATGauge.Name = "DashboardDigVBATGauge"
        Me.DashboardDigVBATGauge.Size = New Size(183, 40)
        Me.GroupBox2.Controls.Add(Me.DashboardIBATGauge)
        Me.GroupBox2.Location = New Point(207, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New Size(195, 250)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "IBAT (A)"
        GaugeCircularScale2.MajorTickMarks.Interval = 1.0R
        GaugeCircularScale2.MaxValue = 5.0R
        GaugeCircularScale2.MinorTickMarks.Interval = 0.25R
        GaugeCircularScale2.MinValue = 0.0R
        GaugeCircularScale2.Name = "Scale1"
        GaugePointer5.Color = Color.Green
        GaugePointer5.Name = "Pointer1"
        GaugePointer6.Color = Color.Red
        GaugePointer6.Name = "Pointer2"
        GaugeCircularScale2.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer5, GaugePointer6})
        NumericIndicator2.MaxValue = 99.999R
        NumericIndicator2.MinValue = 0.0R
        NumericIndicator2.Name = "NumericIndicator1"
        NumericIndicator2.NumberOfDecimals = 3
        NumericIndicator2.NumberOfDigits = 5
        Me.DashboardIBATGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale2})
        Me.DashboardIBATGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator2})
        Me.DashboardIBATGauge.Location = New Point(6, 19)
        Me.DashboardIBATGauge.Name = "DashboardIBATGauge"
        Me.DashboardIBATGauge.Size = New Size(183, 224)
        Me.GroupBox5.Controls.Add(Me.DashboardVINGauge)
        Me.GroupBox5.Controls.Add(Me.DashboardDigVINGauge)
        Me.GroupBox5.Location = New Point(408, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New Size(195, 250)
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "VIN (V)"
        GaugeCircularScale3.MajorTickMarks.Interval = 5.0R
        GaugeCircularScale3.MaxValue = 40.0R
        GaugeCircularScale3.MinorTickMarks.Interval = 1.0R
        GaugeCircularScale3.MinValue = 0.0R
        GaugeCircularScale3.Name = "Scale1"
        GaugePointer7.Color = Color.Green
        GaugePointer7.Name = "Pointer1"
        GaugePointer8.Color = Color.Red
        GaugePointer8.Name = "Pointer2"
        GaugePointer9.Color = Color.Blue
        GaugePointer9.Name = "Pointer3"
        GaugeCircularScale3.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer7, GaugePointer8, GaugePointer9})
        Me.DashboardVINGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale3})
        Me.DashboardVINGauge.Location = New Point(6, 19)
        Me.DashboardVINGauge.Name = "DashboardVINGauge"
        Me.DashboardVINGauge.Size = New Size(183, 180)
        NumericIndicator3.MaxValue = 99.999R
        NumericIndicator3.MinValue = 0.0R
        NumericIndicator3.Name = "NumericIndicator1"
        NumericIndicator3.NumberOfDecimals = 2
        NumericIndicator3.NumberOfDigits = 5
        Me.DashboardDigVINGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator3})
        Me.DashboardDigVINGauge.Location = New Point(6, 203)
        Me.DashboardDigVINGauge.Name = "DashboardDigVINGauge"
        Me.DashboardDigVINGauge.Size = New Size(183, 40)
        Me.GroupBox6.Controls.Add(Me.DashboardIINGauge)
        Me.GroupBox6.Location = New Point(609, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New Size(195, 250)
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "IIN (A)"
        GaugeCircularScale4.MajorTickMarks.Interval = 1.0R
        GaugeCircularScale4.MaxValue = 5.0R
        GaugeCircularScale4.MinorTickMarks.Interval = 0.25R
        GaugeCircularScale4.MinValue = 0.0R
        GaugeCircularScale4.Name = "Scale1"
        GaugePointer10.Color = Color.Green
        GaugePointer10.Name = "Pointer1"
        GaugePointer11.Color = Color.Red
        GaugePointer11.Name = "Pointer2"
        GaugeCircularScale4.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer10, GaugePointer11})
        NumericIndicator4.MaxValue = 99.999R
        NumericIndicator4.MinValue = 0.0R
        NumericIndicator4.Name = "NumericIndicator1"
        NumericIndicator4.NumberOfDecimals = 3
        NumericIndicator4.NumberOfDigits = 5
        Me.DashboardIINGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale4})
        Me.DashboardIINGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator4})
        Me.DashboardIINGauge.Location = New Point(6, 19)
        Me.DashboardIINGauge.Name = "DashboardIINGauge"
        Me.DashboardIINGauge.Size = New Size(183, 224)
        Me.GroupBox7.Controls.Add(Me.DashboardVSYSGauge)
        Me.GroupBox7.Controls.Add(Me.DashboardDigVSYSGauge)
        Me.GroupBox7.Location = New Point(810, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New Size(190, 250)
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "VSYS (V)"
        GaugeCircularScale5.MajorTickMarks.Interval = 5.0R
        GaugeCircularScale5.MaxValue = 40.0R
        GaugeCircularScale5.MinorTickMarks.Interval = 1.0R
        GaugeCircularScale5.MinValue = 0.0R
        GaugeCircularScale5.Name = "Scale1"
        GaugePointer12.Color = Color.Green
        GaugePointer12.Name = "Pointer1"
        GaugeCircularScale5.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer12})
        Me.DashboardVSYSGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale5})
        Me.DashboardVSYSGauge.Location = New Point(6, 19)
        Me.DashboardVSYSGauge.Name = "DashboardVSYSGauge"
        Me.DashboardVSYSGauge.Size = New Size(178, 180)
        NumericIndicator5.MaxValue = 99.999R
        NumericIndicator5.MinValue = 0.0R
        NumericIndicator5.Name = "NumericIndicator1"
        NumericIndicator5.NumberOfDecimals = 2
        NumericIndicator5.NumberOfDigits = 5
        Me.DashboardDigVSYSGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator5})
        Me.DashboardDigVSYSGauge.Location = New Point(6, 203)
        Me.DashboardDigVSYSGauge.Name = "DashboardDigVSYSGauge"
        Me.DashboardDigVSYSGauge.Size = New Size(178, 40)
        Me.GroupBox8.Controls.Add(Me.DashboardISYSGauge)
        Me.GroupBox8.Location = New Point(6, 262)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New Size(195, 80)
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ISYS (A)"
        NumericIndicator6.MaxValue = 99.999R
        NumericIndicator6.MinValue = 0.0R
        NumericIndicator6.Name = "NumericIndicator1"
        NumericIndicator6.NumberOfDecimals = 3
        NumericIndicator6.NumberOfDigits = 5
        Me.DashboardISYSGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator6})
        Me.DashboardISYSGauge.Location = New Point(6, 19)
        Me.DashboardISYSGauge.Name = "DashboardISYSGauge"
        Me.DashboardISYSGauge.Size = New Size(183, 54)
        Me.GroupBox9.Controls.Add(Me.DashboardNTCGauge)
        Me.GroupBox9.Controls.Add(Me.CurrentAmbientTemptextbox)
        Me.GroupBox9.Location = New Point(207, 262)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New Size(260, 80)
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ambient temperature (°C)"
        GaugeLinearScale1.MajorTickMarks.Interval = 20.0R
        GaugeLinearScale1.MaxValue = 100.0R
        GaugeLinearScale1.MinorTickMarks.Interval = 5.0R
        GaugeLinearScale1.MinValue = -20.0R
        GaugeLinearScale1.Name = "Scale1"
        GaugePointer13.Color = Color.Green
        GaugePointer13.Name = "Pointer1"
        GaugeLinearScale1.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer13})
        Me.DashboardNTCGauge.LinearScales.AddRange(New DevComponents.Instrumentation.GaugeLinearScale() {GaugeLinearScale1})
        Me.DashboardNTCGauge.Location = New Point(6, 19)
        Me.DashboardNTCGauge.Name = "DashboardNTCGauge"
        Me.DashboardNTCGauge.Size = New Size(180, 54)
        Me.CurrentAmbientTemptextbox.Location = New Point(194, 36)
        Me.CurrentAmbientTemptextbox.Name = "CurrentAmbientTemptextbox"
        Me.CurrentAmbientTemptextbox.Size = New Size(55, 20)
        Me.GroupBox10.Controls.Add(Me.DashboarddieGauge)
        Me.GroupBox10.Controls.Add(Me.DieTempLabel)
        Me.GroupBox10.Location = New Point(473, 262)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New Size(230, 80)
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Die temperature"
        GaugeLinearScale2.MajorTickMarks.Interval = 20.0R
        GaugeLinearScale2.MaxValue = 150.0R
        GaugeLinearScale2.MinorTickMarks.Interval = 5.0R
        GaugeLinearScale2.MinValue = -40.0R
        GaugeLinearScale2.Name = "Scale1"
        GaugePointer14.Color = Color.Green
        GaugePointer14.Name = "Pointer1"
        GaugeLinearScale2.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer14})
        Me.DashboarddieGauge.LinearScales.AddRange(New DevComponents.Instrumentation.GaugeLinearScale() {GaugeLinearScale2})
        Me.DashboarddieGauge.Location = New Point(6, 19)
        Me.DashboarddieGauge.Name = "DashboarddieGauge"
        Me.DashboarddieGauge.Size = New Size(160, 54)
        Me.DieTempLabel.AutoSize = True
        Me.DieTempLabel.Location = New Point(172, 39)
        Me.DieTempLabel.Name = "DieTempLabel"
        Me.DieTempLabel.Size = New Size(30, 13)
        Me.DieTempLabel.Text = "0 °C"
        Me.GroupBox14.Controls.Add(Me.DashboardGasGauge)
        Me.GroupBox14.Controls.Add(Me.QOnOffswitch)
        Me.GroupBox14.Location = New Point(709, 262)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New Size(291, 80)
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Coulomb counter (%)"
        GaugeLinearScale3.MajorTickMarks.Interval = 20.0R
        GaugeLinearScale3.MaxValue = 100.0R
        GaugeLinearScale3.MinorTickMarks.Interval = 5.0R
        GaugeLinearScale3.MinValue = 0.0R
        GaugeLinearScale3.Name = "Scale1"
        GaugePointer15.Color = Color.Green
        GaugePointer15.Name = "Pointer1"
        GaugeLinearScale3.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer15})
        Me.DashboardGasGauge.LinearScales.AddRange(New DevComponents.Instrumentation.GaugeLinearScale() {GaugeLinearScale3})
        Me.DashboardGasGauge.Location = New Point(6, 19)
        Me.DashboardGasGauge.Name = "DashboardGasGauge"
        Me.DashboardGasGauge.Size = New Size(190, 54)
        Me.QOnOffswitch.Location = New Point(204, 33)
        Me.QOnOffswitch.Name = "QOnOffswitch"
        Me.QOnOffswitch.Size = New Size(75, 24)
        Me.PanelEx1.BorderStyle = BorderStyle.FixedSingle
        Me.PanelEx1.Location = New Point(6, 350)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New Size(242, 30)
        Me.PanelEx2.BorderStyle = BorderStyle.FixedSingle
        Me.PanelEx2.Location = New Point(254, 350)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New Size(242, 30)
        Me.ChargerStatePanelEx.BorderStyle = BorderStyle.FixedSingle
        Me.ChargerStatePanelEx.Location = New Point(502, 350)
        Me.ChargerStatePanelEx.Name = "ChargerStatePanelEx"
        Me.ChargerStatePanelEx.Size = New Size(242, 30)
        Me.ChargerStatusPanelEx.BorderStyle = BorderStyle.FixedSingle
        Me.ChargerStatusPanelEx.Location = New Point(750, 350)
        Me.ChargerStatusPanelEx.Name = "ChargerStatusPanelEx"
        Me.ChargerStatusPanelEx.Size = New Size(250, 30)
        Me.GroupBox12.Controls.Add(Me.ChargerEnabledCheckBox)
        Me.GroupBox12.Controls.Add(Me.MPPTEnCheckBox)
        Me.GroupBox12.Controls.Add(Me.EqRequestedCheckBox)
        Me.GroupBox12.Controls.Add(Me.DRVccCheckBox)
        Me.GroupBox12.Controls.Add(Me.CellCountErrorCheckBox)
        Me.GroupBox12.Controls.Add(Me.OKtoChargeCheckBox)
        Me.GroupBox12.Controls.Add(Me.NoRtCheckBox)
        Me.GroupBox12.Controls.Add(Me.TSDCheckBox)
        Me.GroupBox12.Controls.Add(Me.VinOVLOCheckBox)
        Me.GroupBox12.Controls.Add(Me.gtVbatCheckBox)
        Me.GroupBox12.Controls.Add(Me.gt4p3VCheckBox)
        Me.GroupBox12.Controls.Add(Me.gt2p8VCheckBox)
        Me.GroupBox12.Location = New Point(6, 388)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New Size(510, 115)
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "System status"
        Me.ChargerEnabledCheckBox.AutoCheck = False
        Me.ChargerEnabledCheckBox.AutoSize = True
        Me.ChargerEnabledCheckBox.Location = New Point(10, 20)
        Me.ChargerEnabledCheckBox.Name = "ChargerEnabledCheckBox"
        Me.ChargerEnabledCheckBox.Size = New Size(121, 17)
        Me.ChargerEnabledCheckBox.Text = "Charger enabled"
        Me.ChargerEnabledCheckBox.UseVisualStyleBackColor = True
        Me.MPPTEnCheckBox.AutoCheck = False
        Me.MPPTEnCheckBox.AutoSize = True
        Me.MPPTEnCheckBox.Location = New Point(10, 42)
        Me.MPPTEnCheckBox.Name = "MPPTEnCheckBox"
        Me.MPPTEnCheckBox.Size = New Size(102, 17)
        Me.MPPTEnCheckBox.Text = "MPPT enabled"
        Me.MPPTEnCheckBox.UseVisualStyleBackColor = True
        Me.EqRequestedCheckBox.AutoCheck = False
        Me.EqRequestedCheckBox.AutoSize = True
        Me.EqRequestedCheckBox.Location = New Point(10, 64)
        Me.EqRequestedCheckBox.Name = "EqRequestedCheckBox"
        Me.EqRequestedCheckBox.Size = New Size(141, 17)
        Me.EqRequestedCheckBox.Text = "Equalize requested"
        Me.EqRequestedCheckBox.UseVisualStyleBackColor = True
        Me.DRVccCheckBox.AutoCheck = False
        Me.DRVccCheckBox.AutoSize = True
        Me.DRVccCheckBox.Location = New Point(10, 86)
        Me.DRVccCheckBox.Name = "DRVccCheckBox"
        Me.DRVccCheckBox.Size = New Size(89, 17)
        Me.DRVccCheckBox.Text = "DRVCC good"
        Me.DRVccCheckBox.UseVisualStyleBackColor = True
        Me.CellCountErrorCheckBox.AutoCheck = False
        Me.CellCountErrorCheckBox.AutoSize = True
        Me.CellCountErrorCheckBox.Location = New Point(175, 20)
        Me.CellCountErrorCheckBox.Name = "CellCountErrorCheckBox"
        Me.CellCountErrorCheckBox.Size = New Size(128, 17)
        Me.CellCountErrorCheckBox.Text = "Cell count error"
        Me.CellCountErrorCheckBox.UseVisualStyleBackColor = True
        Me.OKtoChargeCheckBox.AutoCheck = False
        Me.OKtoChargeCheckBox.AutoSize = True
        Me.OKtoChargeCheckBox.Location = New Point(175, 42)
        Me.OKtoChargeCheckBox.Name = "OKtoChargeCheckBox"
        Me.OKtoChargeCheckBox.Size = New Size(102, 17)
        Me.OKtoChargeCheckBox.Text = "OK to charge"
        Me.OKtoChargeCheckBox.UseVisualStyleBackColor = True
        Me.NoRtCheckBox.AutoCheck = False
        Me.NoRtCheckBox.AutoSize = True
        Me.NoRtCheckBox.Location = New Point(175, 64)
        Me.NoRtCheckBox.Name = "NoRtCheckBox"
        Me.NoRtCheckBox.Size = New Size(56, 17)
        Me.NoRtCheckBox.Text = "No RT"
        Me.NoRtCheckBox.UseVisualStyleBackColor = True
        Me.TSDCheckBox.AutoCheck = False
        Me.TSDCheckBox.AutoSize = True
        Me.TSDCheckBox.Location = New Point(175, 86)
        Me.TSDCheckBox.Name = "TSDCheckBox"
        Me.TSDCheckBox.Size = New Size(128, 17)
        Me.TSDCheckBox.Text = "Thermal shutdown"
        Me.TSDCheckBox.UseVisualStyleBackColor = True
        Me.VinOVLOCheckBox.AutoCheck = False
        Me.VinOVLOCheckBox.AutoSize = True
        Me.VinOVLOCheckBox.Location = New Point(340, 20)
        Me.VinOVLOCheckBox.Name = "VinOVLOCheckBox"
        Me.VinOVLOCheckBox.Size = New Size(76, 17)
        Me.VinOVLOCheckBox.Text = "VIN OVLO"
        Me.VinOVLOCheckBox.UseVisualStyleBackColor = True
        Me.gtVbatCheckBox.AutoCheck = False
        Me.gtVbatCheckBox.AutoSize = True
        Me.gtVbatCheckBox.Location = New Point(340, 42)
        Me.gtVbatCheckBox.Name = "gtVbatCheckBox"
        Me.gtVbatCheckBox.Size = New Size(89, 17)
        Me.gtVbatCheckBox.Text = "VIN > VBAT"
        Me.gtVbatCheckBox.UseVisualStyleBackColor = True
        Me.gt4p3VCheckBox.AutoCheck = False
        Me.gt4p3VCheckBox.AutoSize = True
        Me.gt4p3VCheckBox.Location = New Point(340, 64)
        Me.gt4p3VCheckBox.Name = "gt4p3VCheckBox"
        Me.gt4p3VCheckBox.Size = New Size(115, 17)
        Me.gt4p3VCheckBox.Text = "INTVCC > 4.3 V"
        Me.gt4p3VCheckBox.UseVisualStyleBackColor = True
        Me.gt2p8VCheckBox.AutoCheck = False
        Me.gt2p8VCheckBox.AutoSize = True
        Me.gt2p8VCheckBox.Location = New Point(340, 86)
        Me.gt2p8VCheckBox.Name = "gt2p8VCheckBox"
        Me.gt2p8VCheckBox.Size = New Size(115, 17)
        Me.gt2p8VCheckBox.Text = "INTVCC > 2.8 V"
        Me.gt2p8VCheckBox.UseVisualStyleBackColor = True
        Me.SMBAlertListComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.SMBAlertListComboBox.FormattingEnabled = True
        Me.SMBAlertListComboBox.Location = New Point(530, 396)
        Me.SMBAlertListComboBox.Name = "SMBAlertListComboBox"
        Me.SMBAlertListComboBox.Size = New Size(330, 21)
        Me.SMBAlertClearButton.Location = New Point(870, 395)
        Me.SMBAlertClearButton.Name = "SMBAlertClearButton"
        Me.SMBAlertClearButton.Size = New Size(110, 23)
        Me.SMBAlertClearButton.Text = "Clear alerts"
        Me.SMBAlertClearButton.UseVisualStyleBackColor = True
        Me.BSRReadcomboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.BSRReadcomboBox.FormattingEnabled = True
        Me.BSRReadcomboBox.Location = New Point(530, 431)
        Me.BSRReadcomboBox.Name = "BSRReadcomboBox"
        Me.BSRReadcomboBox.Size = New Size(330, 21)
        Me.BSRSnapshotButton.Location = New Point(870, 430)
        Me.BSRSnapshotButton.Name = "BSRSnapshotButton"
        Me.BSRSnapshotButton.Size = New Size(110, 23)
        Me.BSRSnapshotButton.Text = "BSR snapshot"
        Me.BSRSnapshotButton.UseVisualStyleBackColor = True
        Me.cmdQSView.Location = New Point(530, 470)
        Me.cmdQSView.Name = "cmdQSView"
        Me.cmdQSView.Size = New Size(130, 23)
        Me.cmdQSView.Text = "Quick start guide"
        Me.cmdQSView.UseVisualStyleBackColor = True
        Me.superTabControlPanel16.Controls.Add(Me.ChargeGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.TerminationGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.AbsorptionGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.EqualizationGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.LiFePO4RechargeKnobControl)
        Me.superTabControlPanel16.Controls.Add(Me.Label9)
        Me.superTabControlPanel16.Controls.Add(Me.LiFePO4RechargeTextBox)
        Me.superTabControlPanel16.Controls.Add(Me.LiFePO4RechargeHexTextBox)
        Me.superTabControlPanel16.Dock = DockStyle.Fill
        Me.superTabControlPanel16.Location = New Point(0, 24)
        Me.superTabControlPanel16.Name = "superTabControlPanel16"
        Me.superTabControlPanel16.Size = New Size(1010, 676)
        Me.superTabControlPanel16.TabItem = Me.superTabItem2
        Me.ChargeGroupBox.Controls.Add(Me.TargetVfloatKnobControl)
        Me.ChargeGroupBox.Controls.Add(Me.Label1)
        Me.ChargeGroupBox.Controls.Add(Me.TargetVfloatDecimalTextBox)
        Me.ChargeGroupBox.Controls.Add(Me.TargetVfloatHexTextBox)
        Me.ChargeGroupBox.Controls.Add(Me.TargetIChargeKnobControl)
        Me.ChargeGroupBox.Controls.Add(Me.Label2)
        Me.ChargeGroupBox.Controls.Add(Me.TargetIChargeDecimalTextBox)
        Me.ChargeGroupBox.Controls.Add(Me.TargetIChargeHexTextBox)
        Me.ChargeGroupBox.Controls.Add(Me.ENJeitaCheckBox)
        Me.ChargeGroupBox.Controls.Add(Me.ENPbAcidTempcompCheckBox)
        Me.ChargeGroupBox.Controls.Add(Me.SuspendChargerCheckBox)
        Me.ChargeGroupBox.Location = New Point(6, 6)
        Me.ChargeGroupBox.Name = "ChargeGroupBox"
        Me.ChargeGroupBox.Size = New Size(270, 216)
        Me.ChargeGroupBox.TabStop = False
        Me.ChargeGroupBox.Text = "Charge control"
        Me.TargetVfloatKnobControl.Location = New Point(33, 19)
        Me.TargetVfloatKnobControl.Name = "TargetVfloatKnobControl"
        Me.TargetVfloatKnobControl.Size = New Size(70, 70)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(8, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New Size(108, 13)
        Me.Label1.Text = "Vfloat, pack (V)"
        Me.TargetVfloatDecimalTextBox.Location = New Point(8, 111)
        Me.TargetVfloatDecimalTextBox.Name = "TargetVfloatDecimalTextBox"
        Me.TargetVfloatDecimalTextBox.Size = New Size(60, 20)
        Me.TargetVfloatHexTextBox.Location = New Point(72, 111)
        Me.TargetVfloatHexTextBox.Name = "TargetVfloatHexTextBox"
        Me.TargetVfloatHexTextBox.ReadOnly = True
        Me.TargetVfloatHexTextBox.Size = New Size(50, 20)
        Me.TargetVfloatHexTextBox.TabStop = False
        Me.TargetIChargeKnobControl.Location = New Point(163, 19)
        Me.TargetIChargeKnobControl.Name = "TargetIChargeKnobControl"
        Me.TargetIChargeKnobControl.Size = New Size(70, 70)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(138, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New Size(121, 13)
        Me.Label2.Text = "Charge current (A)"
        Me.TargetIChargeDecimalTextBox.Location = New Point(138, 111)
        Me.TargetIChargeDecimalTextBox.Name = "TargetIChargeDecimalTextBox"
        Me.TargetIChargeDecimalTextBox.Size = New Size(60, 20)
        Me.TargetIChargeHexTextBox.Location = New Point(202, 111)
        Me.TargetIChargeHexTextBox.Name = "TargetIChargeHexTextBox"
        Me.TargetIChargeHexTextBox.ReadOnly = True
        Me.TargetIChargeHexTextBox.Size = New Size(50, 20)
        Me.TargetIChargeHexTextBox.TabStop = False
        Me.ENJeitaCheckBox.AutoSize = True
        Me.ENJeitaCheckBox.Location = New Point(8, 140)
        Me.ENJeitaCheckBox.Name = "ENJeitaCheckBox"
        Me.ENJeitaCheckBox.Size = New Size(102, 17)
        Me.ENJeitaCheckBox.Text = "Enable JEITA"
        Me.ENJeitaCheckBox.UseVisualStyleBackColor = True
        Me.ENPbAcidTempcompCheckBox.AutoSize = True
        Me.ENPbAcidTempcompCheckBox.Location = New Point(8, 163)
        Me.ENPbAcidTempcompCheckBox.Name = "ENPbAcidTempcompCheckBox"
        Me.ENPbAcidTempcompCheckBox.Size = New Size(245, 17)
        Me.ENPbAcidTempcompCheckBox.Text = "Lead-acid temperature compensation"
        Me.ENPbAcidTempcompCheckBox.UseVisualStyleBackColor = True
        Me.SuspendChargerCheckBox.AutoSize = True
        Me.SuspendChargerCheckBox.Location = New Point(8, 186)
        Me.SuspendChargerCheckBox.Name = "SuspendChargerCheckBox"
        Me.SuspendChargerCheckBox.Size = New Size(121, 17)
        Me.SuspendChargerCheckBox.Text = "Suspend charger"
        Me.SuspendChargerCheckBox.UseVisualStyleBackColor = True
        Me.TerminationGroupBox.Controls.Add(Me.CoverxKnobControl)
        Me.TerminationGroupBox.Controls.Add(Me.EnCoverxterminationCheckBox)
        Me.TerminationGroupBox.Controls.Add(Me.CoverxPercentTextBox)
        Me.TerminationGroupBox.Controls.Add(Me.CoverxHexTextBox)
        Me.TerminationGroupBox.Controls.Add(Me.MaxFloatTimeKnobControl)
        Me.TerminationGroupBox.Controls.Add(Me.Label3)
        Me.TerminationGroupBox.Controls.Add(Me.MaxFloatTimeTextBox)
        Me.TerminationGroupBox.Controls.Add(Me.MaxFloatTimeHexTextBox)
        Me.TerminationGroupBox.Controls.Add(Me.MaxChargeTimeKnobControl)
        Me.TerminationGroupBox.Controls.Add(Me.Label4)
        Me.TerminationGroupBox.Controls.Add(Me.MaxChargeTimeTextBox)
        Me.TerminationGroupBox.Controls.Add(Me.MaxChargeTimeHexTextBox)
        Me.TerminationGroupBox.Location = New Point(282, 6)
        Me.TerminationGroupBox.Name = "TerminationGroupBox"
        Me.TerminationGroupBox.Size = New Size(387, 140)
        Me.TerminationGroupBox.TabStop = False
        Me.TerminationGroupBox.Text = "Charge termination"
        Me.CoverxKnobControl.Location = New Point(31, 19)
        Me.CoverxKnobControl.Name = "CoverxKnobControl"
        Me.CoverxKnobControl.Size = New Size(70, 70)
        Me.EnCoverxterminationCheckBox.AutoSize = True
        Me.EnCoverxterminationCheckBox.Location = New Point(6, 91)
        Me.EnCoverxterminationCheckBox.Name = "EnCoverxterminationCheckBox"
        Me.EnCoverxterminationCheckBox.Size = New Size(89, 17)
        Me.EnCoverxterminationCheckBox.Text = "Enable C/x"
        Me.EnCoverxterminationCheckBox.UseVisualStyleBackColor = True
        Me.CoverxPercentTextBox.Location = New Point(6, 111)
        Me.CoverxPercentTextBox.Name = "CoverxPercentTextBox"
        Me.CoverxPercentTextBox.Size = New Size(60, 20)
        Me.CoverxHexTextBox.Location = New Point(70, 111)
        Me.CoverxHexTextBox.Name = "CoverxHexTextBox"
        Me.CoverxHexTextBox.ReadOnly = True
        Me.CoverxHexTextBox.Size = New Size(50, 20)
        Me.CoverxHexTextBox.TabStop = False
        Me.MaxFloatTimeKnobControl.Location = New Point(155, 19)
        Me.MaxFloatTimeKnobControl.Name = "MaxFloatTimeKnobControl"
        Me.MaxFloatTimeKnobControl.Size = New Size(70, 70)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(130, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New Size(101, 13)
        Me.Label3.Text = "Max CV time (h)"
        Me.MaxFloatTimeTextBox.Location = New Point(130, 111)
        Me.MaxFloatTimeTextBox.Name = "MaxFloatTimeTextBox"
        Me.MaxFloatTimeTextBox.Size = New Size(60, 20)
        Me.MaxFloatTimeHexTextBox.Location = New Point(194, 111)
        Me.MaxFloatTimeHexTextBox.Name = "MaxFloatTimeHexTextBox"
        Me.MaxFloatTimeHexTextBox.ReadOnly = True
        Me.MaxFloatTimeHexTextBox.Size = New Size(50, 20)
        Me.MaxFloatTimeHexTextBox.TabStop = False
        Me.MaxChargeTimeKnobControl.Location = New Point(279, 19)
        Me.MaxChargeTimeKnobControl.Name = "MaxChargeTimeKnobControl"
        Me.MaxChargeTimeKnobControl.Size = New Size(70, 70)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(254, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New Size(127, 13)
        Me.Label4.Text = "Max charge time (h)"
        Me.MaxChargeTimeTextBox.Location = New Point(254, 111)
        Me.MaxChargeTimeTextBox.Name = "MaxChargeTimeTextBox"
        Me.MaxChargeTimeTextBox.Size = New Size(60, 20)
        Me.MaxChargeTimeHexTextBox.Location = New Point(318, 111)
        Me.MaxChargeTimeHexTextBox.Name = "MaxChargeTimeHexTextBox"
        Me.MaxChargeTimeHexTextBox.ReadOnly = True
        Me.MaxChargeTimeHexTextBox.Size = New Size(50, 20)
        Me.MaxChargeTimeHexTextBox.TabStop = False
        Me.AbsorptionGroupBox.Controls.Add(Me.VabsorbDeltaKnobControl)
        Me.AbsorptionGroupBox.Controls.Add(Me.Label5)
        Me.AbsorptionGroupBox.Controls.Add(Me.VabsorbDeltaTextBox)
        Me.AbsorptionGroupBox.Controls.Add(Me.VabsorbDeltaHexTextBox)
        Me.AbsorptionGroupBox.Controls.Add(Me.MaxAbsorbTimeKnobControl)
        Me.AbsorptionGroupBox.Controls.Add(Me.Label6)
        Me.AbsorptionGroupBox.Controls.Add(Me.MaxAbsorbTimeTextBox)
        Me.AbsorptionGroupBox.Controls.Add(Me.MaxAbsorbTimeHexTextBox)
        Me.AbsorptionGroupBox.Location = New Point(675, 6)
        Me.AbsorptionGroupBox.Name = "AbsorptionGroupBox"
        Me.AbsorptionGroupBox.Size = New Size(280, 140)
        Me.AbsorptionGroupBox.TabStop = False
        Me.AbsorptionGroupBox.Text = "Charge absorption"
        Me.VabsorbDeltaKnobControl.Location = New Point(31, 19)
        Me.VabsorbDeltaKnobControl.Name = "VabsorbDeltaKnobControl"
        Me.VabsorbDeltaKnobControl.Size = New Size(70, 70)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(6, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New Size(114, 13)
        Me.Label5.Text = "Vabsorb delta (V)"
        Me.VabsorbDeltaTextBox.Location = New Point(6, 111)
        Me.VabsorbDeltaTextBox.Name = "VabsorbDeltaTextBox"
        Me.VabsorbDeltaTextBox.Size = New Size(60, 20)
        Me.VabsorbDeltaHexTextBox.Location = New Point(70, 111)
        Me.VabsorbDeltaHexTextBox.Name = "VabsorbDeltaHexTextBox"
        Me.VabsorbDeltaHexTextBox.ReadOnly = True
        Me.VabsorbDeltaHexTextBox.Size = New Size(50, 20)
        Me.VabsorbDeltaHexTextBox.TabStop = False
        Me.MaxAbsorbTimeKnobControl.Location = New Point(171, 19)
        Me.MaxAbsorbTimeKnobControl.Name = "MaxAbsorbTimeKnobControl"
        Me.MaxAbsorbTimeKnobControl.Size = New Size(70, 70)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(146, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New Size(127, 13)
        Me.Label6.Text = "Max absorb time (h)"
        Me.MaxAbsorbTimeTextBox.Location = New Point(146, 111)
        Me.MaxAbsorbTimeTextBox.Name = "MaxAbsorbTimeTextBox"
        Me.MaxAbsorbTimeTextBox.Size = New Size(60, 20)
        Me.MaxAbsorbTimeHexTextBox.Location = New Point(210, 111)
        Me.MaxAbsorbTimeHexTextBox.Name = "MaxAbsorbTimeHexTextBox"
        Me.MaxAbsorbTimeHexTextBox.ReadOnly = True
        Me.MaxAbsorbTimeHexTextBox.Size = New Size(50, 20)
        Me.MaxAbsorbTimeHexTextBox.TabStop = False
        Me.EqualizationGroupBox.Controls.Add(Me.VequalizeDeltaKnobControl)
        Me.EqualizationGroupBox.Controls.Add(Me.Label7)
        Me.EqualizationGroupBox.Controls.Add(Me.VequalizeDeltaDecimalTextBox)
        Me.EqualizationGroupBox.Controls.Add(Me.VequalizeDeltaHexTextBox)
        Me.EqualizationGroupBox.Controls.Add(Me.EqualizeTimeKnobControl)
        Me.EqualizationGroupBox.Controls.Add(Me.Label8)
        Me.EqualizationGroupBox.Controls.Add(Me.EqualizeTimeDecimalTextBox)
        Me.EqualizationGroupBox.Controls.Add(Me.EqualizeTimeHexTextBox)
        Me.EqualizationGroupBox.Controls.Add(Me.ENEqualizeCellsCheckBox)
        Me.EqualizationGroupBox.Controls.Add(Me.EqualizeCellsCheckBox)
        Me.EqualizationGroupBox.Location = New Point(282, 152)
        Me.EqualizationGroupBox.Name = "EqualizationGroupBox"
        Me.EqualizationGroupBox.Size = New Size(272, 168)
        Me.EqualizationGroupBox.TabStop = False
        Me.EqualizationGroupBox.Text = "Equalization"
        Me.VequalizeDeltaKnobControl.Location = New Point(31, 19)
        Me.VequalizeDeltaKnobControl.Name = "VequalizeDeltaKnobControl"
        Me.VequalizeDeltaKnobControl.Size = New Size(70, 70)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(6, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New Size(127, 13)
        Me.Label7.Text = "Vequalize delta (V)"
        Me.VequalizeDeltaDecimalTextBox.Location = New Point(6, 111)
        Me.VequalizeDeltaDecimalTextBox.Name = "VequalizeDeltaDecimalTextBox"
        Me.VequalizeDeltaDecimalTextBox.Size = New Size(60, 20)
        Me.VequalizeDeltaHexTextBox.Location = New Point(70, 111)
        Me.VequalizeDeltaHexTextBox.Name = "VequalizeDeltaHexTextBox"
        Me.VequalizeDeltaHexTextBox.ReadOnly = True
        Me.VequalizeDeltaHexTextBox.Size = New Size(50, 20)
        Me.VequalizeDeltaHexTextBox.TabStop = False
        Me.EqualizeTimeKnobControl.Location = New Point(171, 19)
        Me.EqualizeTimeKnobControl.Name = "EqualizeTimeKnobControl"
        Me.EqualizeTimeKnobControl.Size = New Size(70, 70)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(146, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New Size(114, 13)
        Me.Label8.Text = "Equalize time (h)"
        Me.EqualizeTimeDecimalTextBox.Location = New Point(146, 111)
        Me.EqualizeTimeDecimalTextBox.Name = "EqualizeTimeDecimalTextBox"
        Me.EqualizeTimeDecimalTextBox.Size = New Size(60, 20)
        Me.EqualizeTimeHexTextBox.Location = New Point(210, 111)
        Me.EqualizeTimeHexTextBox.Name = "EqualizeTimeHexTextBox"
        Me.EqualizeTimeHexTextBox.ReadOnly = True
        Me.EqualizeTimeHexTextBox.Size = New Size(50, 20)
        Me.EqualizeTimeHexTextBox.TabStop = False
        Me.ENEqualizeCellsCheckBox.AutoSize = True
        Me.ENEqualizeCellsCheckBox.Location = New Point(6, 140)
        Me.ENEqualizeCellsCheckBox.Name = "ENEqualizeCellsCheckBox"
        Me.ENEqualizeCellsCheckBox.Size = New Size(121, 17)
        Me.ENEqualizeCellsCheckBox.Text = "Enable equalize"
        Me.ENEqualizeCellsCheckBox.UseVisualStyleBackColor = True
        Me.EqualizeCellsCheckBox.AutoSize = True
        Me.EqualizeCellsCheckBox.Location = New Point(146, 140)
        Me.EqualizeCellsCheckBox.Name = "EqualizeCellsCheckBox"
        Me.EqualizeCellsCheckBox.Size = New Size(102, 17)
        Me.EqualizeCellsCheckBox.Text = "Equalize now"
        Me.EqualizeCellsCheckBox.UseVisualStyleBackColor = True
        Me.LiFePO4RechargeKnobControl.Location = New Point(600, 160)
        Me.LiFePO4RechargeKnobControl.Name = "LiFePO4RechargeKnobControl"
        Me.LiFePO4RechargeKnobControl.Size = New Size(70, 70)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New Point(575, 234)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New Size(166, 13)
        Me.Label9.Text = "LiFePO4 recharge (V/cell)"
        Me.LiFePO4RechargeTextBox.Location = New Point(575, 252)
        Me.LiFePO4RechargeTextBox.Name = "LiFePO4RechargeTextBox"
        Me.LiFePO4RechargeTextBox.Size = New Size(60, 20)
        Me.LiFePO4RechargeHexTextBox.Location = New Point(639, 252)
        Me.LiFePO4RechargeHexTextBox.Name = "LiFePO4RechargeHexTextBox"
        Me.LiFePO4RechargeHexTextBox.ReadOnly = True
        Me.LiFePO4RechargeHexTextBox.Size = New Size(50, 20)
        Me.LiFePO4RechargeHexTextBox.TabStop = False
        Me.superTabControlPanel17.Controls.Add(Me.Chart1)
        Me.superTabControlPanel17.Controls.Add(Me.Label10)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT1DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT1HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.Label11)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT2DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT2HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.Label12)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT3DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT3HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.Label13)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT4DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT4HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.Label14)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT5DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT5HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.Label16)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT6DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.JEITAT6HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita2DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label17)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita2DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita2HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita2DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label18)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita2DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita2HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita3DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label19)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita3DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita3HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita3DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label20)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita3DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita3HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita4DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label21)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita4DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita4HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita4DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label22)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita4DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita4HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita5DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label23)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita5DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita5HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita5DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label24)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita5DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita5HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita6DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label25)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita6DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.VfloatJeita6HexTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita6DecimalKnobControl)
        Me.superTabControlPanel17.Controls.Add(Me.Label26)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita6DecimalTextBox)
        Me.superTabControlPanel17.Controls.Add(Me.IchargeJeita6HexTextBox)
        Me.superTabControlPanel17.Dock = DockStyle.Fill
        Me.superTabControlPanel17.Location = New Point(0, 24)
        Me.superTabControlPanel17.Name = "superTabControlPanel17"
        Me.superTabControlPanel17.Size = New Size(1010, 676)
        Me.superTabControlPanel17.TabItem = Me.superTabItem3
        Me.Chart1.Location = New Point(6, 6)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New Size(600, 330)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New Point(620, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New Size(88, 13)
        Me.Label10.Text = "JEITA T1 (°C)"
        Me.JEITAT1DecimalTextBox.Location = New Point(710, 12)
        Me.JEITAT1DecimalTextBox.Name = "JEITAT1DecimalTextBox"
        Me.JEITAT1DecimalTextBox.ReadOnly = True
        Me.JEITAT1DecimalTextBox.Size = New Size(60, 20)
        Me.JEITAT1HexTextBox.Location = New Point(775, 12)
        Me.JEITAT1HexTextBox.Name = "JEITAT1HexTextBox"
        Me.JEITAT1HexTextBox.ReadOnly = True
        Me.JEITAT1HexTextBox.Size = New Size(50, 20)
        Me.JEITAT1HexTextBox.TabStop = False
        Me.Label11.AutoSize = True
        Me.Label11.Location = New Point(620, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New Size(88, 13)
        Me.Label11.Text = "JEITA T2 (°C)"
        Me.JEITAT2DecimalTextBox.Location = New Point(710, 40)
        Me.JEITAT2DecimalTextBox.Name = "JEITAT2DecimalTextBox"
        Me.JEITAT2DecimalTextBox.ReadOnly = True
        Me.JEITAT2DecimalTextBox.Size = New Size(60, 20)
        Me.JEITAT2HexTextBox.Location = New Point(775, 40)
        Me.JEITAT2HexTextBox.Name = "JEITAT2HexTextBox"
        Me.JEITAT2HexTextBox.ReadOnly = True
        Me.JEITAT2HexTextBox.Size = New Size(50, 20)
        Me.JEITAT2HexTextBox.TabStop = False
        Me.Label12.AutoSize = True
        Me.Label12.Location = New Point(620, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New Size(88, 13)
        Me.Label12.Text = "JEITA T3 (°C)"
        Me.JEITAT3DecimalTextBox.Location = New Point(710, 68)
        Me.JEITAT3DecimalTextBox.Name = "JEITAT3DecimalTextBox"
        Me.JEITAT3DecimalTextBox.ReadOnly = True
        Me.JEITAT3DecimalTextBox.Size = New Size(60, 20)
        Me.JEITAT3HexTextBox.Location = New Point(775, 68)
        Me.JEITAT3HexTextBox.Name = "JEITAT3HexTextBox"
        Me.JEITAT3HexTextBox.ReadOnly = True
        Me.JEITAT3HexTextBox.Size = New Size(50, 20)
        Me.JEITAT3HexTextBox.TabStop = False
        Me.Label13.AutoSize = True
        Me.Label13.Location = New Point(620, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New Size(88, 13)
        Me.Label13.Text = "JEITA T4 (°C)"
        Me.JEITAT4DecimalTextBox.Location = New Point(710, 96)
        Me.JEITAT4DecimalTextBox.Name = "JEITAT4DecimalTextBox"
        Me.JEITAT4DecimalTextBox.ReadOnly = True
        Me.JEITAT4DecimalTextBox.Size = New Size(60, 20)
        Me.JEITAT4HexTextBox.Location = New Point(775, 96)
        Me.JEITAT4HexTextBox.Name = "JEITAT4HexTextBox"
        Me.JEITAT4HexTextBox.ReadOnly = True
        Me.JEITAT4HexTextBox.Size = New Size(50, 20)
        Me.JEITAT4HexTextBox.TabStop = False
        Me.Label14.AutoSize = True
        Me.Label14.Location = New Point(620, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New Size(88, 13)
        Me.Label14.Text = "JEITA T5 (°C)"
        Me.JEITAT5DecimalTextBox.Location = New Point(710, 124)
        Me.JEITAT5DecimalTextBox.Name = "JEITAT5DecimalTextBox"
        Me.JEITAT5DecimalTextBox.ReadOnly = True
        Me.JEITAT5DecimalTextBox.Size = New Size(60, 20)
        Me.JEITAT5HexTextBox.Location = New Point(775, 124)
        Me.JEITAT5HexTextBox.Name = "JEITAT5HexTextBox"
        Me.JEITAT5HexTextBox.ReadOnly = True
        Me.JEITAT5HexTextBox.Size = New Size(50, 20)
        Me.JEITAT5HexTextBox.TabStop = False
        Me.Label16.AutoSize = True
        Me.Label16.Location = New Point(620, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New Size(88, 13)
        Me.Label16.Text = "JEITA T6 (°C)"
        Me.JEITAT6DecimalTextBox.Location = New Point(710, 152)
        Me.JEITAT6DecimalTextBox.Name = "JEITAT6DecimalTextBox"
        Me.JEITAT6DecimalTextBox.ReadOnly = True
        Me.JEITAT6DecimalTextBox.Size = New Size(60, 20)
        Me.JEITAT6HexTextBox.Location = New Point(775, 152)
        Me.JEITAT6HexTextBox.Name = "JEITAT6HexTextBox"
        Me.JEITAT6HexTextBox.ReadOnly = True
        Me.JEITAT6HexTextBox.Size = New Size(50, 20)
        Me.JEITAT6HexTextBox.TabStop = False
        Me.VfloatJeita2DecimalKnobControl.Location = New Point(6, 345)
        Me.VfloatJeita2DecimalKnobControl.Name = "VfloatJeita2DecimalKnobControl"
        Me.VfloatJeita2DecimalKnobControl.Size = New Size(60, 60)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New Point(70, 351)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New Size(127, 13)
        Me.Label17.Text = "Region 2 Vfloat (V)"
        Me.VfloatJeita2DecimalTextBox.Location = New Point(70, 369)
        Me.VfloatJeita2DecimalTextBox.Name = "VfloatJeita2DecimalTextBox"
        Me.VfloatJeita2DecimalTextBox.Size = New Size(60, 20)
        Me.VfloatJeita2HexTextBox.Location = New Point(134, 369)
        Me.VfloatJeita2HexTextBox.Name = "VfloatJeita2HexTextBox"
        Me.VfloatJeita2HexTextBox.ReadOnly = True
        Me.VfloatJeita2HexTextBox.Size = New Size(50, 20)
        Me.VfloatJeita2HexTextBox.TabStop = False
        Me.IchargeJeita2DecimalKnobControl.Location = New Point(6, 420)
        Me.IchargeJeita2DecimalKnobControl.Name = "IchargeJeita2DecimalKnobControl"
        Me.IchargeJeita2DecimalKnobControl.Size = New Size(60, 60)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New Point(70, 426)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New Size(134, 13)
        Me.Label18.Text = "Region 2 Icharge (A)"
        Me.IchargeJeita2DecimalTextBox.Location = New Point(70, 444)
        Me.IchargeJeita2DecimalTextBox.Name = "IchargeJeita2DecimalTextBox"
        Me.IchargeJeita2DecimalTextBox.Size = New Size(60, 20)
        Me.IchargeJeita2HexTextBox.Location = New Point(134, 444)
        Me.IchargeJeita2HexTextBox.Name = "IchargeJeita2HexTextBox"
        Me.IchargeJeita2HexTextBox.ReadOnly = True
        Me.IchargeJeita2HexTextBox.Size = New Size(50, 20)
        Me.IchargeJeita2HexTextBox.TabStop = False
        Me.VfloatJeita3DecimalKnobControl.Location = New Point(204, 345)
        Me.VfloatJeita3DecimalKnobControl.Name = "VfloatJeita3DecimalKnobControl"
        Me.VfloatJeita3DecimalKnobControl.Size = New Size(60, 60)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New Point(268, 351)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New Size(127, 13)
        Me.Label19.Text = "Region 3 Vfloat (V)"
        Me.VfloatJeita3DecimalTextBox.Location = New Point(268, 369)
        Me.VfloatJeita3DecimalTextBox.Name = "VfloatJeita3DecimalTextBox"
        Me.VfloatJeita3DecimalTextBox.Size = New Size(60, 20)
        Me.VfloatJeita3HexTextBox.Location = New Point(332, 369)
        Me.VfloatJeita3HexTextBox.Name = "VfloatJeita3HexTextBox"
        Me.VfloatJeita3HexTextBox.ReadOnly = True
        Me.VfloatJeita3HexTextBox.Size = New Size(50, 20)
        Me.VfloatJeita3HexTextBox.TabStop = False
        Me.IchargeJeita3DecimalKnobControl.Location = New Point(204, 420)
        Me.IchargeJeita3DecimalKnobControl.Name = "IchargeJeita3DecimalKnobControl"
        Me.IchargeJeita3DecimalKnobControl.Size = New Size(60, 60)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New Point(268, 426)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New Size(134, 13)
        Me.Label20.Text = "Region 3 Icharge (A)"
        Me.IchargeJeita3DecimalTextBox.Location = New Point(268, 444)
        Me.IchargeJeita3DecimalTextBox.Name = "IchargeJeita3DecimalTextBox"
        Me.IchargeJeita3DecimalTextBox.Size = New Size(60, 20)
        Me.IchargeJeita3HexTextBox.Location = New Point(332, 444)
        Me.IchargeJeita3HexTextBox.Name = "IchargeJeita3HexTextBox"
        Me.IchargeJeita3HexTextBox.ReadOnly = True
        Me.IchargeJeita3HexTextBox.Size = New Size(50, 20)
        Me.IchargeJeita3HexTextBox.TabStop = False
        Me.VfloatJeita4DecimalKnobControl.Location = New Point(402, 345)
        Me.VfloatJeita4DecimalKnobControl.Name = "VfloatJeita4DecimalKnobControl"
        Me.VfloatJeita4DecimalKnobControl.Size = New Size(60, 60)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New Point(466, 351)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New Size(127, 13)
        Me.Label21.Text = "Region 4 Vfloat (V)"
        Me.VfloatJeita4DecimalTextBox.Location = New Point(466, 369)
        Me.VfloatJeita4DecimalTextBox.Name = "VfloatJeita4DecimalTextBox"
        Me.VfloatJeita4DecimalTextBox.Size = New Size(60, 20)
        Me.VfloatJeita4HexTextBox.Location = New Point(530, 369)
        Me.VfloatJeita4HexTextBox.Name = "VfloatJeita4HexTextBox"
        Me.VfloatJeita4HexTextBox.ReadOnly = True
        Me.VfloatJeita4HexTextBox.Size = New Size(50, 20)
        Me.VfloatJeita4HexTextBox.TabStop = False
        Me.IchargeJeita4DecimalKnobControl.Location = New Point(402, 420)
        Me.IchargeJeita4DecimalKnobControl.Name = "IchargeJeita4DecimalKnobControl"
        Me.IchargeJeita4DecimalKnobControl.Size = New Size(60, 60)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New Point(466, 426)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New Size(134, 13)
        Me.Label22.Text = "Region 4 Icharge (A)"
        Me.IchargeJeita4DecimalTextBox.Location = New Point(466, 444)
        Me.IchargeJeita4DecimalTextBox.Name = "IchargeJeita4DecimalTextBox"
        Me.IchargeJeita4DecimalTextBox.Size = New Size(60, 20)
        Me.IchargeJeita4HexTextBox.Location = New Point(530, 444)
        Me.IchargeJeita4HexTextBox.Name = "IchargeJeita4HexTextBox"
        Me.IchargeJeita4HexTextBox.ReadOnly = True
        Me.IchargeJeita4HexTextBox.Size = New Size(50, 20)
        Me.IchargeJeita4HexTextBox.TabStop = False
        Me.VfloatJeita5DecimalKnobControl.Location = New Point(600, 345)
        Me.VfloatJeita5DecimalKnobControl.Name = "VfloatJeita5DecimalKnobControl"
        Me.VfloatJeita5DecimalKnobControl.Size = New Size(60, 60)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New Point(664, 351)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New Size(127, 13)
        Me.Label23.Text = "Region 5 Vfloat (V)"
        Me.VfloatJeita5DecimalTextBox.Location = New Point(664, 369)
        Me.VfloatJeita5DecimalTextBox.Name = "VfloatJeita5DecimalTextBox"
        Me.VfloatJeita5DecimalTextBox.Size = New Size(60, 20)
        Me.VfloatJeita5HexTextBox.Location = New Point(728, 369)
        Me.VfloatJeita5HexTextBox.Name = "VfloatJeita5HexTextBox"
        Me.VfloatJeita5HexTextBox.ReadOnly = True
        Me.VfloatJeita5HexTextBox.Size = New Size(50, 20)
        Me.VfloatJeita5HexTextBox.TabStop = False
        Me.IchargeJeita5DecimalKnobControl.Location = New Point(600, 420)
        Me.IchargeJeita5DecimalKnobControl.Name = "IchargeJeita5DecimalKnobControl"
        Me.IchargeJeita5DecimalKnobControl.Size = New Size(60, 60)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New Point(664, 426)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New Size(134, 13)
        Me.Label24.Text = "Region 5 Icharge (A)"
        Me.IchargeJeita5DecimalTextBox.Location = New Point(664, 444)
        Me.IchargeJeita5DecimalTextBox.Name = "IchargeJeita5DecimalTextBox"
        Me.IchargeJeita5DecimalTextBox.Size = New Size(60, 20)
        Me.IchargeJeita5HexTextBox.Location = New Point(728, 444)
        Me.IchargeJeita5HexTextBox.Name = "IchargeJeita5HexTextBox"
        Me.IchargeJeita5HexTextBox.ReadOnly = True
        Me.IchargeJeita5HexTextBox.Size = New Size(50, 20)
        Me.IchargeJeita5HexTextBox.TabStop = False
        Me.VfloatJeita6DecimalKnobControl.Location = New Point(798, 345)
        Me.VfloatJeita6DecimalKnobControl.Name = "VfloatJeita6DecimalKnobControl"
        Me.VfloatJeita6DecimalKnobControl.Size = New Size(60, 60)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New Point(862, 351)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New Size(127, 13)
        Me.Label25.Text = "Region 6 Vfloat (V)"
        Me.VfloatJeita6DecimalTextBox.Location = New Point(862, 369)
        Me.VfloatJeita6DecimalTextBox.Name = "VfloatJeita6DecimalTextBox"
        Me.VfloatJeita6DecimalTextBox.Size = New Size(60, 20)
        Me.VfloatJeita6HexTextBox.Location = New Point(926, 369)
        Me.VfloatJeita6HexTextBox.Name = "VfloatJeita6HexTextBox"
        Me.VfloatJeita6HexTextBox.ReadOnly = True
        Me.VfloatJeita6HexTextBox.Size = New Size(50, 20)
        Me.VfloatJeita6HexTextBox.TabStop = False
        Me.IchargeJeita6DecimalKnobControl.Location = New Point(798, 420)
        Me.IchargeJeita6DecimalKnobControl.Name = "IchargeJeita6DecimalKnobControl"
        Me.IchargeJeita6DecimalKnobControl.Size = New Size(60, 60)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New Point(862, 426)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New Size(134, 13)
        Me.Label26.Text = "Region 6 Icharge (A)"
        Me.IchargeJeita6DecimalTextBox.Location = New Point(862, 444)
        Me.IchargeJeita6DecimalTextBox.Name = "IchargeJeita6DecimalTextBox"
        Me.IchargeJeita6DecimalTextBox.Size = New Size(60, 20)
        Me.IchargeJeita6HexTextBox.Location = New Point(926, 444)
        Me.IchargeJeita6HexTextBox.Name = "IchargeJeita6HexTextBox"
        Me.IchargeJeita6HexTextBox.ReadOnly = True
        Me.IchargeJeita6HexTextBox.Size = New Size(50, 20)
        Me.IchargeJeita6HexTextBox.TabStop = False
        Me.superTabControlPanel4.Controls.Add(Me.GroupBox17)
        Me.superTabControlPanel4.Controls.Add(Me.VinUVCLSettingKnobControl)
        Me.superTabControlPanel4.Controls.Add(Me.Label32)
        Me.superTabControlPanel4.Controls.Add(Me.VinUVCLDecimalTextBox)
        Me.superTabControlPanel4.Controls.Add(Me.VinUVCLHexTextBox)
        Me.superTabControlPanel4.Controls.Add(Me.InputCurrentLimitKnobControl)
        Me.superTabControlPanel4.Controls.Add(Me.Label33)
        Me.superTabControlPanel4.Controls.Add(Me.InputCurrentLimitDecimalTextBox)
        Me.superTabControlPanel4.Controls.Add(Me.InputCurrentLimitHexTextBox)
        Me.superTabControlPanel4.Controls.Add(Me.Label34)
        Me.superTabControlPanel4.Controls.Add(Me.EfficiencyComboBox)
        Me.superTabControlPanel4.Controls.Add(Me.Label35)
        Me.superTabControlPanel4.Controls.Add(Me.NTCJumperComboBox)
        Me.superTabControlPanel4.Controls.Add(Me.Label36)
        Me.superTabControlPanel4.Controls.Add(Me.MeasurementSystemComboBox)
        Me.superTabControlPanel4.Controls.Add(Me.ConfigurationGroupBox)
        Me.superTabControlPanel4.Dock = DockStyle.Fill
        Me.superTabControlPanel4.Location = New Point(0, 24)
        Me.superTabControlPanel4.Name = "superTabControlPanel4"
        Me.superTabControlPanel4.Size = New Size(1010, 676)
        Me.superTabControlPanel4.TabItem = Me.superTabItem4
        Me.GroupBox17.Controls.Add(Me.Label27)
        Me.GroupBox17.Controls.Add(Me.RiinTextBox)
        Me.GroupBox17.Controls.Add(Me.Label28)
        Me.GroupBox17.Controls.Add(Me.RichargeTextBox)
        Me.GroupBox17.Controls.Add(Me.Label29)
        Me.GroupBox17.Controls.Add(Me.RtTextBox)
        Me.GroupBox17.Controls.Add(Me.Label30)
        Me.GroupBox17.Controls.Add(Me.RuvcltopTextBox)
        Me.GroupBox17.Controls.Add(Me.Label31)
        Me.GroupBox17.Controls.Add(Me.RuvclbottomTextBox)
        Me.GroupBox17.Location = New Point(6, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New Size(270, 156)
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Board parts"
        Me.Label27.AutoSize = True
        Me.Label27.Location = New Point(8, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New Size(166, 13)
        Me.Label27.Text = "Input sense resistor (mΩ)"
        Me.RiinTextBox.Location = New Point(190, 22)
        Me.RiinTextBox.Name = "RiinTextBox"
        Me.RiinTextBox.Size = New Size(70, 20)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New Point(8, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New Size(173, 13)
        Me.Label28.Text = "Charge sense resistor (mΩ)"
        Me.RichargeTextBox.Location = New Point(190, 48)
        Me.RichargeTextBox.Name = "RichargeTextBox"
        Me.RichargeTextBox.Size = New Size(70, 20)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New Point(8, 77)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New Size(108, 13)
        Me.Label29.Text = "RT resistor (kΩ)"
        Me.RtTextBox.Location = New Point(190, 74)
        Me.RtTextBox.Name = "RtTextBox"
        Me.RtTextBox.Size = New Size(70, 20)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New Point(8, 103)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New Size(140, 13)
        Me.Label30.Text = "UVCL divider top (kΩ)"
        Me.RuvcltopTextBox.Location = New Point(190, 100)
        Me.RuvcltopTextBox.Name = "RuvcltopTextBox"
        Me.RuvcltopTextBox.Size = New Size(70, 20)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New Point(8, 129)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New Size(160, 13)
        Me.Label31.Text = "UVCL divider bottom (kΩ)"
        Me.RuvclbottomTextBox.Location = New Point(190, 126)
        Me.RuvclbottomTextBox.Name = "RuvclbottomTextBox"
        Me.RuvclbottomTextBox.Size = New Size(70, 20)
        Me.VinUVCLSettingKnobControl.Location = New Point(325, 12)
        Me.VinUVCLSettingKnobControl.Name = "VinUVCLSettingKnobControl"
        Me.VinUVCLSettingKnobControl.Size = New Size(70, 70)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New Point(300, 86)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New Size(82, 13)
        Me.Label32.Text = "VIN UVCL (V)"
        Me.VinUVCLDecimalTextBox.Location = New Point(300, 104)
        Me.VinUVCLDecimalTextBox.Name = "VinUVCLDecimalTextBox"
        Me.VinUVCLDecimalTextBox.Size = New Size(60, 20)
        Me.VinUVCLHexTextBox.Location = New Point(364, 104)
        Me.VinUVCLHexTextBox.Name = "VinUVCLHexTextBox"
        Me.VinUVCLHexTextBox.ReadOnly = True
        Me.VinUVCLHexTextBox.Size = New Size(50, 20)
        Me.VinUVCLHexTextBox.TabStop = False
        Me.InputCurrentLimitKnobControl.Location = New Point(465, 12)
        Me.InputCurrentLimitKnobControl.Name = "InputCurrentLimitKnobControl"
        Me.InputCurrentLimitKnobControl.Size = New Size(70, 70)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New Point(440, 86)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New Size(153, 13)
        Me.Label33.Text = "Input current limit (A)"
        Me.InputCurrentLimitDecimalTextBox.Location = New Point(440, 104)
        Me.InputCurrentLimitDecimalTextBox.Name = "InputCurrentLimitDecimalTextBox"
        Me.InputCurrentLimitDecimalTextBox.Size = New Size(60, 20)
        Me.InputCurrentLimitHexTextBox.Location = New Point(504, 104)
        Me.InputCurrentLimitHexTextBox.Name = "InputCurrentLimitHexTextBox"
        Me.InputCurrentLimitHexTextBox.ReadOnly = True
        Me.InputCurrentLimitHexTextBox.Size = New Size(50, 20)
        Me.InputCurrentLimitHexTextBox.TabStop = False
        Me.Label34.AutoSize = True
        Me.Label34.Location = New Point(6, 183)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New Size(127, 13)
        Me.Label34.Text = "Switcher efficiency"
        Me.EfficiencyComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.EfficiencyComboBox.FormattingEnabled = True
        Me.EfficiencyComboBox.Items.AddRange(New Object() {"80%", "81%", "82%", "83%", "84%", "85%", "86%", "87%", "88%", "89%", "90%", "91%", "92%", "93%", "94%", "95%", "96%", "97%", "98%", "99%"})
        Me.EfficiencyComboBox.Location = New Point(140, 180)
        Me.EfficiencyComboBox.Name = "EfficiencyComboBox"
        Me.EfficiencyComboBox.Size = New Size(80, 21)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New Point(6, 210)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New Size(69, 13)
        Me.Label35.Text = "NTC jumper"
        Me.NTCJumperComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.NTCJumperComboBox.FormattingEnabled = True
        Me.NTCJumperComboBox.Items.AddRange(New Object() {"10k"})
        Me.NTCJumperComboBox.Location = New Point(140, 207)
        Me.NTCJumperComboBox.Name = "NTCJumperComboBox"
        Me.NTCJumperComboBox.Size = New Size(80, 21)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New Point(6, 237)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New Size(121, 13)
        Me.Label36.Text = "Measurement system"
        Me.MeasurementSystemComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.MeasurementSystemComboBox.FormattingEnabled = True
        Me.MeasurementSystemComboBox.Items.AddRange(New Object() {"On when reading", "Off"})
        Me.MeasurementSystemComboBox.Location = New Point(140, 234)
        Me.MeasurementSystemComboBox.Name = "MeasurementSystemComboBox"
        Me.MeasurementSystemComboBox.Size = New Size(130, 21)
        Me.ConfigurationGroupBox.Controls.Add(Me.SaveNameTextBox)
        Me.ConfigurationGroupBox.Controls.Add(Me.SaveNameDropdown)
        Me.ConfigurationGroupBox.Controls.Add(Me.CommandStoreCurrent)
        Me.ConfigurationGroupBox.Controls.Add(Me.LoadNameDropDown)
        Me.ConfigurationGroupBox.Controls.Add(Me.commandLoadStored)
        Me.ConfigurationGroupBox.Controls.Add(Me.commandDeleteStored)
        Me.ConfigurationGroupBox.Location = New Point(6, 268)
        Me.ConfigurationGroupBox.Name = "ConfigurationGroupBox"
        Me.ConfigurationGroupBox.Size = New Size(430, 85)
        Me.ConfigurationGroupBox.TabStop = False
        Me.ConfigurationGroupBox.Text = "Stored configurations"
        Me.SaveNameTextBox.Location = New Point(8, 21)
        Me.SaveNameTextBox.Name = "SaveNameTextBox"
        Me.SaveNameTextBox.Size = New Size(140, 20)
        Me.SaveNameDropdown.DropDownStyle = ComboBoxStyle.DropDown
        Me.SaveNameDropdown.FormattingEnabled = True
        Me.SaveNameDropdown.Location = New Point(154, 21)
        Me.SaveNameDropdown.Name = "SaveNameDropdown"
        Me.SaveNameDropdown.Size = New Size(140, 21)
        Me.CommandStoreCurrent.Location = New Point(300, 20)
        Me.CommandStoreCurrent.Name = "CommandStoreCurrent"
        Me.CommandStoreCurrent.Size = New Size(110, 23)
        Me.CommandStoreCurrent.Text = "Store current"
        Me.CommandStoreCurrent.UseVisualStyleBackColor = True
        Me.LoadNameDropDown.DropDownStyle = ComboBoxStyle.DropDownList
        Me.LoadNameDropDown.FormattingEnabled = True
        Me.LoadNameDropDown.Location = New Point(8, 52)
        Me.LoadNameDropDown.Name = "LoadNameDropDown"
        Me.LoadNameDropDown.Size = New Size(140, 21)
        Me.commandLoadStored.Location = New Point(154, 51)
        Me.commandLoadStored.Name = "commandLoadStored"
        Me.commandLoadStored.Size = New Size(110, 23)
        Me.commandLoadStored.Text = "Load stored"
        Me.commandLoadStored.UseVisualStyleBackColor = True
        Me.commandDeleteStored.Location = New Point(270, 51)
        Me.commandDeleteStored.Name = "commandDeleteStored"
        Me.commandDeleteStored.Size = New Size(110, 23)
        Me.commandDeleteStored.Text = "Delete stored"
        Me.commandDeleteStored.UseVisualStyleBackColor = True
        Me.superTabControlPanel19.Controls.Add(Me.VbatLoAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.VbatLoAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VbatLoAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VbatHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.VbatHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VbatHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VinLoAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.VinLoAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VinLoAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VinHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.VinHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VinHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VsysLoAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.VsysLoAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VsysLoAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VsysHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.VsysHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.VsysHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.IinHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.IinHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.IinHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.IbatLoAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.IbatLoAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.IbatLoAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.DieTempHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.DieTempHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.DieTempHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.BSRHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.BSRHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.BSRHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.NTCRatioHiAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.NTCRatioHiAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.NTCRatioHiAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.NTCRatioLoAlertLimitCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.NTCRatioLoAlertLimitDecimalTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.NTCRatioLoAlertLimitHexTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.Label37)
        Me.superTabControlPanel19.Controls.Add(Me.BSRTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.Label38)
        Me.superTabControlPanel19.Controls.Add(Me.CellBSRTextBox)
        Me.superTabControlPanel19.Controls.Add(Me.MeasSystemValidCheckBox)
        Me.superTabControlPanel19.Controls.Add(Me.GroupBox3)
        Me.superTabControlPanel19.Controls.Add(Me.GroupBox4)
        Me.superTabControlPanel19.Controls.Add(Me.GroupBox11)
        Me.superTabControlPanel19.Dock = DockStyle.Fill
        Me.superTabControlPanel19.Location = New Point(0, 24)
        Me.superTabControlPanel19.Name = "superTabControlPanel19"
        Me.superTabControlPanel19.Size = New Size(1010, 676)
        Me.superTabControlPanel19.TabItem = Me.superTabItem5
        Me.VbatLoAlertLimitCheckBox.AutoSize = True
        Me.VbatLoAlertLimitCheckBox.Location = New Point(6, 11)
        Me.VbatLoAlertLimitCheckBox.Name = "VbatLoAlertLimitCheckBox"
        Me.VbatLoAlertLimitCheckBox.Size = New Size(134, 17)
        Me.VbatLoAlertLimitCheckBox.Text = "VBAT low (V/cell)"
        Me.VbatLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.VbatLoAlertLimitDecimalTextBox.Location = New Point(200, 10)
        Me.VbatLoAlertLimitDecimalTextBox.Name = "VbatLoAlertLimitDecimalTextBox"
        Me.VbatLoAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.VbatLoAlertLimitHexTextBox.Location = New Point(276, 10)
        Me.VbatLoAlertLimitHexTextBox.Name = "VbatLoAlertLimitHexTextBox"
        Me.VbatLoAlertLimitHexTextBox.ReadOnly = True
        Me.VbatLoAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.VbatLoAlertLimitHexTextBox.TabStop = False
        Me.VbatHiAlertLimitCheckBox.AutoSize = True
        Me.VbatHiAlertLimitCheckBox.Location = New Point(6, 37)
        Me.VbatHiAlertLimitCheckBox.Name = "VbatHiAlertLimitCheckBox"
        Me.VbatHiAlertLimitCheckBox.Size = New Size(141, 17)
        Me.VbatHiAlertLimitCheckBox.Text = "VBAT high (V/cell)"
        Me.VbatHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.VbatHiAlertLimitDecimalTextBox.Location = New Point(200, 36)
        Me.VbatHiAlertLimitDecimalTextBox.Name = "VbatHiAlertLimitDecimalTextBox"
        Me.VbatHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.VbatHiAlertLimitHexTextBox.Location = New Point(276, 36)
        Me.VbatHiAlertLimitHexTextBox.Name = "VbatHiAlertLimitHexTextBox"
        Me.VbatHiAlertLimitHexTextBox.ReadOnly = True
        Me.VbatHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.VbatHiAlertLimitHexTextBox.TabStop = False
        Me.VinLoAlertLimitCheckBox.AutoSize = True
        Me.VinLoAlertLimitCheckBox.Location = New Point(6, 63)
        Me.VinLoAlertLimitCheckBox.Name = "VinLoAlertLimitCheckBox"
        Me.VinLoAlertLimitCheckBox.Size = New Size(95, 17)
        Me.VinLoAlertLimitCheckBox.Text = "VIN low (V)"
        Me.VinLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.VinLoAlertLimitDecimalTextBox.Location = New Point(200, 62)
        Me.VinLoAlertLimitDecimalTextBox.Name = "VinLoAlertLimitDecimalTextBox"
        Me.VinLoAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.VinLoAlertLimitHexTextBox.Location = New Point(276, 62)
        Me.VinLoAlertLimitHexTextBox.Name = "VinLoAlertLimitHexTextBox"
        Me.VinLoAlertLimitHexTextBox.ReadOnly = True
        Me.VinLoAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.VinLoAlertLimitHexTextBox.TabStop = False
        Me.VinHiAlertLimitCheckBox.AutoSize = True
        Me.VinHiAlertLimitCheckBox.Location = New Point(6, 89)
        Me.VinHiAlertLimitCheckBox.Name = "VinHiAlertLimitCheckBox"
        Me.VinHiAlertLimitCheckBox.Size = New Size(102, 17)
        Me.VinHiAlertLimitCheckBox.Text = "VIN high (V)"
        Me.VinHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.VinHiAlertLimitDecimalTextBox.Location = New Point(200, 88)
        Me.VinHiAlertLimitDecimalTextBox.Name = "VinHiAlertLimitDecimalTextBox"
        Me.VinHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.VinHiAlertLimitHexTextBox.Location = New Point(276, 88)
        Me.VinHiAlertLimitHexTextBox.Name = "VinHiAlertLimitHexTextBox"
        Me.VinHiAlertLimitHexTextBox.ReadOnly = True
        Me.VinHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.VinHiAlertLimitHexTextBox.TabStop = False
        Me.VsysLoAlertLimitCheckBox.AutoSize = True
        Me.VsysLoAlertLimitCheckBox.Location = New Point(6, 115)
        Me.VsysLoAlertLimitCheckBox.Name = "VsysLoAlertLimitCheckBox"
        Me.VsysLoAlertLimitCheckBox.Size = New Size(102, 17)
        Me.VsysLoAlertLimitCheckBox.Text = "VSYS low (V)"
        Me.VsysLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.VsysLoAlertLimitDecimalTextBox.Location = New Point(200, 114)
        Me.VsysLoAlertLimitDecimalTextBox.Name = "VsysLoAlertLimitDecimalTextBox"
        Me.VsysLoAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.VsysLoAlertLimitHexTextBox.Location = New Point(276, 114)
        Me.VsysLoAlertLimitHexTextBox.Name = "VsysLoAlertLimitHexTextBox"
        Me.VsysLoAlertLimitHexTextBox.ReadOnly = True
        Me.VsysLoAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.VsysLoAlertLimitHexTextBox.TabStop = False
        Me.VsysHiAlertLimitCheckBox.AutoSize = True
        Me.VsysHiAlertLimitCheckBox.Location = New Point(6, 141)
        Me.VsysHiAlertLimitCheckBox.Name = "VsysHiAlertLimitCheckBox"
        Me.VsysHiAlertLimitCheckBox.Size = New Size(108, 17)
        Me.VsysHiAlertLimitCheckBox.Text = "VSYS high (V)"
        Me.VsysHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.VsysHiAlertLimitDecimalTextBox.Location = New Point(200, 140)
        Me.VsysHiAlertLimitDecimalTextBox.Name = "VsysHiAlertLimitDecimalTextBox"
        Me.VsysHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.VsysHiAlertLimitHexTextBox.Location = New Point(276, 140)
        Me.VsysHiAlertLimitHexTextBox.Name = "VsysHiAlertLimitHexTextBox"
        Me.VsysHiAlertLimitHexTextBox.ReadOnly = True
        Me.VsysHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.VsysHiAlertLimitHexTextBox.TabStop = False
        Me.IinHiAlertLimitCheckBox.AutoSize = True
        Me.IinHiAlertLimitCheckBox.Location = New Point(6, 167)
        Me.IinHiAlertLimitCheckBox.Name = "IinHiAlertLimitCheckBox"
        Me.IinHiAlertLimitCheckBox.Size = New Size(102, 17)
        Me.IinHiAlertLimitCheckBox.Text = "IIN high (A)"
        Me.IinHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.IinHiAlertLimitDecimalTextBox.Location = New Point(200, 166)
        Me.IinHiAlertLimitDecimalTextBox.Name = "IinHiAlertLimitDecimalTextBox"
        Me.IinHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.IinHiAlertLimitHexTextBox.Location = New Point(276, 166)
        Me.IinHiAlertLimitHexTextBox.Name = "IinHiAlertLimitHexTextBox"
        Me.IinHiAlertLimitHexTextBox.ReadOnly = True
        Me.IinHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.IinHiAlertLimitHexTextBox.TabStop = False
        Me.IbatLoAlertLimitCheckBox.AutoSize = True
        Me.IbatLoAlertLimitCheckBox.Location = New Point(6, 193)
        Me.IbatLoAlertLimitCheckBox.Name = "IbatLoAlertLimitCheckBox"
        Me.IbatLoAlertLimitCheckBox.Size = New Size(102, 17)
        Me.IbatLoAlertLimitCheckBox.Text = "IBAT low (A)"
        Me.IbatLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.IbatLoAlertLimitDecimalTextBox.Location = New Point(200, 192)
        Me.IbatLoAlertLimitDecimalTextBox.Name = "IbatLoAlertLimitDecimalTextBox"
        Me.IbatLoAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.IbatLoAlertLimitHexTextBox.Location = New Point(276, 192)
        Me.IbatLoAlertLimitHexTextBox.Name = "IbatLoAlertLimitHexTextBox"
        Me.IbatLoAlertLimitHexTextBox.ReadOnly = True
        Me.IbatLoAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.IbatLoAlertLimitHexTextBox.TabStop = False
        Me.DieTempHiAlertLimitCheckBox.AutoSize = True
        Me.DieTempHiAlertLimitCheckBox.Location = New Point(6, 219)
        Me.DieTempHiAlertLimitCheckBox.Name = "DieTempHiAlertLimitCheckBox"
        Me.DieTempHiAlertLimitCheckBox.Size = New Size(186, 17)
        Me.DieTempHiAlertLimitCheckBox.Text = "Die temperature high (°C)"
        Me.DieTempHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.DieTempHiAlertLimitDecimalTextBox.Location = New Point(200, 218)
        Me.DieTempHiAlertLimitDecimalTextBox.Name = "DieTempHiAlertLimitDecimalTextBox"
        Me.DieTempHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.DieTempHiAlertLimitHexTextBox.Location = New Point(276, 218)
        Me.DieTempHiAlertLimitHexTextBox.Name = "DieTempHiAlertLimitHexTextBox"
        Me.DieTempHiAlertLimitHexTextBox.ReadOnly = True
        Me.DieTempHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.DieTempHiAlertLimitHexTextBox.TabStop = False
        Me.BSRHiAlertLimitCheckBox.AutoSize = True
        Me.BSRHiAlertLimitCheckBox.Location = New Point(6, 245)
        Me.BSRHiAlertLimitCheckBox.Name = "BSRHiAlertLimitCheckBox"
        Me.BSRHiAlertLimitCheckBox.Size = New Size(108, 17)
        Me.BSRHiAlertLimitCheckBox.Text = "BSR high (mΩ)"
        Me.BSRHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.BSRHiAlertLimitDecimalTextBox.Location = New Point(200, 244)
        Me.BSRHiAlertLimitDecimalTextBox.Name = "BSRHiAlertLimitDecimalTextBox"
        Me.BSRHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.BSRHiAlertLimitHexTextBox.Location = New Point(276, 244)
        Me.BSRHiAlertLimitHexTextBox.Name = "BSRHiAlertLimitHexTextBox"
        Me.BSRHiAlertLimitHexTextBox.ReadOnly = True
        Me.BSRHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.BSRHiAlertLimitHexTextBox.TabStop = False
        Me.NTCRatioHiAlertLimitCheckBox.AutoSize = True
        Me.NTCRatioHiAlertLimitCheckBox.Location = New Point(6, 271)
        Me.NTCRatioHiAlertLimitCheckBox.Name = "NTCRatioHiAlertLimitCheckBox"
        Me.NTCRatioHiAlertLimitCheckBox.Size = New Size(160, 17)
        Me.NTCRatioHiAlertLimitCheckBox.Text = "NTC ratio high (code)"
        Me.NTCRatioHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.NTCRatioHiAlertLimitDecimalTextBox.Location = New Point(200, 270)
        Me.NTCRatioHiAlertLimitDecimalTextBox.Name = "NTCRatioHiAlertLimitDecimalTextBox"
        Me.NTCRatioHiAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.NTCRatioHiAlertLimitHexTextBox.Location = New Point(276, 270)
        Me.NTCRatioHiAlertLimitHexTextBox.Name = "NTCRatioHiAlertLimitHexTextBox"
        Me.NTCRatioHiAlertLimitHexTextBox.ReadOnly = True
        Me.NTCRatioHiAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.NTCRatioHiAlertLimitHexTextBox.TabStop = False
        Me.NTCRatioLoAlertLimitCheckBox.AutoSize = True
        Me.NTCRatioLoAlertLimitCheckBox.Location = New Point(6, 297)
        Me.NTCRatioLoAlertLimitCheckBox.Name = "NTCRatioLoAlertLimitCheckBox"
        Me.NTCRatioLoAlertLimitCheckBox.Size = New Size(154, 17)
        Me.NTCRatioLoAlertLimitCheckBox.Text = "NTC ratio low (code)"
        Me.NTCRatioLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        Me.NTCRatioLoAlertLimitDecimalTextBox.Location = New Point(200, 296)
        Me.NTCRatioLoAlertLimitDecimalTextBox.Name = "NTCRatioLoAlertLimitDecimalTextBox"
        Me.NTCRatioLoAlertLimitDecimalTextBox.Size = New Size(70, 20)
        Me.NTCRatioLoAlertLimitHexTextBox.Location = New Point(276, 296)
        Me.NTCRatioLoAlertLimitHexTextBox.Name = "NTCRatioLoAlertLimitHexTextBox"
        Me.NTCRatioLoAlertLimitHexTextBox.ReadOnly = True
        Me.NTCRatioLoAlertLimitHexTextBox.Size = New Size(50, 20)
        Me.NTCRatioLoAlertLimitHexTextBox.TabStop = False
        Me.Label37.AutoSize = True
        Me.Label37.Location = New Point(6, 325)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New Size(160, 13)
        Me.Label37.Text = "BSR limit max, pack (mΩ)"
        Me.BSRTextBox.Location = New Point(200, 322)
        Me.BSRTextBox.Name = "BSRTextBox"
        Me.BSRTextBox.ReadOnly = True
        Me.BSRTextBox.Size = New Size(70, 20)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New Point(6, 351)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New Size(88, 13)
        Me.Label38.Text = "per cell (mΩ)"
        Me.CellBSRTextBox.Location = New Point(200, 348)
        Me.CellBSRTextBox.Name = "CellBSRTextBox"
        Me.CellBSRTextBox.ReadOnly = True
        Me.CellBSRTextBox.Size = New Size(70, 20)
        Me.MeasSystemValidCheckBox.AutoSize = True
        Me.MeasSystemValidCheckBox.Location = New Point(6, 376)
        Me.MeasSystemValidCheckBox.Name = "MeasSystemValidCheckBox"
        Me.MeasSystemValidCheckBox.Size = New Size(180, 17)
        Me.MeasSystemValidCheckBox.Text = "Measurement system valid"
        Me.MeasSystemValidCheckBox.UseVisualStyleBackColor = True
        Me.GroupBox3.Controls.Add(Me.BatShortAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.BatteryMissingAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.MaxChargeTimeAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.CoverxAlertEnableCheckBox)
        Me.GroupBox3.Controls.Add(Me.TimerTermAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.NTCPauseCheckBox)
        Me.GroupBox3.Controls.Add(Me.CCCVAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.PrechargeAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.ChargerSuspAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.AbsorbChargeAlertCheckBox)
        Me.GroupBox3.Controls.Add(Me.EqualizeChargeAlertCheckBox)
        Me.GroupBox3.Location = New Point(345, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New Size(210, 268)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Charger state alerts"
        Me.BatShortAlertCheckBox.AutoSize = True
        Me.BatShortAlertCheckBox.Location = New Point(10, 20)
        Me.BatShortAlertCheckBox.Name = "BatShortAlertCheckBox"
        Me.BatShortAlertCheckBox.Size = New Size(108, 17)
        Me.BatShortAlertCheckBox.Text = "Battery short"
        Me.BatShortAlertCheckBox.UseVisualStyleBackColor = True
        Me.BatteryMissingAlertCheckBox.AutoSize = True
        Me.BatteryMissingAlertCheckBox.Location = New Point(10, 42)
        Me.BatteryMissingAlertCheckBox.Name = "BatteryMissingAlertCheckBox"
        Me.BatteryMissingAlertCheckBox.Size = New Size(121, 17)
        Me.BatteryMissingAlertCheckBox.Text = "Battery missing"
        Me.BatteryMissingAlertCheckBox.UseVisualStyleBackColor = True
        Me.MaxChargeTimeAlertCheckBox.AutoSize = True
        Me.MaxChargeTimeAlertCheckBox.Location = New Point(10, 64)
        Me.MaxChargeTimeAlertCheckBox.Name = "MaxChargeTimeAlertCheckBox"
        Me.MaxChargeTimeAlertCheckBox.Size = New Size(160, 17)
        Me.MaxChargeTimeAlertCheckBox.Text = "Max charge time fault"
        Me.MaxChargeTimeAlertCheckBox.UseVisualStyleBackColor = True
        Me.CoverxAlertEnableCheckBox.AutoSize = True
        Me.CoverxAlertEnableCheckBox.Location = New Point(10, 86)
        Me.CoverxAlertEnableCheckBox.Name = "CoverxAlertEnableCheckBox"
        Me.CoverxAlertEnableCheckBox.Size = New Size(121, 17)
        Me.CoverxAlertEnableCheckBox.Text = "C/x termination"
        Me.CoverxAlertEnableCheckBox.UseVisualStyleBackColor = True
        Me.TimerTermAlertCheckBox.AutoSize = True
        Me.TimerTermAlertCheckBox.Location = New Point(10, 108)
        Me.TimerTermAlertCheckBox.Name = "TimerTermAlertCheckBox"
        Me.TimerTermAlertCheckBox.Size = New Size(134, 17)
        Me.TimerTermAlertCheckBox.Text = "Timer termination"
        Me.TimerTermAlertCheckBox.UseVisualStyleBackColor = True
        Me.NTCPauseCheckBox.AutoSize = True
        Me.NTCPauseCheckBox.Location = New Point(10, 130)
        Me.NTCPauseCheckBox.Name = "NTCPauseCheckBox"
        Me.NTCPauseCheckBox.Size = New Size(82, 17)
        Me.NTCPauseCheckBox.Text = "NTC pause"
        Me.NTCPauseCheckBox.UseVisualStyleBackColor = True
        Me.CCCVAlertCheckBox.AutoSize = True
        Me.CCCVAlertCheckBox.Location = New Point(10, 152)
        Me.CCCVAlertCheckBox.Name = "CCCVAlertCheckBox"
        Me.CCCVAlertCheckBox.Size = New Size(102, 17)
        Me.CCCVAlertCheckBox.Text = "CC-CV charge"
        Me.CCCVAlertCheckBox.UseVisualStyleBackColor = True
        Me.PrechargeAlertCheckBox.AutoSize = True
        Me.PrechargeAlertCheckBox.Location = New Point(10, 174)
        Me.PrechargeAlertCheckBox.Name = "PrechargeAlertCheckBox"
        Me.PrechargeAlertCheckBox.Size = New Size(82, 17)
        Me.PrechargeAlertCheckBox.Text = "Precharge"
        Me.PrechargeAlertCheckBox.UseVisualStyleBackColor = True
        Me.ChargerSuspAlertCheckBox.AutoSize = True
        Me.ChargerSuspAlertCheckBox.Location = New Point(10, 196)
        Me.ChargerSuspAlertCheckBox.Name = "ChargerSuspAlertCheckBox"
        Me.ChargerSuspAlertCheckBox.Size = New Size(134, 17)
        Me.ChargerSuspAlertCheckBox.Text = "Charger suspended"
        Me.ChargerSuspAlertCheckBox.UseVisualStyleBackColor = True
        Me.AbsorbChargeAlertCheckBox.AutoSize = True
        Me.AbsorbChargeAlertCheckBox.Location = New Point(10, 218)
        Me.AbsorbChargeAlertCheckBox.Name = "AbsorbChargeAlertCheckBox"
        Me.AbsorbChargeAlertCheckBox.Size = New Size(108, 17)
        Me.AbsorbChargeAlertCheckBox.Text = "Absorb charge"
        Me.AbsorbChargeAlertCheckBox.UseVisualStyleBackColor = True
        Me.EqualizeChargeAlertCheckBox.AutoSize = True
        Me.EqualizeChargeAlertCheckBox.Location = New Point(10, 240)
        Me.EqualizeChargeAlertCheckBox.Name = "EqualizeChargeAlertCheckBox"
        Me.EqualizeChargeAlertCheckBox.Size = New Size(121, 17)
        Me.EqualizeChargeAlertCheckBox.Text = "Equalize charge"
        Me.EqualizeChargeAlertCheckBox.UseVisualStyleBackColor = True
        Me.GroupBox4.Controls.Add(Me.UVCLActiveAlertCheckBox)
        Me.GroupBox4.Controls.Add(Me.IinLimitAlertCheckBox)
        Me.GroupBox4.Controls.Add(Me.CCAlertCheckBox)
        Me.GroupBox4.Controls.Add(Me.CVAlertCheckBox)
        Me.GroupBox4.Location = New Point(565, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New Size(200, 112)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Charge status alerts"
        Me.UVCLActiveAlertCheckBox.AutoSize = True
        Me.UVCLActiveAlertCheckBox.Location = New Point(10, 20)
        Me.UVCLActiveAlertCheckBox.Name = "UVCLActiveAlertCheckBox"
        Me.UVCLActiveAlertCheckBox.Size = New Size(121, 17)
        Me.UVCLActiveAlertCheckBox.Text = "VIN UVCL active"
        Me.UVCLActiveAlertCheckBox.UseVisualStyleBackColor = True
        Me.IinLimitAlertCheckBox.AutoSize = True
        Me.IinLimitAlertCheckBox.Location = New Point(10, 42)
        Me.IinLimitAlertCheckBox.Name = "IinLimitAlertCheckBox"
        Me.IinLimitAlertCheckBox.Size = New Size(128, 17)
        Me.IinLimitAlertCheckBox.Text = "IIN limit active"
        Me.IinLimitAlertCheckBox.UseVisualStyleBackColor = True
        Me.CCAlertCheckBox.AutoSize = True
        Me.CCAlertCheckBox.Location = New Point(10, 64)
        Me.CCAlertCheckBox.Name = "CCAlertCheckBox"
        Me.CCAlertCheckBox.Size = New Size(128, 17)
        Me.CCAlertCheckBox.Text = "Constant current"
        Me.CCAlertCheckBox.UseVisualStyleBackColor = True
        Me.CVAlertCheckBox.AutoSize = True
        Me.CVAlertCheckBox.Location = New Point(10, 86)
        Me.CVAlertCheckBox.Name = "CVAlertCheckBox"
        Me.CVAlertCheckBox.Size = New Size(128, 17)
        Me.CVAlertCheckBox.Text = "Constant voltage"
        Me.CVAlertCheckBox.UseVisualStyleBackColor = True
        Me.GroupBox11.Controls.Add(Me.EnableemailCheckBox)
        Me.GroupBox11.Controls.Add(Me.emailAddressTextBox)
        Me.GroupBox11.Controls.Add(Me.emailTestButton)
        Me.GroupBox11.Location = New Point(565, 130)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New Size(300, 108)
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "E-mail alerts"
        Me.EnableemailCheckBox.AutoSize = True
        Me.EnableemailCheckBox.Location = New Point(10, 20)
        Me.EnableemailCheckBox.Name = "EnableemailCheckBox"
        Me.EnableemailCheckBox.Size = New Size(134, 17)
        Me.EnableemailCheckBox.Text = "E-mail each alert"
        Me.EnableemailCheckBox.UseVisualStyleBackColor = True
        Me.emailAddressTextBox.Location = New Point(10, 46)
        Me.emailAddressTextBox.Name = "emailAddressTextBox"
        Me.emailAddressTextBox.Size = New Size(280, 20)
        Me.emailTestButton.Location = New Point(10, 74)
        Me.emailTestButton.Name = "emailTestButton"
        Me.emailTestButton.Size = New Size(130, 23)
        Me.emailTestButton.Text = "Send test e-mail"
        Me.emailTestButton.UseVisualStyleBackColor = True
        Me.superTabControlPanel18.Controls.Add(Me.Label39)
        Me.superTabControlPanel18.Controls.Add(Me.QPrescaleDecimalTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.QPrescaleHexTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Label40)
        Me.superTabControlPanel18.Controls.Add(Me.QDecimalTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.QHexTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Label41)
        Me.superTabControlPanel18.Controls.Add(Me.QPercentTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Label42)
        Me.superTabControlPanel18.Controls.Add(Me.Q0DecimalTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q0EnableCheckBox)
        Me.superTabControlPanel18.Controls.Add(Me.Label43)
        Me.superTabControlPanel18.Controls.Add(Me.Q100DecimalTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q100EnableCheckBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q0LimitEnableCheckBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q0LimitDecimalTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q0LimitHexTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q100LimitEnableCheckBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q100LimitDecimalTextBox)
        Me.superTabControlPanel18.Controls.Add(Me.Q100LimitHexTextBox)
        Me.superTabControlPanel18.Dock = DockStyle.Fill
        Me.superTabControlPanel18.Enabled = False
        Me.superTabControlPanel18.Location = New Point(0, 24)
        Me.superTabControlPanel18.Name = "superTabControlPanel18"
        Me.superTabControlPanel18.Size = New Size(1010, 676)
        Me.superTabControlPanel18.TabItem = Me.superTabItem6
        Me.Label39.AutoSize = True
        Me.Label39.Location = New Point(6, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New Size(56, 13)
        Me.Label39.Text = "Prescale"
        Me.QPrescaleDecimalTextBox.Location = New Point(160, 12)
        Me.QPrescaleDecimalTextBox.Name = "QPrescaleDecimalTextBox"
        Me.QPrescaleDecimalTextBox.Size = New Size(80, 20)
        Me.QPrescaleHexTextBox.Location = New Point(246, 12)
        Me.QPrescaleHexTextBox.Name = "QPrescaleHexTextBox"
        Me.QPrescaleHexTextBox.ReadOnly = True
        Me.QPrescaleHexTextBox.Size = New Size(50, 20)
        Me.QPrescaleHexTextBox.TabStop = False
        Me.Label40.AutoSize = True
        Me.Label40.Location = New Point(6, 43)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New Size(43, 13)
        Me.Label40.Text = "QCOUNT"
        Me.QDecimalTextBox.Location = New Point(160, 40)
        Me.QDecimalTextBox.Name = "QDecimalTextBox"
        Me.QDecimalTextBox.Size = New Size(80, 20)
        Me.QHexTextBox.Location = New Point(246, 40)
        Me.QHexTextBox.Name = "QHexTextBox"
        Me.QHexTextBox.ReadOnly = True
        Me.QHexTextBox.Size = New Size(50, 20)
        Me.QHexTextBox.TabStop = False
        Me.Label41.AutoSize = True
        Me.Label41.Location = New Point(6, 71)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New Size(127, 13)
        Me.Label41.Text = "State of charge (%)"
        Me.QPercentTextBox.Location = New Point(160, 68)
        Me.QPercentTextBox.Name = "QPercentTextBox"
        Me.QPercentTextBox.Size = New Size(80, 20)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New Point(6, 99)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New Size(56, 13)
        Me.Label42.Text = "0 % mark"
        Me.Q0DecimalTextBox.Location = New Point(160, 96)
        Me.Q0DecimalTextBox.Name = "Q0DecimalTextBox"
        Me.Q0DecimalTextBox.Size = New Size(80, 20)
        Me.Q0EnableCheckBox.AutoSize = True
        Me.Q0EnableCheckBox.Location = New Point(246, 97)
        Me.Q0EnableCheckBox.Name = "Q0EnableCheckBox"
        Me.Q0EnableCheckBox.Size = New Size(121, 17)
        Me.Q0EnableCheckBox.Text = "Adjust 0 % mark"
        Me.Q0EnableCheckBox.UseVisualStyleBackColor = True
        Me.Label43.AutoSize = True
        Me.Label43.Location = New Point(6, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New Size(69, 13)
        Me.Label43.Text = "100 % mark"
        Me.Q100DecimalTextBox.Location = New Point(160, 124)
        Me.Q100DecimalTextBox.Name = "Q100DecimalTextBox"
        Me.Q100DecimalTextBox.Size = New Size(80, 20)
        Me.Q100EnableCheckBox.AutoSize = True
        Me.Q100EnableCheckBox.Location = New Point(246, 125)
        Me.Q100EnableCheckBox.Name = "Q100EnableCheckBox"
        Me.Q100EnableCheckBox.Size = New Size(134, 17)
        Me.Q100EnableCheckBox.Text = "Adjust 100 % mark"
        Me.Q100EnableCheckBox.UseVisualStyleBackColor = True
        Me.Q0LimitEnableCheckBox.AutoSize = True
        Me.Q0LimitEnableCheckBox.Location = New Point(6, 153)
        Me.Q0LimitEnableCheckBox.Name = "Q0LimitEnableCheckBox"
        Me.Q0LimitEnableCheckBox.Size = New Size(128, 17)
        Me.Q0LimitEnableCheckBox.Text = "QCOUNT low alert"
        Me.Q0LimitEnableCheckBox.UseVisualStyleBackColor = True
        Me.Q0LimitDecimalTextBox.Location = New Point(160, 152)
        Me.Q0LimitDecimalTextBox.Name = "Q0LimitDecimalTextBox"
        Me.Q0LimitDecimalTextBox.Size = New Size(80, 20)
        Me.Q0LimitHexTextBox.Location = New Point(246, 152)
        Me.Q0LimitHexTextBox.Name = "Q0LimitHexTextBox"
        Me.Q0LimitHexTextBox.ReadOnly = True
        Me.Q0LimitHexTextBox.Size = New Size(50, 20)
        Me.Q0LimitHexTextBox.TabStop = False
        Me.Q100LimitEnableCheckBox.AutoSize = True
        Me.Q100LimitEnableCheckBox.Location = New Point(6, 181)
        Me.Q100LimitEnableCheckBox.Name = "Q100LimitEnableCheckBox"
        Me.Q100LimitEnableCheckBox.Size = New Size(134, 17)
        Me.Q100LimitEnableCheckBox.Text = "QCOUNT high alert"
        Me.Q100LimitEnableCheckBox.UseVisualStyleBackColor = True
        Me.Q100LimitDecimalTextBox.Location = New Point(160, 180)
        Me.Q100LimitDecimalTextBox.Name = "Q100LimitDecimalTextBox"
        Me.Q100LimitDecimalTextBox.Size = New Size(80, 20)
        Me.Q100LimitHexTextBox.Location = New Point(246, 180)
        Me.Q100LimitHexTextBox.Name = "Q100LimitHexTextBox"
        Me.Q100LimitHexTextBox.ReadOnly = True
        Me.Q100LimitHexTextBox.Size = New Size(50, 20)
        Me.Q100LimitHexTextBox.TabStop = False
        Me.superTabControlPanel20.Controls.Add(Me.Chart2)
        Me.superTabControlPanel20.Controls.Add(Me.EnableRunningPlotCheckBox)
        Me.superTabControlPanel20.Controls.Add(Me.RestartPlotButton)
        Me.superTabControlPanel20.Controls.Add(Me.Label44)
        Me.superTabControlPanel20.Controls.Add(Me.PlotTimeTextbox)
        Me.superTabControlPanel20.Controls.Add(Me.Label45)
        Me.superTabControlPanel20.Controls.Add(Me.PlotVbatTextbox)
        Me.superTabControlPanel20.Controls.Add(Me.Label46)
        Me.superTabControlPanel20.Controls.Add(Me.PlotIbatTextBox)
        Me.superTabControlPanel20.Controls.Add(Me.Chart2PageSetupButton)
        Me.superTabControlPanel20.Controls.Add(Me.Chart2PrintPreviewButton)
        Me.superTabControlPanel20.Controls.Add(Me.Chart2PrintButton)
        Me.superTabControlPanel20.Controls.Add(Me.Chart2ShowDialogueCheckbox)
        Me.superTabControlPanel20.Controls.Add(Me.Chart2SaveButton)
        Me.superTabControlPanel20.Dock = DockStyle.Fill
        Me.superTabControlPanel20.Location = New Point(0, 24)
        Me.superTabControlPanel20.Name = "superTabControlPanel20"
        Me.superTabControlPanel20.Size = New Size(1010, 676)
        Me.superTabControlPanel20.TabItem = Me.superTabItem7
        Me.Chart2.Location = New Point(6, 6)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New Size(995, 540)
        Me.EnableRunningPlotCheckBox.AutoSize = True
        Me.EnableRunningPlotCheckBox.Location = New Point(6, 559)
        Me.EnableRunningPlotCheckBox.Name = "EnableRunningPlotCheckBox"
        Me.EnableRunningPlotCheckBox.Size = New Size(76, 17)
        Me.EnableRunningPlotCheckBox.Text = "Run plot"
        Me.EnableRunningPlotCheckBox.UseVisualStyleBackColor = True
        Me.RestartPlotButton.Location = New Point(90, 555)
        Me.RestartPlotButton.Name = "RestartPlotButton"
        Me.RestartPlotButton.Size = New Size(80, 23)
        Me.RestartPlotButton.Text = "Restart"
        Me.RestartPlotButton.UseVisualStyleBackColor = True
        Me.Label44.AutoSize = True
        Me.Label44.Location = New Point(190, 559)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New Size(30, 13)
        Me.Label44.Text = "Time"
        Me.PlotTimeTextbox.Location = New Point(230, 556)
        Me.PlotTimeTextbox.Name = "PlotTimeTextbox"
        Me.PlotTimeTextbox.ReadOnly = True
        Me.PlotTimeTextbox.Size = New Size(90, 20)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New Point(335, 559)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New Size(56, 13)
        Me.Label45.Text = "VBAT (V)"
        Me.PlotVbatTextbox.Location = New Point(395, 556)
        Me.PlotVbatTextbox.Name = "PlotVbatTextbox"
        Me.PlotVbatTextbox.ReadOnly = True
        Me.PlotVbatTextbox.Size = New Size(70, 20)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New Point(480, 559)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New Size(56, 13)
        Me.Label46.Text = "IBAT (A)"
        Me.PlotIbatTextBox.Location = New Point(540, 556)
        Me.PlotIbatTextBox.Name = "PlotIbatTextBox"
        Me.PlotIbatTextBox.ReadOnly = True
        Me.PlotIbatTextBox.Size = New Size(70, 20)
        Me.Chart2PageSetupButton.Location = New Point(6, 587)
        Me.Chart2PageSetupButton.Name = "Chart2PageSetupButton"
        Me.Chart2PageSetupButton.Size = New Size(90, 23)
        Me.Chart2PageSetupButton.Text = "Page setup"
        Me.Chart2PageSetupButton.UseVisualStyleBackColor = True
        Me.Chart2PrintPreviewButton.Location = New Point(102, 587)
        Me.Chart2PrintPreviewButton.Name = "Chart2PrintPreviewButton"
        Me.Chart2PrintPreviewButton.Size = New Size(90, 23)
        Me.Chart2PrintPreviewButton.Text = "Preview"
        Me.Chart2PrintPreviewButton.UseVisualStyleBackColor = True
        Me.Chart2PrintButton.Location = New Point(198, 587)
        Me.Chart2PrintButton.Name = "Chart2PrintButton"
        Me.Chart2PrintButton.Size = New Size(90, 23)
        Me.Chart2PrintButton.Text = "Print"
        Me.Chart2PrintButton.UseVisualStyleBackColor = True
        Me.Chart2ShowDialogueCheckbox.AutoSize = True
        Me.Chart2ShowDialogueCheckbox.Location = New Point(298, 590)
        Me.Chart2ShowDialogueCheckbox.Name = "Chart2ShowDialogueCheckbox"
        Me.Chart2ShowDialogueCheckbox.Size = New Size(134, 17)
        Me.Chart2ShowDialogueCheckbox.Text = "Show print dialog"
        Me.Chart2ShowDialogueCheckbox.UseVisualStyleBackColor = True
        Me.Chart2SaveButton.Location = New Point(440, 587)
        Me.Chart2SaveButton.Name = "Chart2SaveButton"
        Me.Chart2SaveButton.Size = New Size(130, 23)
        Me.Chart2SaveButton.Text = "Save to workbook"
        Me.Chart2SaveButton.UseVisualStyleBackColor = True
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox13)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox18)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox19)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label61)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label62)
        Me.SuperTabControlPanel1.Controls.Add(Me.Readregistertextbox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Readdatatextbox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Readregisterbutton)
        Me.SuperTabControlPanel1.Controls.Add(Me.Writeregistertextbox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Writedatatextbox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Writeregisterbutton)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label63)
        Me.SuperTabControlPanel1.Controls.Add(Me.DegreeDecimalTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.DegreeCentigradeTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label64)
        Me.SuperTabControlPanel1.Dock = DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New Point(0, 24)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New Size(1010, 676)
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem8
        Me.GroupBox13.Controls.Add(Me.EnableDummyCheckBox)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.DummyVinTextBox)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.DummyUVCLTextBox)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.DummyVfloatTextBox)
        Me.GroupBox13.Controls.Add(Me.Label50)
        Me.GroupBox13.Controls.Add(Me.DummyVbatTextBox)
        Me.GroupBox13.Controls.Add(Me.Label51)
        Me.GroupBox13.Controls.Add(Me.DummyIbatTextBox)
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Controls.Add(Me.DummyIinTextBox)
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.Controls.Add(Me.DummyIinLimitTextBox)
        Me.GroupBox13.Controls.Add(Me.Label54)
        Me.GroupBox13.Controls.Add(Me.DummyVsysTextBox)
        Me.GroupBox13.Controls.Add(Me.Label55)
        Me.GroupBox13.Controls.Add(Me.DummyStateTextBox)
        Me.GroupBox13.Controls.Add(Me.Label56)
        Me.GroupBox13.Controls.Add(Me.DummyStatusTextBox)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.DummySystemStatusTextBox)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Controls.Add(Me.DummyDieTempTextBox)
        Me.GroupBox13.Controls.Add(Me.Label59)
        Me.GroupBox13.Controls.Add(Me.DummyBSRTextBox)
        Me.GroupBox13.Controls.Add(Me.Label60)
        Me.GroupBox13.Controls.Add(Me.DummyCHEMCELLTextBox)
        Me.GroupBox13.Location = New Point(6, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New Size(290, 414)
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Dummy values"
        Me.EnableDummyCheckBox.AutoSize = True
        Me.EnableDummyCheckBox.Location = New Point(10, 20)
        Me.EnableDummyCheckBox.Name = "EnableDummyCheckBox"
        Me.EnableDummyCheckBox.Size = New Size(128, 17)
        Me.EnableDummyCheckBox.Text = "Use dummy values"
        Me.EnableDummyCheckBox.UseVisualStyleBackColor = True
        Me.Label47.AutoSize = True
        Me.Label47.Location = New Point(10, 49)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New Size(49, 13)
        Me.Label47.Text = "VIN (V)"
        Me.DummyVinTextBox.Location = New Point(140, 46)
        Me.DummyVinTextBox.Name = "DummyVinTextBox"
        Me.DummyVinTextBox.Size = New Size(130, 20)
        Me.Label48.AutoSize = True
        Me.Label48.Location = New Point(10, 75)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New Size(56, 13)
        Me.Label48.Text = "UVCL (V)"
        Me.DummyUVCLTextBox.Location = New Point(140, 72)
        Me.DummyUVCLTextBox.Name = "DummyUVCLTextBox"
        Me.DummyUVCLTextBox.Size = New Size(130, 20)
        Me.Label49.AutoSize = True
        Me.Label49.Location = New Point(10, 101)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New Size(69, 13)
        Me.Label49.Text = "Vfloat (V)"
        Me.DummyVfloatTextBox.Location = New Point(140, 98)
        Me.DummyVfloatTextBox.Name = "DummyVfloatTextBox"
        Me.DummyVfloatTextBox.Size = New Size(130, 20)
        Me.Label50.AutoSize = True
        Me.Label50.Location = New Point(10, 127)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New Size(56, 13)
        Me.Label50.Text = "VBAT (V)"
        Me.DummyVbatTextBox.Location = New Point(140, 124)
        Me.DummyVbatTextBox.Name = "DummyVbatTextBox"
        Me.DummyVbatTextBox.Size = New Size(130, 20)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New Point(10, 153)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New Size(56, 13)
        Me.Label51.Text = "IBAT (A)"
        Me.DummyIbatTextBox.Location = New Point(140, 150)
        Me.DummyIbatTextBox.Name = "DummyIbatTextBox"
        Me.DummyIbatTextBox.Size = New Size(130, 20)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New Point(10, 179)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New Size(49, 13)
        Me.Label52.Text = "IIN (A)"
        Me.DummyIinTextBox.Location = New Point(140, 176)
        Me.DummyIinTextBox.Name = "DummyIinTextBox"
        Me.DummyIinTextBox.Size = New Size(130, 20)
        Me.Label53.AutoSize = True
        Me.Label53.Location = New Point(10, 205)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New Size(88, 13)
        Me.Label53.Text = "IIN limit (A)"
        Me.DummyIinLimitTextBox.Location = New Point(140, 202)
        Me.DummyIinLimitTextBox.Name = "DummyIinLimitTextBox"
        Me.DummyIinLimitTextBox.Size = New Size(130, 20)
        Me.Label54.AutoSize = True
        Me.Label54.Location = New Point(10, 231)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New Size(56, 13)
        Me.Label54.Text = "VSYS (V)"
        Me.DummyVsysTextBox.Location = New Point(140, 228)
        Me.DummyVsysTextBox.Name = "DummyVsysTextBox"
        Me.DummyVsysTextBox.Size = New Size(130, 20)
        Me.Label55.AutoSize = True
        Me.Label55.Location = New Point(10, 257)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New Size(88, 13)
        Me.Label55.Text = "Charger state"
        Me.DummyStateTextBox.Location = New Point(140, 254)
        Me.DummyStateTextBox.Name = "DummyStateTextBox"
        Me.DummyStateTextBox.Size = New Size(130, 20)
        Me.Label56.AutoSize = True
        Me.Label56.Location = New Point(10, 283)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New Size(88, 13)
        Me.Label56.Text = "Charge status"
        Me.DummyStatusTextBox.Location = New Point(140, 280)
        Me.DummyStatusTextBox.Name = "DummyStatusTextBox"
        Me.DummyStatusTextBox.Size = New Size(130, 20)
        Me.Label57.AutoSize = True
        Me.Label57.Location = New Point(10, 309)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New Size(88, 13)
        Me.Label57.Text = "System status"
        Me.DummySystemStatusTextBox.Location = New Point(140, 306)
        Me.DummySystemStatusTextBox.Name = "DummySystemStatusTextBox"
        Me.DummySystemStatusTextBox.Size = New Size(130, 20)
        Me.Label58.AutoSize = True
        Me.Label58.Location = New Point(10, 335)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New Size(88, 13)
        Me.Label58.Text = "Die temp (°C)"
        Me.DummyDieTempTextBox.Location = New Point(140, 332)
        Me.DummyDieTempTextBox.Name = "DummyDieTempTextBox"
        Me.DummyDieTempTextBox.Size = New Size(130, 20)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New Point(10, 361)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New Size(56, 13)
        Me.Label59.Text = "BSR (mΩ)"
        Me.DummyBSRTextBox.Location = New Point(140, 358)
        Me.DummyBSRTextBox.Name = "DummyBSRTextBox"
        Me.DummyBSRTextBox.Size = New Size(130, 20)
        Me.Label60.AutoSize = True
        Me.Label60.Location = New Point(10, 387)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New Size(69, 13)
        Me.Label60.Text = "CHEM_CELLS"
        Me.DummyCHEMCELLTextBox.Location = New Point(140, 384)
        Me.DummyCHEMCELLTextBox.Name = "DummyCHEMCELLTextBox"
        Me.DummyCHEMCELLTextBox.Size = New Size(130, 20)
        Me.GroupBox18.Controls.Add(Me.RadioButton1)
        Me.GroupBox18.Controls.Add(Me.RadioButton2)
        Me.GroupBox18.Controls.Add(Me.RadioButton3)
        Me.GroupBox18.Controls.Add(Me.RadioButton4)
        Me.GroupBox18.Controls.Add(Me.RadioButton5)
        Me.GroupBox18.Controls.Add(Me.RadioButton6)
        Me.GroupBox18.Controls.Add(Me.RadioButton7)
        Me.GroupBox18.Controls.Add(Me.RadioButton8)
        Me.GroupBox18.Controls.Add(Me.RadioButton9)
        Me.GroupBox18.Location = New Point(305, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New Size(200, 224)
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Chemistry"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New Point(10, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New Size(147, 17)
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Li-ion programmable"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New Point(10, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New Size(102, 17)
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Li-ion 4.2 V"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New Point(10, 64)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New Size(102, 17)
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Li-ion 4.1 V"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New Point(10, 86)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New Size(102, 17)
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Li-ion 4.0 V"
        Me.RadioButton4.UseVisualStyleBackColor = True
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New Point(10, 108)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New Size(154, 17)
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "LiFePO4 programmable"
        Me.RadioButton5.UseVisualStyleBackColor = True
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New Point(10, 130)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New Size(102, 17)
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "LiFePO4 fast"
        Me.RadioButton6.UseVisualStyleBackColor = True
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New Point(10, 152)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New Size(128, 17)
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "LiFePO4 standard"
        Me.RadioButton7.UseVisualStyleBackColor = True
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New Point(10, 174)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New Size(121, 17)
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Lead-acid fixed"
        Me.RadioButton8.UseVisualStyleBackColor = True
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New Point(10, 196)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New Size(167, 17)
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Lead-acid programmable"
        Me.RadioButton9.UseVisualStyleBackColor = True
        Me.GroupBox19.Controls.Add(Me.RadioButton10)
        Me.GroupBox19.Controls.Add(Me.RadioButton11)
        Me.GroupBox19.Controls.Add(Me.RadioButton12)
        Me.GroupBox19.Controls.Add(Me.RadioButton13)
        Me.GroupBox19.Controls.Add(Me.RadioButton14)
        Me.GroupBox19.Controls.Add(Me.RadioButton15)
        Me.GroupBox19.Controls.Add(Me.RadioButton16)
        Me.GroupBox19.Controls.Add(Me.RadioButton17)
        Me.GroupBox19.Controls.Add(Me.RadioButton18)
        Me.GroupBox19.Controls.Add(Me.RadioButton19)
        Me.GroupBox19.Location = New Point(515, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New Size(100, 246)
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Cells"
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New Point(10, 20)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New Size(30, 17)
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "1"
        Me.RadioButton10.UseVisualStyleBackColor = True
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New Point(10, 42)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New Size(30, 17)
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "2"
        Me.RadioButton11.UseVisualStyleBackColor = True
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New Point(10, 64)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New Size(30, 17)
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "3"
        Me.RadioButton12.UseVisualStyleBackColor = True
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New Point(10, 86)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New Size(30, 17)
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "4"
        Me.RadioButton13.UseVisualStyleBackColor = True
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New Point(10, 108)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New Size(30, 17)
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "5"
        Me.RadioButton14.UseVisualStyleBackColor = True
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New Point(10, 130)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New Size(30, 17)
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "6"
        Me.RadioButton15.UseVisualStyleBackColor = True
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New Point(10, 152)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New Size(30, 17)
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "7"
        Me.RadioButton16.UseVisualStyleBackColor = True
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New Point(10, 174)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New Size(30, 17)
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "8"
        Me.RadioButton17.UseVisualStyleBackColor = True
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New Point(10, 196)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New Size(30, 17)
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "9"
        Me.RadioButton18.UseVisualStyleBackColor = True
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New Point(10, 218)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New Size(37, 17)
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "12"
        Me.RadioButton19.UseVisualStyleBackColor = True
        Me.Label61.AutoSize = True
        Me.Label61.Location = New Point(305, 262)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New Size(95, 13)
        Me.Label61.Text = "Register (hex)"
        Me.Label62.AutoSize = True
        Me.Label62.Location = New Point(405, 262)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New Size(69, 13)
        Me.Label62.Text = "Data (hex)"
        Me.Readregistertextbox.Location = New Point(305, 280)
        Me.Readregistertextbox.MaxLength = 2
        Me.Readregistertextbox.Name = "Readregistertextbox"
        Me.Readregistertextbox.Size = New Size(40, 20)
        Me.Readdatatextbox.Location = New Point(405, 280)
        Me.Readdatatextbox.Name = "Readdatatextbox"
        Me.Readdatatextbox.ReadOnly = True
        Me.Readdatatextbox.Size = New Size(60, 20)
        Me.Readregisterbutton.Location = New Point(475, 279)
        Me.Readregisterbutton.Name = "Readregisterbutton"
        Me.Readregisterbutton.Size = New Size(60, 23)
        Me.Readregisterbutton.Text = "Read"
        Me.Readregisterbutton.UseVisualStyleBackColor = True
        Me.Writeregistertextbox.Location = New Point(305, 308)
        Me.Writeregistertextbox.MaxLength = 2
        Me.Writeregistertextbox.Name = "Writeregistertextbox"
        Me.Writeregistertextbox.Size = New Size(40, 20)
        Me.Writedatatextbox.Location = New Point(405, 308)
        Me.Writedatatextbox.MaxLength = 4
        Me.Writedatatextbox.Name = "Writedatatextbox"
        Me.Writedatatextbox.Size = New Size(60, 20)
        Me.Writeregisterbutton.Location = New Point(475, 307)
        Me.Writeregisterbutton.Name = "Writeregisterbutton"
        Me.Writeregisterbutton.Size = New Size(60, 23)
        Me.Writeregisterbutton.Text = "Write"
        Me.Writeregisterbutton.UseVisualStyleBackColor = True
        Me.Label63.AutoSize = True
        Me.Label63.Location = New Point(305, 343)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New Size(56, 13)
        Me.Label63.Text = "NTC code"
        Me.DegreeDecimalTextBox.Location = New Point(405, 340)
        Me.DegreeDecimalTextBox.MaxLength = 5
        Me.DegreeDecimalTextBox.Name = "DegreeDecimalTextBox"
        Me.DegreeDecimalTextBox.Size = New Size(60, 20)
        Me.DegreeCentigradeTextBox.Location = New Point(475, 340)
        Me.DegreeCentigradeTextBox.Name = "DegreeCentigradeTextBox"
        Me.DegreeCentigradeTextBox.ReadOnly = True
        Me.DegreeCentigradeTextBox.Size = New Size(60, 20)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New Point(540, 343)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New Size(17, 13)
        Me.Label64.Text = "°C"
        Me.superTabItem1.AttachedControl = Me.superTabControlPanel15
        Me.superTabItem1.Name = "superTabItem1"
        Me.superTabItem1.Text = "Dashboard"
        Me.superTabItem2.AttachedControl = Me.superTabControlPanel16
        Me.superTabItem2.Name = "superTabItem2"
        Me.superTabItem2.Text = "Charge settings"
        Me.superTabItem3.AttachedControl = Me.superTabControlPanel17
        Me.superTabItem3.Name = "superTabItem3"
        Me.superTabItem3.Text = "JEITA"
        Me.superTabItem4.AttachedControl = Me.superTabControlPanel4
        Me.superTabItem4.Name = "superTabItem4"
        Me.superTabItem4.Text = "System settings"
        Me.superTabItem5.AttachedControl = Me.superTabControlPanel19
        Me.superTabItem5.Name = "superTabItem5"
        Me.superTabItem5.Text = "Limits and alerts"
        Me.superTabItem6.AttachedControl = Me.superTabControlPanel18
        Me.superTabItem6.Name = "superTabItem6"
        Me.superTabItem6.Text = "Coulomb counter"
        Me.superTabItem7.AttachedControl = Me.superTabControlPanel20
        Me.superTabItem7.Name = "superTabItem7"
        Me.superTabItem7.Text = "Running plot"
        Me.SuperTabItem8.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem8.Name = "SuperTabItem8"
        Me.SuperTabItem8.Text = "Debug"
        Me.SuperTabItem8.Visible = False
        Me.Timer2.Interval = 100
        Me.Timer3.Interval = 1000
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(1010, 700)
        Me.Controls.Add(Me.superTabControl2)
        Me.Name = "D4015"
        Me.Text = "DC2039A"
        Me.superTabControl2.ResumeLayout(False)
        Me.superTabControlPanel15.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.superTabControlPanel16.ResumeLayout(False)
        Me.superTabControlPanel16.PerformLayout()
        Me.ChargeGroupBox.ResumeLayout(False)
        Me.ChargeGroupBox.PerformLayout()
        Me.TerminationGroupBox.ResumeLayout(False)
        Me.TerminationGroupBox.PerformLayout()
        Me.AbsorptionGroupBox.ResumeLayout(False)
        Me.AbsorptionGroupBox.PerformLayout()
        Me.EqualizationGroupBox.ResumeLayout(False)
        Me.EqualizationGroupBox.PerformLayout()
        Me.superTabControlPanel17.ResumeLayout(False)
        Me.superTabControlPanel17.PerformLayout()
        Me.superTabControlPanel4.ResumeLayout(False)
        Me.superTabControlPanel4.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.ConfigurationGroupBox.ResumeLayout(False)
        Me.ConfigurationGroupBox.PerformLayout()
        Me.superTabControlPanel19.ResumeLayout(False)
        Me.superTabControlPanel19.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.superTabControlPanel18.ResumeLayout(False)
        Me.superTabControlPanel18.PerformLayout()
        Me.superTabControlPanel20.ResumeLayout(False)
        Me.superTabControlPanel20.PerformLayout()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel1.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
