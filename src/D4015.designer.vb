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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DashboardVBATGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DashboardDigVBATGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DashboardIBATGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.DashboardVINGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DashboardDigVINGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.DashboardIINGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.DashboardVSYSGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DashboardDigVSYSGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.DashboardISYSGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.DashboardNTCGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.CurrentAmbientTemptextbox = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.DashboarddieGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.DieTempLabel = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.DashboardGasGauge = New DevComponents.Instrumentation.GaugeControl()
        Me.QOnOffswitch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ChargerStatePanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.ChargerStatusPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ChargerEnabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.MPPTEnCheckBox = New System.Windows.Forms.CheckBox()
        Me.EqRequestedCheckBox = New System.Windows.Forms.CheckBox()
        Me.DRVccCheckBox = New System.Windows.Forms.CheckBox()
        Me.CellCountErrorCheckBox = New System.Windows.Forms.CheckBox()
        Me.OKtoChargeCheckBox = New System.Windows.Forms.CheckBox()
        Me.NoRtCheckBox = New System.Windows.Forms.CheckBox()
        Me.TSDCheckBox = New System.Windows.Forms.CheckBox()
        Me.VinOVLOCheckBox = New System.Windows.Forms.CheckBox()
        Me.gtVbatCheckBox = New System.Windows.Forms.CheckBox()
        Me.gt4p3VCheckBox = New System.Windows.Forms.CheckBox()
        Me.gt2p8VCheckBox = New System.Windows.Forms.CheckBox()
        Me.SMBAlertListComboBox = New System.Windows.Forms.ComboBox()
        Me.SMBAlertClearButton = New System.Windows.Forms.Button()
        Me.BSRReadcomboBox = New System.Windows.Forms.ComboBox()
        Me.BSRSnapshotButton = New System.Windows.Forms.Button()
        Me.cmdQSView = New System.Windows.Forms.Button()
        Me.superTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ChargeGroupBox = New System.Windows.Forms.GroupBox()
        Me.TargetVfloatKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TargetVfloatDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.TargetVfloatHexTextBox = New System.Windows.Forms.TextBox()
        Me.TargetIChargeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TargetIChargeDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.TargetIChargeHexTextBox = New System.Windows.Forms.TextBox()
        Me.ENJeitaCheckBox = New System.Windows.Forms.CheckBox()
        Me.ENPbAcidTempcompCheckBox = New System.Windows.Forms.CheckBox()
        Me.SuspendChargerCheckBox = New System.Windows.Forms.CheckBox()
        Me.TerminationGroupBox = New System.Windows.Forms.GroupBox()
        Me.CoverxKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.EnCoverxterminationCheckBox = New System.Windows.Forms.CheckBox()
        Me.CoverxPercentTextBox = New System.Windows.Forms.TextBox()
        Me.CoverxHexTextBox = New System.Windows.Forms.TextBox()
        Me.MaxFloatTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MaxFloatTimeTextBox = New System.Windows.Forms.TextBox()
        Me.MaxFloatTimeHexTextBox = New System.Windows.Forms.TextBox()
        Me.MaxChargeTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MaxChargeTimeTextBox = New System.Windows.Forms.TextBox()
        Me.MaxChargeTimeHexTextBox = New System.Windows.Forms.TextBox()
        Me.AbsorptionGroupBox = New System.Windows.Forms.GroupBox()
        Me.VabsorbDeltaKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.VabsorbDeltaTextBox = New System.Windows.Forms.TextBox()
        Me.VabsorbDeltaHexTextBox = New System.Windows.Forms.TextBox()
        Me.MaxAbsorbTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MaxAbsorbTimeTextBox = New System.Windows.Forms.TextBox()
        Me.MaxAbsorbTimeHexTextBox = New System.Windows.Forms.TextBox()
        Me.EqualizationGroupBox = New System.Windows.Forms.GroupBox()
        Me.VequalizeDeltaKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.VequalizeDeltaDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VequalizeDeltaHexTextBox = New System.Windows.Forms.TextBox()
        Me.EqualizeTimeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.EqualizeTimeDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.EqualizeTimeHexTextBox = New System.Windows.Forms.TextBox()
        Me.ENEqualizeCellsCheckBox = New System.Windows.Forms.CheckBox()
        Me.EqualizeCellsCheckBox = New System.Windows.Forms.CheckBox()
        Me.LiFePO4RechargeKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LiFePO4RechargeTextBox = New System.Windows.Forms.TextBox()
        Me.LiFePO4RechargeHexTextBox = New System.Windows.Forms.TextBox()
        Me.superTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel17 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.JEITAT1DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.JEITAT1HexTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.JEITAT2DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.JEITAT2HexTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.JEITAT3DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.JEITAT3HexTextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.JEITAT4DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.JEITAT4HexTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.JEITAT5DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.JEITAT5HexTextBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.JEITAT6DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.JEITAT6HexTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita2DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.VfloatJeita2DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita2HexTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita2DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.IchargeJeita2DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita2HexTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita3DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.VfloatJeita3DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita3HexTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita3DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.IchargeJeita3DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita3HexTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita4DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.VfloatJeita4DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita4HexTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita4DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.IchargeJeita4DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita4HexTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita5DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.VfloatJeita5DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita5HexTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita5DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.IchargeJeita5DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita5HexTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita6DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.VfloatJeita6DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VfloatJeita6HexTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita6DecimalKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.IchargeJeita6DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IchargeJeita6HexTextBox = New System.Windows.Forms.TextBox()
        Me.superTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RiinTextBox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.RichargeTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RtTextBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.RuvcltopTextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RuvclbottomTextBox = New System.Windows.Forms.TextBox()
        Me.VinUVCLSettingKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.VinUVCLDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VinUVCLHexTextBox = New System.Windows.Forms.TextBox()
        Me.InputCurrentLimitKnobControl = New DevComponents.Instrumentation.KnobControl()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.InputCurrentLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.InputCurrentLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.EfficiencyComboBox = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NTCJumperComboBox = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.MeasurementSystemComboBox = New System.Windows.Forms.ComboBox()
        Me.ConfigurationGroupBox = New System.Windows.Forms.GroupBox()
        Me.SaveNameTextBox = New System.Windows.Forms.TextBox()
        Me.SaveNameDropdown = New System.Windows.Forms.ComboBox()
        Me.CommandStoreCurrent = New System.Windows.Forms.Button()
        Me.LoadNameDropDown = New System.Windows.Forms.ComboBox()
        Me.commandLoadStored = New System.Windows.Forms.Button()
        Me.commandDeleteStored = New System.Windows.Forms.Button()
        Me.superTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel19 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.VbatLoAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.VbatLoAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VbatLoAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.VbatHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.VbatHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VbatHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.VinLoAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.VinLoAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VinLoAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.VinHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.VinHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VinHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.VsysLoAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.VsysLoAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VsysLoAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.VsysHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.VsysHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.VsysHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.IinHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.IinHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IinHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.IbatLoAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.IbatLoAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.IbatLoAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.DieTempHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.DieTempHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.DieTempHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.BSRHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.BSRHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.BSRHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.NTCRatioHiAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.NTCRatioHiAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.NTCRatioHiAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.NTCRatioLoAlertLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.NTCRatioLoAlertLimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.NTCRatioLoAlertLimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.BSRTextBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CellBSRTextBox = New System.Windows.Forms.TextBox()
        Me.MeasSystemValidCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BatShortAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.BatteryMissingAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.MaxChargeTimeAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.CoverxAlertEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.TimerTermAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.NTCPauseCheckBox = New System.Windows.Forms.CheckBox()
        Me.CCCVAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrechargeAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.ChargerSuspAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.AbsorbChargeAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.EqualizeChargeAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.UVCLActiveAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.IinLimitAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.CCAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.CVAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.EnableemailCheckBox = New System.Windows.Forms.CheckBox()
        Me.emailAddressTextBox = New System.Windows.Forms.TextBox()
        Me.emailTestButton = New System.Windows.Forms.Button()
        Me.superTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel18 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.QPrescaleDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.QPrescaleHexTextBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.QDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.QHexTextBox = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.QPercentTextBox = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Q0DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.Q0EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Q100DecimalTextBox = New System.Windows.Forms.TextBox()
        Me.Q100EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.Q0LimitEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.Q0LimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.Q0LimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.Q100LimitEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.Q100LimitDecimalTextBox = New System.Windows.Forms.TextBox()
        Me.Q100LimitHexTextBox = New System.Windows.Forms.TextBox()
        Me.superTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.superTabControlPanel20 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.EnableRunningPlotCheckBox = New System.Windows.Forms.CheckBox()
        Me.RestartPlotButton = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PlotTimeTextbox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PlotVbatTextbox = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PlotIbatTextBox = New System.Windows.Forms.TextBox()
        Me.Chart2PageSetupButton = New System.Windows.Forms.Button()
        Me.Chart2PrintPreviewButton = New System.Windows.Forms.Button()
        Me.Chart2PrintButton = New System.Windows.Forms.Button()
        Me.Chart2ShowDialogueCheckbox = New System.Windows.Forms.CheckBox()
        Me.Chart2SaveButton = New System.Windows.Forms.Button()
        Me.superTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.EnableDummyCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.DummyVinTextBox = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.DummyUVCLTextBox = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.DummyVfloatTextBox = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DummyVbatTextBox = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.DummyIbatTextBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.DummyIinTextBox = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.DummyIinLimitTextBox = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DummyVsysTextBox = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.DummyStateTextBox = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.DummyStatusTextBox = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.DummySystemStatusTextBox = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.DummyDieTempTextBox = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.DummyBSRTextBox = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.DummyCHEMCELLTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Readregistertextbox = New System.Windows.Forms.MaskedTextBox()
        Me.Readdatatextbox = New System.Windows.Forms.TextBox()
        Me.Readregisterbutton = New System.Windows.Forms.Button()
        Me.Writeregistertextbox = New System.Windows.Forms.MaskedTextBox()
        Me.Writedatatextbox = New System.Windows.Forms.MaskedTextBox()
        Me.Writeregisterbutton = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.DegreeDecimalTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.DegreeCentigradeTextBox = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.SuperTabItem8 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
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
        '
        'superTabControl2
        '
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel15)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel16)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel17)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel4)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel19)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel18)
        Me.superTabControl2.Controls.Add(Me.superTabControlPanel20)
        Me.superTabControl2.Controls.Add(Me.SuperTabControlPanel1)
        Me.superTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.superTabControl2.Name = "superTabControl2"
        Me.superTabControl2.Size = New System.Drawing.Size(1010, 700)
        Me.superTabControl2.TabIndex = 0
        Me.superTabControl2.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.superTabItem1, Me.superTabItem2, Me.superTabItem3, Me.superTabItem4, Me.superTabItem5, Me.superTabItem6, Me.superTabItem7, Me.SuperTabItem8})
        Me.superTabControl2.SelectedTabIndex = 0
        '
        'superTabControlPanel15
        '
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
        Me.superTabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel15.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel15.Name = "superTabControlPanel15"
        Me.superTabControlPanel15.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel15.TabIndex = 0
        Me.superTabControlPanel15.TabItem = Me.superTabItem1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DashboardVBATGauge)
        Me.GroupBox1.Controls.Add(Me.DashboardDigVBATGauge)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(195, 250)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "VBAT (V)"
        '
        'DashboardVBATGauge
        '
        GaugeCircularScale1.MajorTickMarks.Interval = 2.0R
        GaugeCircularScale1.MaxValue = 20.0R
        GaugeCircularScale1.MinorTickMarks.Interval = 0.5R
        GaugeCircularScale1.MinValue = 0.0R
        GaugeCircularScale1.Name = "Scale1"
        GaugePointer1.Color = System.Drawing.Color.Green
        GaugePointer1.Name = "GreenPointer"
        GaugePointer2.Color = System.Drawing.Color.Red
        GaugePointer2.Name = "RedPointer"
        GaugePointer3.Color = System.Drawing.Color.Yellow
        GaugePointer3.Name = "YellowPointer"
        GaugePointer3.Visible = False
        GaugePointer4.Color = System.Drawing.Color.Blue
        GaugePointer4.Name = "BluePointer"
        GaugePointer4.Visible = False
        GaugeCircularScale1.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer1, GaugePointer2, GaugePointer3, GaugePointer4})
        Me.DashboardVBATGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale1})
        Me.DashboardVBATGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardVBATGauge.Name = "DashboardVBATGauge"
        Me.DashboardVBATGauge.Size = New System.Drawing.Size(183, 180)
        Me.DashboardVBATGauge.TabIndex = 0
        '
        'DashboardDigVBATGauge
        '
        NumericIndicator1.MaxValue = 99.999R
        NumericIndicator1.MinValue = 0.0R
        NumericIndicator1.Name = "NumericIndicator1"
        NumericIndicator1.NumberOfDecimals = 3
        NumericIndicator1.NumberOfDigits = 5
        Me.DashboardDigVBATGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator1})
        Me.DashboardDigVBATGauge.Location = New System.Drawing.Point(6, 203)
        Me.DashboardDigVBATGauge.Name = "DashboardDigVBATGauge"
        Me.DashboardDigVBATGauge.Size = New System.Drawing.Size(183, 40)
        Me.DashboardDigVBATGauge.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DashboardIBATGauge)
        Me.GroupBox2.Location = New System.Drawing.Point(207, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(195, 250)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "IBAT (A)"
        '
        'DashboardIBATGauge
        '
        GaugeCircularScale2.MajorTickMarks.Interval = 1.0R
        GaugeCircularScale2.MaxValue = 5.0R
        GaugeCircularScale2.MinorTickMarks.Interval = 0.25R
        GaugeCircularScale2.MinValue = 0.0R
        GaugeCircularScale2.Name = "Scale1"
        GaugePointer5.Color = System.Drawing.Color.Green
        GaugePointer5.Name = "Pointer1"
        GaugePointer6.Color = System.Drawing.Color.Red
        GaugePointer6.Name = "Pointer2"
        GaugeCircularScale2.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer5, GaugePointer6})
        NumericIndicator2.MaxValue = 99.999R
        NumericIndicator2.MinValue = 0.0R
        NumericIndicator2.Name = "NumericIndicator1"
        NumericIndicator2.NumberOfDecimals = 3
        NumericIndicator2.NumberOfDigits = 5
        Me.DashboardIBATGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale2})
        Me.DashboardIBATGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator2})
        Me.DashboardIBATGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardIBATGauge.Name = "DashboardIBATGauge"
        Me.DashboardIBATGauge.Size = New System.Drawing.Size(183, 224)
        Me.DashboardIBATGauge.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.DashboardVINGauge)
        Me.GroupBox5.Controls.Add(Me.DashboardDigVINGauge)
        Me.GroupBox5.Location = New System.Drawing.Point(408, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(195, 250)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "VIN (V)"
        '
        'DashboardVINGauge
        '
        GaugeCircularScale3.MajorTickMarks.Interval = 5.0R
        GaugeCircularScale3.MaxValue = 40.0R
        GaugeCircularScale3.MinorTickMarks.Interval = 1.0R
        GaugeCircularScale3.MinValue = 0.0R
        GaugeCircularScale3.Name = "Scale1"
        GaugePointer7.Color = System.Drawing.Color.Green
        GaugePointer7.Name = "Pointer1"
        GaugePointer8.Color = System.Drawing.Color.Red
        GaugePointer8.Name = "Pointer2"
        GaugePointer9.Color = System.Drawing.Color.Blue
        GaugePointer9.Name = "Pointer3"
        GaugeCircularScale3.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer7, GaugePointer8, GaugePointer9})
        Me.DashboardVINGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale3})
        Me.DashboardVINGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardVINGauge.Name = "DashboardVINGauge"
        Me.DashboardVINGauge.Size = New System.Drawing.Size(183, 180)
        Me.DashboardVINGauge.TabIndex = 0
        '
        'DashboardDigVINGauge
        '
        NumericIndicator3.MaxValue = 99.999R
        NumericIndicator3.MinValue = 0.0R
        NumericIndicator3.Name = "NumericIndicator1"
        NumericIndicator3.NumberOfDecimals = 2
        NumericIndicator3.NumberOfDigits = 5
        Me.DashboardDigVINGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator3})
        Me.DashboardDigVINGauge.Location = New System.Drawing.Point(6, 203)
        Me.DashboardDigVINGauge.Name = "DashboardDigVINGauge"
        Me.DashboardDigVINGauge.Size = New System.Drawing.Size(183, 40)
        Me.DashboardDigVINGauge.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.DashboardIINGauge)
        Me.GroupBox6.Location = New System.Drawing.Point(609, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(195, 250)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "IIN (A)"
        '
        'DashboardIINGauge
        '
        GaugeCircularScale4.MajorTickMarks.Interval = 1.0R
        GaugeCircularScale4.MaxValue = 5.0R
        GaugeCircularScale4.MinorTickMarks.Interval = 0.25R
        GaugeCircularScale4.MinValue = 0.0R
        GaugeCircularScale4.Name = "Scale1"
        GaugePointer10.Color = System.Drawing.Color.Green
        GaugePointer10.Name = "Pointer1"
        GaugePointer11.Color = System.Drawing.Color.Red
        GaugePointer11.Name = "Pointer2"
        GaugeCircularScale4.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer10, GaugePointer11})
        NumericIndicator4.MaxValue = 99.999R
        NumericIndicator4.MinValue = 0.0R
        NumericIndicator4.Name = "NumericIndicator1"
        NumericIndicator4.NumberOfDecimals = 3
        NumericIndicator4.NumberOfDigits = 5
        Me.DashboardIINGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale4})
        Me.DashboardIINGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator4})
        Me.DashboardIINGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardIINGauge.Name = "DashboardIINGauge"
        Me.DashboardIINGauge.Size = New System.Drawing.Size(183, 224)
        Me.DashboardIINGauge.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DashboardVSYSGauge)
        Me.GroupBox7.Controls.Add(Me.DashboardDigVSYSGauge)
        Me.GroupBox7.Location = New System.Drawing.Point(810, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(190, 250)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "VSYS (V)"
        '
        'DashboardVSYSGauge
        '
        GaugeCircularScale5.MajorTickMarks.Interval = 5.0R
        GaugeCircularScale5.MaxValue = 40.0R
        GaugeCircularScale5.MinorTickMarks.Interval = 1.0R
        GaugeCircularScale5.MinValue = 0.0R
        GaugeCircularScale5.Name = "Scale1"
        GaugePointer12.Color = System.Drawing.Color.Green
        GaugePointer12.Name = "Pointer1"
        GaugeCircularScale5.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer12})
        Me.DashboardVSYSGauge.CircularScales.AddRange(New DevComponents.Instrumentation.GaugeCircularScale() {GaugeCircularScale5})
        Me.DashboardVSYSGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardVSYSGauge.Name = "DashboardVSYSGauge"
        Me.DashboardVSYSGauge.Size = New System.Drawing.Size(178, 180)
        Me.DashboardVSYSGauge.TabIndex = 0
        '
        'DashboardDigVSYSGauge
        '
        NumericIndicator5.MaxValue = 99.999R
        NumericIndicator5.MinValue = 0.0R
        NumericIndicator5.Name = "NumericIndicator1"
        NumericIndicator5.NumberOfDecimals = 2
        NumericIndicator5.NumberOfDigits = 5
        Me.DashboardDigVSYSGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator5})
        Me.DashboardDigVSYSGauge.Location = New System.Drawing.Point(6, 203)
        Me.DashboardDigVSYSGauge.Name = "DashboardDigVSYSGauge"
        Me.DashboardDigVSYSGauge.Size = New System.Drawing.Size(178, 40)
        Me.DashboardDigVSYSGauge.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DashboardISYSGauge)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 262)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(195, 80)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ISYS (A)"
        '
        'DashboardISYSGauge
        '
        NumericIndicator6.MaxValue = 99.999R
        NumericIndicator6.MinValue = 0.0R
        NumericIndicator6.Name = "NumericIndicator1"
        NumericIndicator6.NumberOfDecimals = 3
        NumericIndicator6.NumberOfDigits = 5
        Me.DashboardISYSGauge.GaugeItems.AddRange(New DevComponents.Instrumentation.GaugeItem() {NumericIndicator6})
        Me.DashboardISYSGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardISYSGauge.Name = "DashboardISYSGauge"
        Me.DashboardISYSGauge.Size = New System.Drawing.Size(183, 54)
        Me.DashboardISYSGauge.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.DashboardNTCGauge)
        Me.GroupBox9.Controls.Add(Me.CurrentAmbientTemptextbox)
        Me.GroupBox9.Location = New System.Drawing.Point(207, 262)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(260, 80)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ambient temperature (°C)"
        '
        'DashboardNTCGauge
        '
        GaugeLinearScale1.MajorTickMarks.Interval = 20.0R
        GaugeLinearScale1.MaxValue = 100.0R
        GaugeLinearScale1.MinorTickMarks.Interval = 5.0R
        GaugeLinearScale1.MinValue = -20.0R
        GaugeLinearScale1.Name = "Scale1"
        GaugePointer13.Color = System.Drawing.Color.Green
        GaugePointer13.Name = "Pointer1"
        GaugeLinearScale1.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer13})
        Me.DashboardNTCGauge.LinearScales.AddRange(New DevComponents.Instrumentation.GaugeLinearScale() {GaugeLinearScale1})
        Me.DashboardNTCGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardNTCGauge.Name = "DashboardNTCGauge"
        Me.DashboardNTCGauge.Size = New System.Drawing.Size(180, 54)
        Me.DashboardNTCGauge.TabIndex = 0
        '
        'CurrentAmbientTemptextbox
        '
        Me.CurrentAmbientTemptextbox.Location = New System.Drawing.Point(194, 36)
        Me.CurrentAmbientTemptextbox.Name = "CurrentAmbientTemptextbox"
        Me.CurrentAmbientTemptextbox.Size = New System.Drawing.Size(55, 20)
        Me.CurrentAmbientTemptextbox.TabIndex = 1
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.DashboarddieGauge)
        Me.GroupBox10.Controls.Add(Me.DieTempLabel)
        Me.GroupBox10.Location = New System.Drawing.Point(473, 262)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(230, 80)
        Me.GroupBox10.TabIndex = 7
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Die temperature"
        '
        'DashboarddieGauge
        '
        GaugeLinearScale2.MajorTickMarks.Interval = 20.0R
        GaugeLinearScale2.MaxValue = 150.0R
        GaugeLinearScale2.MinorTickMarks.Interval = 5.0R
        GaugeLinearScale2.MinValue = -40.0R
        GaugeLinearScale2.Name = "Scale1"
        GaugePointer14.Color = System.Drawing.Color.Green
        GaugePointer14.Name = "Pointer1"
        GaugeLinearScale2.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer14})
        Me.DashboarddieGauge.LinearScales.AddRange(New DevComponents.Instrumentation.GaugeLinearScale() {GaugeLinearScale2})
        Me.DashboarddieGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboarddieGauge.Name = "DashboarddieGauge"
        Me.DashboarddieGauge.Size = New System.Drawing.Size(160, 54)
        Me.DashboarddieGauge.TabIndex = 0
        '
        'DieTempLabel
        '
        Me.DieTempLabel.AutoSize = True
        Me.DieTempLabel.Location = New System.Drawing.Point(172, 39)
        Me.DieTempLabel.Name = "DieTempLabel"
        Me.DieTempLabel.Size = New System.Drawing.Size(30, 13)
        Me.DieTempLabel.TabIndex = 1
        Me.DieTempLabel.Text = "0 °C"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.DashboardGasGauge)
        Me.GroupBox14.Controls.Add(Me.QOnOffswitch)
        Me.GroupBox14.Location = New System.Drawing.Point(709, 262)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(291, 80)
        Me.GroupBox14.TabIndex = 8
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Coulomb counter (%)"
        '
        'DashboardGasGauge
        '
        GaugeLinearScale3.MajorTickMarks.Interval = 20.0R
        GaugeLinearScale3.MaxValue = 100.0R
        GaugeLinearScale3.MinorTickMarks.Interval = 5.0R
        GaugeLinearScale3.MinValue = 0.0R
        GaugeLinearScale3.Name = "Scale1"
        GaugePointer15.Color = System.Drawing.Color.Green
        GaugePointer15.Name = "Pointer1"
        GaugeLinearScale3.Pointers.AddRange(New DevComponents.Instrumentation.GaugePointer() {GaugePointer15})
        Me.DashboardGasGauge.LinearScales.AddRange(New DevComponents.Instrumentation.GaugeLinearScale() {GaugeLinearScale3})
        Me.DashboardGasGauge.Location = New System.Drawing.Point(6, 19)
        Me.DashboardGasGauge.Name = "DashboardGasGauge"
        Me.DashboardGasGauge.Size = New System.Drawing.Size(190, 54)
        Me.DashboardGasGauge.TabIndex = 0
        '
        'QOnOffswitch
        '
        Me.QOnOffswitch.Location = New System.Drawing.Point(204, 33)
        Me.QOnOffswitch.Name = "QOnOffswitch"
        Me.QOnOffswitch.Size = New System.Drawing.Size(75, 24)
        Me.QOnOffswitch.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEx1.Location = New System.Drawing.Point(6, 350)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(242, 30)
        Me.PanelEx1.TabIndex = 9
        '
        'PanelEx2
        '
        Me.PanelEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEx2.Location = New System.Drawing.Point(254, 350)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(242, 30)
        Me.PanelEx2.TabIndex = 10
        '
        'ChargerStatePanelEx
        '
        Me.ChargerStatePanelEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChargerStatePanelEx.Location = New System.Drawing.Point(502, 350)
        Me.ChargerStatePanelEx.Name = "ChargerStatePanelEx"
        Me.ChargerStatePanelEx.Size = New System.Drawing.Size(242, 30)
        Me.ChargerStatePanelEx.TabIndex = 11
        '
        'ChargerStatusPanelEx
        '
        Me.ChargerStatusPanelEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChargerStatusPanelEx.Location = New System.Drawing.Point(750, 350)
        Me.ChargerStatusPanelEx.Name = "ChargerStatusPanelEx"
        Me.ChargerStatusPanelEx.Size = New System.Drawing.Size(250, 30)
        Me.ChargerStatusPanelEx.TabIndex = 12
        '
        'GroupBox12
        '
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
        Me.GroupBox12.Location = New System.Drawing.Point(6, 388)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(510, 115)
        Me.GroupBox12.TabIndex = 13
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "System status"
        '
        'ChargerEnabledCheckBox
        '
        Me.ChargerEnabledCheckBox.AutoCheck = False
        Me.ChargerEnabledCheckBox.AutoSize = True
        Me.ChargerEnabledCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.ChargerEnabledCheckBox.Name = "ChargerEnabledCheckBox"
        Me.ChargerEnabledCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.ChargerEnabledCheckBox.TabIndex = 0
        Me.ChargerEnabledCheckBox.Text = "Charger enabled"
        Me.ChargerEnabledCheckBox.UseVisualStyleBackColor = True
        '
        'MPPTEnCheckBox
        '
        Me.MPPTEnCheckBox.AutoCheck = False
        Me.MPPTEnCheckBox.AutoSize = True
        Me.MPPTEnCheckBox.Location = New System.Drawing.Point(10, 42)
        Me.MPPTEnCheckBox.Name = "MPPTEnCheckBox"
        Me.MPPTEnCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.MPPTEnCheckBox.TabIndex = 1
        Me.MPPTEnCheckBox.Text = "MPPT enabled"
        Me.MPPTEnCheckBox.UseVisualStyleBackColor = True
        '
        'EqRequestedCheckBox
        '
        Me.EqRequestedCheckBox.AutoCheck = False
        Me.EqRequestedCheckBox.AutoSize = True
        Me.EqRequestedCheckBox.Location = New System.Drawing.Point(10, 64)
        Me.EqRequestedCheckBox.Name = "EqRequestedCheckBox"
        Me.EqRequestedCheckBox.Size = New System.Drawing.Size(141, 17)
        Me.EqRequestedCheckBox.TabIndex = 2
        Me.EqRequestedCheckBox.Text = "Equalize requested"
        Me.EqRequestedCheckBox.UseVisualStyleBackColor = True
        '
        'DRVccCheckBox
        '
        Me.DRVccCheckBox.AutoCheck = False
        Me.DRVccCheckBox.AutoSize = True
        Me.DRVccCheckBox.Location = New System.Drawing.Point(10, 86)
        Me.DRVccCheckBox.Name = "DRVccCheckBox"
        Me.DRVccCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.DRVccCheckBox.TabIndex = 3
        Me.DRVccCheckBox.Text = "DRVCC good"
        Me.DRVccCheckBox.UseVisualStyleBackColor = True
        '
        'CellCountErrorCheckBox
        '
        Me.CellCountErrorCheckBox.AutoCheck = False
        Me.CellCountErrorCheckBox.AutoSize = True
        Me.CellCountErrorCheckBox.Location = New System.Drawing.Point(175, 20)
        Me.CellCountErrorCheckBox.Name = "CellCountErrorCheckBox"
        Me.CellCountErrorCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.CellCountErrorCheckBox.TabIndex = 4
        Me.CellCountErrorCheckBox.Text = "Cell count error"
        Me.CellCountErrorCheckBox.UseVisualStyleBackColor = True
        '
        'OKtoChargeCheckBox
        '
        Me.OKtoChargeCheckBox.AutoCheck = False
        Me.OKtoChargeCheckBox.AutoSize = True
        Me.OKtoChargeCheckBox.Location = New System.Drawing.Point(175, 42)
        Me.OKtoChargeCheckBox.Name = "OKtoChargeCheckBox"
        Me.OKtoChargeCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.OKtoChargeCheckBox.TabIndex = 5
        Me.OKtoChargeCheckBox.Text = "OK to charge"
        Me.OKtoChargeCheckBox.UseVisualStyleBackColor = True
        '
        'NoRtCheckBox
        '
        Me.NoRtCheckBox.AutoCheck = False
        Me.NoRtCheckBox.AutoSize = True
        Me.NoRtCheckBox.Location = New System.Drawing.Point(175, 64)
        Me.NoRtCheckBox.Name = "NoRtCheckBox"
        Me.NoRtCheckBox.Size = New System.Drawing.Size(56, 17)
        Me.NoRtCheckBox.TabIndex = 6
        Me.NoRtCheckBox.Text = "No RT"
        Me.NoRtCheckBox.UseVisualStyleBackColor = True
        '
        'TSDCheckBox
        '
        Me.TSDCheckBox.AutoCheck = False
        Me.TSDCheckBox.AutoSize = True
        Me.TSDCheckBox.Location = New System.Drawing.Point(175, 86)
        Me.TSDCheckBox.Name = "TSDCheckBox"
        Me.TSDCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.TSDCheckBox.TabIndex = 7
        Me.TSDCheckBox.Text = "Thermal shutdown"
        Me.TSDCheckBox.UseVisualStyleBackColor = True
        '
        'VinOVLOCheckBox
        '
        Me.VinOVLOCheckBox.AutoCheck = False
        Me.VinOVLOCheckBox.AutoSize = True
        Me.VinOVLOCheckBox.Location = New System.Drawing.Point(340, 20)
        Me.VinOVLOCheckBox.Name = "VinOVLOCheckBox"
        Me.VinOVLOCheckBox.Size = New System.Drawing.Size(76, 17)
        Me.VinOVLOCheckBox.TabIndex = 8
        Me.VinOVLOCheckBox.Text = "VIN OVLO"
        Me.VinOVLOCheckBox.UseVisualStyleBackColor = True
        '
        'gtVbatCheckBox
        '
        Me.gtVbatCheckBox.AutoCheck = False
        Me.gtVbatCheckBox.AutoSize = True
        Me.gtVbatCheckBox.Location = New System.Drawing.Point(340, 42)
        Me.gtVbatCheckBox.Name = "gtVbatCheckBox"
        Me.gtVbatCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.gtVbatCheckBox.TabIndex = 9
        Me.gtVbatCheckBox.Text = "VIN > VBAT"
        Me.gtVbatCheckBox.UseVisualStyleBackColor = True
        '
        'gt4p3VCheckBox
        '
        Me.gt4p3VCheckBox.AutoCheck = False
        Me.gt4p3VCheckBox.AutoSize = True
        Me.gt4p3VCheckBox.Location = New System.Drawing.Point(340, 64)
        Me.gt4p3VCheckBox.Name = "gt4p3VCheckBox"
        Me.gt4p3VCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.gt4p3VCheckBox.TabIndex = 10
        Me.gt4p3VCheckBox.Text = "INTVCC > 4.3 V"
        Me.gt4p3VCheckBox.UseVisualStyleBackColor = True
        '
        'gt2p8VCheckBox
        '
        Me.gt2p8VCheckBox.AutoCheck = False
        Me.gt2p8VCheckBox.AutoSize = True
        Me.gt2p8VCheckBox.Location = New System.Drawing.Point(340, 86)
        Me.gt2p8VCheckBox.Name = "gt2p8VCheckBox"
        Me.gt2p8VCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.gt2p8VCheckBox.TabIndex = 11
        Me.gt2p8VCheckBox.Text = "INTVCC > 2.8 V"
        Me.gt2p8VCheckBox.UseVisualStyleBackColor = True
        '
        'SMBAlertListComboBox
        '
        Me.SMBAlertListComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SMBAlertListComboBox.FormattingEnabled = True
        Me.SMBAlertListComboBox.Location = New System.Drawing.Point(530, 396)
        Me.SMBAlertListComboBox.Name = "SMBAlertListComboBox"
        Me.SMBAlertListComboBox.Size = New System.Drawing.Size(330, 21)
        Me.SMBAlertListComboBox.TabIndex = 14
        '
        'SMBAlertClearButton
        '
        Me.SMBAlertClearButton.Location = New System.Drawing.Point(870, 395)
        Me.SMBAlertClearButton.Name = "SMBAlertClearButton"
        Me.SMBAlertClearButton.Size = New System.Drawing.Size(110, 23)
        Me.SMBAlertClearButton.TabIndex = 15
        Me.SMBAlertClearButton.Text = "Clear alerts"
        Me.SMBAlertClearButton.UseVisualStyleBackColor = True
        '
        'BSRReadcomboBox
        '
        Me.BSRReadcomboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BSRReadcomboBox.FormattingEnabled = True
        Me.BSRReadcomboBox.Location = New System.Drawing.Point(530, 431)
        Me.BSRReadcomboBox.Name = "BSRReadcomboBox"
        Me.BSRReadcomboBox.Size = New System.Drawing.Size(330, 21)
        Me.BSRReadcomboBox.TabIndex = 16
        '
        'BSRSnapshotButton
        '
        Me.BSRSnapshotButton.Location = New System.Drawing.Point(870, 430)
        Me.BSRSnapshotButton.Name = "BSRSnapshotButton"
        Me.BSRSnapshotButton.Size = New System.Drawing.Size(110, 23)
        Me.BSRSnapshotButton.TabIndex = 17
        Me.BSRSnapshotButton.Text = "BSR snapshot"
        Me.BSRSnapshotButton.UseVisualStyleBackColor = True
        '
        'cmdQSView
        '
        Me.cmdQSView.Location = New System.Drawing.Point(530, 470)
        Me.cmdQSView.Name = "cmdQSView"
        Me.cmdQSView.Size = New System.Drawing.Size(130, 23)
        Me.cmdQSView.TabIndex = 18
        Me.cmdQSView.Text = "Quick start guide"
        Me.cmdQSView.UseVisualStyleBackColor = True
        '
        'superTabControlPanel16
        '
        Me.superTabControlPanel16.Controls.Add(Me.ChargeGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.TerminationGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.AbsorptionGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.EqualizationGroupBox)
        Me.superTabControlPanel16.Controls.Add(Me.LiFePO4RechargeKnobControl)
        Me.superTabControlPanel16.Controls.Add(Me.Label9)
        Me.superTabControlPanel16.Controls.Add(Me.LiFePO4RechargeTextBox)
        Me.superTabControlPanel16.Controls.Add(Me.LiFePO4RechargeHexTextBox)
        Me.superTabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel16.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel16.Name = "superTabControlPanel16"
        Me.superTabControlPanel16.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel16.TabIndex = 1
        Me.superTabControlPanel16.TabItem = Me.superTabItem2
        '
        'ChargeGroupBox
        '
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
        Me.ChargeGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.ChargeGroupBox.Name = "ChargeGroupBox"
        Me.ChargeGroupBox.Size = New System.Drawing.Size(270, 216)
        Me.ChargeGroupBox.TabIndex = 0
        Me.ChargeGroupBox.TabStop = False
        Me.ChargeGroupBox.Text = "Charge control"
        '
        'TargetVfloatKnobControl
        '
        Me.TargetVfloatKnobControl.Location = New System.Drawing.Point(33, 19)
        Me.TargetVfloatKnobControl.Name = "TargetVfloatKnobControl"
        Me.TargetVfloatKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.TargetVfloatKnobControl.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vfloat, pack (V)"
        '
        'TargetVfloatDecimalTextBox
        '
        Me.TargetVfloatDecimalTextBox.Location = New System.Drawing.Point(8, 111)
        Me.TargetVfloatDecimalTextBox.Name = "TargetVfloatDecimalTextBox"
        Me.TargetVfloatDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.TargetVfloatDecimalTextBox.TabIndex = 2
        '
        'TargetVfloatHexTextBox
        '
        Me.TargetVfloatHexTextBox.Location = New System.Drawing.Point(72, 111)
        Me.TargetVfloatHexTextBox.Name = "TargetVfloatHexTextBox"
        Me.TargetVfloatHexTextBox.ReadOnly = True
        Me.TargetVfloatHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.TargetVfloatHexTextBox.TabIndex = 3
        Me.TargetVfloatHexTextBox.TabStop = False
        '
        'TargetIChargeKnobControl
        '
        Me.TargetIChargeKnobControl.Location = New System.Drawing.Point(163, 19)
        Me.TargetIChargeKnobControl.Name = "TargetIChargeKnobControl"
        Me.TargetIChargeKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.TargetIChargeKnobControl.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(138, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Charge current (A)"
        '
        'TargetIChargeDecimalTextBox
        '
        Me.TargetIChargeDecimalTextBox.Location = New System.Drawing.Point(138, 111)
        Me.TargetIChargeDecimalTextBox.Name = "TargetIChargeDecimalTextBox"
        Me.TargetIChargeDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.TargetIChargeDecimalTextBox.TabIndex = 6
        '
        'TargetIChargeHexTextBox
        '
        Me.TargetIChargeHexTextBox.Location = New System.Drawing.Point(202, 111)
        Me.TargetIChargeHexTextBox.Name = "TargetIChargeHexTextBox"
        Me.TargetIChargeHexTextBox.ReadOnly = True
        Me.TargetIChargeHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.TargetIChargeHexTextBox.TabIndex = 7
        Me.TargetIChargeHexTextBox.TabStop = False
        '
        'ENJeitaCheckBox
        '
        Me.ENJeitaCheckBox.AutoSize = True
        Me.ENJeitaCheckBox.Location = New System.Drawing.Point(8, 140)
        Me.ENJeitaCheckBox.Name = "ENJeitaCheckBox"
        Me.ENJeitaCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.ENJeitaCheckBox.TabIndex = 8
        Me.ENJeitaCheckBox.Text = "Enable JEITA"
        Me.ENJeitaCheckBox.UseVisualStyleBackColor = True
        '
        'ENPbAcidTempcompCheckBox
        '
        Me.ENPbAcidTempcompCheckBox.AutoSize = True
        Me.ENPbAcidTempcompCheckBox.Location = New System.Drawing.Point(8, 163)
        Me.ENPbAcidTempcompCheckBox.Name = "ENPbAcidTempcompCheckBox"
        Me.ENPbAcidTempcompCheckBox.Size = New System.Drawing.Size(245, 17)
        Me.ENPbAcidTempcompCheckBox.TabIndex = 9
        Me.ENPbAcidTempcompCheckBox.Text = "Lead-acid temperature compensation"
        Me.ENPbAcidTempcompCheckBox.UseVisualStyleBackColor = True
        '
        'SuspendChargerCheckBox
        '
        Me.SuspendChargerCheckBox.AutoSize = True
        Me.SuspendChargerCheckBox.Location = New System.Drawing.Point(8, 186)
        Me.SuspendChargerCheckBox.Name = "SuspendChargerCheckBox"
        Me.SuspendChargerCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.SuspendChargerCheckBox.TabIndex = 10
        Me.SuspendChargerCheckBox.Text = "Suspend charger"
        Me.SuspendChargerCheckBox.UseVisualStyleBackColor = True
        '
        'TerminationGroupBox
        '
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
        Me.TerminationGroupBox.Location = New System.Drawing.Point(282, 6)
        Me.TerminationGroupBox.Name = "TerminationGroupBox"
        Me.TerminationGroupBox.Size = New System.Drawing.Size(387, 140)
        Me.TerminationGroupBox.TabIndex = 1
        Me.TerminationGroupBox.TabStop = False
        Me.TerminationGroupBox.Text = "Charge termination"
        '
        'CoverxKnobControl
        '
        Me.CoverxKnobControl.Location = New System.Drawing.Point(31, 19)
        Me.CoverxKnobControl.Name = "CoverxKnobControl"
        Me.CoverxKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.CoverxKnobControl.TabIndex = 0
        '
        'EnCoverxterminationCheckBox
        '
        Me.EnCoverxterminationCheckBox.AutoSize = True
        Me.EnCoverxterminationCheckBox.Location = New System.Drawing.Point(6, 91)
        Me.EnCoverxterminationCheckBox.Name = "EnCoverxterminationCheckBox"
        Me.EnCoverxterminationCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.EnCoverxterminationCheckBox.TabIndex = 1
        Me.EnCoverxterminationCheckBox.Text = "Enable C/x"
        Me.EnCoverxterminationCheckBox.UseVisualStyleBackColor = True
        '
        'CoverxPercentTextBox
        '
        Me.CoverxPercentTextBox.Location = New System.Drawing.Point(6, 111)
        Me.CoverxPercentTextBox.Name = "CoverxPercentTextBox"
        Me.CoverxPercentTextBox.Size = New System.Drawing.Size(60, 20)
        Me.CoverxPercentTextBox.TabIndex = 2
        '
        'CoverxHexTextBox
        '
        Me.CoverxHexTextBox.Location = New System.Drawing.Point(70, 111)
        Me.CoverxHexTextBox.Name = "CoverxHexTextBox"
        Me.CoverxHexTextBox.ReadOnly = True
        Me.CoverxHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.CoverxHexTextBox.TabIndex = 3
        Me.CoverxHexTextBox.TabStop = False
        '
        'MaxFloatTimeKnobControl
        '
        Me.MaxFloatTimeKnobControl.Location = New System.Drawing.Point(155, 19)
        Me.MaxFloatTimeKnobControl.Name = "MaxFloatTimeKnobControl"
        Me.MaxFloatTimeKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.MaxFloatTimeKnobControl.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(130, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Max CV time (h)"
        '
        'MaxFloatTimeTextBox
        '
        Me.MaxFloatTimeTextBox.Location = New System.Drawing.Point(130, 111)
        Me.MaxFloatTimeTextBox.Name = "MaxFloatTimeTextBox"
        Me.MaxFloatTimeTextBox.Size = New System.Drawing.Size(60, 20)
        Me.MaxFloatTimeTextBox.TabIndex = 6
        '
        'MaxFloatTimeHexTextBox
        '
        Me.MaxFloatTimeHexTextBox.Location = New System.Drawing.Point(194, 111)
        Me.MaxFloatTimeHexTextBox.Name = "MaxFloatTimeHexTextBox"
        Me.MaxFloatTimeHexTextBox.ReadOnly = True
        Me.MaxFloatTimeHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.MaxFloatTimeHexTextBox.TabIndex = 7
        Me.MaxFloatTimeHexTextBox.TabStop = False
        '
        'MaxChargeTimeKnobControl
        '
        Me.MaxChargeTimeKnobControl.Location = New System.Drawing.Point(279, 19)
        Me.MaxChargeTimeKnobControl.Name = "MaxChargeTimeKnobControl"
        Me.MaxChargeTimeKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.MaxChargeTimeKnobControl.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(254, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Max charge time (h)"
        '
        'MaxChargeTimeTextBox
        '
        Me.MaxChargeTimeTextBox.Location = New System.Drawing.Point(254, 111)
        Me.MaxChargeTimeTextBox.Name = "MaxChargeTimeTextBox"
        Me.MaxChargeTimeTextBox.Size = New System.Drawing.Size(60, 20)
        Me.MaxChargeTimeTextBox.TabIndex = 10
        '
        'MaxChargeTimeHexTextBox
        '
        Me.MaxChargeTimeHexTextBox.Location = New System.Drawing.Point(318, 111)
        Me.MaxChargeTimeHexTextBox.Name = "MaxChargeTimeHexTextBox"
        Me.MaxChargeTimeHexTextBox.ReadOnly = True
        Me.MaxChargeTimeHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.MaxChargeTimeHexTextBox.TabIndex = 11
        Me.MaxChargeTimeHexTextBox.TabStop = False
        '
        'AbsorptionGroupBox
        '
        Me.AbsorptionGroupBox.Controls.Add(Me.VabsorbDeltaKnobControl)
        Me.AbsorptionGroupBox.Controls.Add(Me.Label5)
        Me.AbsorptionGroupBox.Controls.Add(Me.VabsorbDeltaTextBox)
        Me.AbsorptionGroupBox.Controls.Add(Me.VabsorbDeltaHexTextBox)
        Me.AbsorptionGroupBox.Controls.Add(Me.MaxAbsorbTimeKnobControl)
        Me.AbsorptionGroupBox.Controls.Add(Me.Label6)
        Me.AbsorptionGroupBox.Controls.Add(Me.MaxAbsorbTimeTextBox)
        Me.AbsorptionGroupBox.Controls.Add(Me.MaxAbsorbTimeHexTextBox)
        Me.AbsorptionGroupBox.Location = New System.Drawing.Point(675, 6)
        Me.AbsorptionGroupBox.Name = "AbsorptionGroupBox"
        Me.AbsorptionGroupBox.Size = New System.Drawing.Size(280, 140)
        Me.AbsorptionGroupBox.TabIndex = 2
        Me.AbsorptionGroupBox.TabStop = False
        Me.AbsorptionGroupBox.Text = "Charge absorption"
        '
        'VabsorbDeltaKnobControl
        '
        Me.VabsorbDeltaKnobControl.Location = New System.Drawing.Point(31, 19)
        Me.VabsorbDeltaKnobControl.Name = "VabsorbDeltaKnobControl"
        Me.VabsorbDeltaKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.VabsorbDeltaKnobControl.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Vabsorb delta (V)"
        '
        'VabsorbDeltaTextBox
        '
        Me.VabsorbDeltaTextBox.Location = New System.Drawing.Point(6, 111)
        Me.VabsorbDeltaTextBox.Name = "VabsorbDeltaTextBox"
        Me.VabsorbDeltaTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VabsorbDeltaTextBox.TabIndex = 2
        '
        'VabsorbDeltaHexTextBox
        '
        Me.VabsorbDeltaHexTextBox.Location = New System.Drawing.Point(70, 111)
        Me.VabsorbDeltaHexTextBox.Name = "VabsorbDeltaHexTextBox"
        Me.VabsorbDeltaHexTextBox.ReadOnly = True
        Me.VabsorbDeltaHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VabsorbDeltaHexTextBox.TabIndex = 3
        Me.VabsorbDeltaHexTextBox.TabStop = False
        '
        'MaxAbsorbTimeKnobControl
        '
        Me.MaxAbsorbTimeKnobControl.Location = New System.Drawing.Point(171, 19)
        Me.MaxAbsorbTimeKnobControl.Name = "MaxAbsorbTimeKnobControl"
        Me.MaxAbsorbTimeKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.MaxAbsorbTimeKnobControl.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(146, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Max absorb time (h)"
        '
        'MaxAbsorbTimeTextBox
        '
        Me.MaxAbsorbTimeTextBox.Location = New System.Drawing.Point(146, 111)
        Me.MaxAbsorbTimeTextBox.Name = "MaxAbsorbTimeTextBox"
        Me.MaxAbsorbTimeTextBox.Size = New System.Drawing.Size(60, 20)
        Me.MaxAbsorbTimeTextBox.TabIndex = 6
        '
        'MaxAbsorbTimeHexTextBox
        '
        Me.MaxAbsorbTimeHexTextBox.Location = New System.Drawing.Point(210, 111)
        Me.MaxAbsorbTimeHexTextBox.Name = "MaxAbsorbTimeHexTextBox"
        Me.MaxAbsorbTimeHexTextBox.ReadOnly = True
        Me.MaxAbsorbTimeHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.MaxAbsorbTimeHexTextBox.TabIndex = 7
        Me.MaxAbsorbTimeHexTextBox.TabStop = False
        '
        'EqualizationGroupBox
        '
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
        Me.EqualizationGroupBox.Location = New System.Drawing.Point(282, 152)
        Me.EqualizationGroupBox.Name = "EqualizationGroupBox"
        Me.EqualizationGroupBox.Size = New System.Drawing.Size(272, 168)
        Me.EqualizationGroupBox.TabIndex = 3
        Me.EqualizationGroupBox.TabStop = False
        Me.EqualizationGroupBox.Text = "Equalization"
        '
        'VequalizeDeltaKnobControl
        '
        Me.VequalizeDeltaKnobControl.Location = New System.Drawing.Point(31, 19)
        Me.VequalizeDeltaKnobControl.Name = "VequalizeDeltaKnobControl"
        Me.VequalizeDeltaKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.VequalizeDeltaKnobControl.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Vequalize delta (V)"
        '
        'VequalizeDeltaDecimalTextBox
        '
        Me.VequalizeDeltaDecimalTextBox.Location = New System.Drawing.Point(6, 111)
        Me.VequalizeDeltaDecimalTextBox.Name = "VequalizeDeltaDecimalTextBox"
        Me.VequalizeDeltaDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VequalizeDeltaDecimalTextBox.TabIndex = 2
        '
        'VequalizeDeltaHexTextBox
        '
        Me.VequalizeDeltaHexTextBox.Location = New System.Drawing.Point(70, 111)
        Me.VequalizeDeltaHexTextBox.Name = "VequalizeDeltaHexTextBox"
        Me.VequalizeDeltaHexTextBox.ReadOnly = True
        Me.VequalizeDeltaHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VequalizeDeltaHexTextBox.TabIndex = 3
        Me.VequalizeDeltaHexTextBox.TabStop = False
        '
        'EqualizeTimeKnobControl
        '
        Me.EqualizeTimeKnobControl.Location = New System.Drawing.Point(171, 19)
        Me.EqualizeTimeKnobControl.Name = "EqualizeTimeKnobControl"
        Me.EqualizeTimeKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.EqualizeTimeKnobControl.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(146, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Equalize time (h)"
        '
        'EqualizeTimeDecimalTextBox
        '
        Me.EqualizeTimeDecimalTextBox.Location = New System.Drawing.Point(146, 111)
        Me.EqualizeTimeDecimalTextBox.Name = "EqualizeTimeDecimalTextBox"
        Me.EqualizeTimeDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.EqualizeTimeDecimalTextBox.TabIndex = 6
        '
        'EqualizeTimeHexTextBox
        '
        Me.EqualizeTimeHexTextBox.Location = New System.Drawing.Point(210, 111)
        Me.EqualizeTimeHexTextBox.Name = "EqualizeTimeHexTextBox"
        Me.EqualizeTimeHexTextBox.ReadOnly = True
        Me.EqualizeTimeHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.EqualizeTimeHexTextBox.TabIndex = 7
        Me.EqualizeTimeHexTextBox.TabStop = False
        '
        'ENEqualizeCellsCheckBox
        '
        Me.ENEqualizeCellsCheckBox.AutoSize = True
        Me.ENEqualizeCellsCheckBox.Location = New System.Drawing.Point(6, 140)
        Me.ENEqualizeCellsCheckBox.Name = "ENEqualizeCellsCheckBox"
        Me.ENEqualizeCellsCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.ENEqualizeCellsCheckBox.TabIndex = 8
        Me.ENEqualizeCellsCheckBox.Text = "Enable equalize"
        Me.ENEqualizeCellsCheckBox.UseVisualStyleBackColor = True
        '
        'EqualizeCellsCheckBox
        '
        Me.EqualizeCellsCheckBox.AutoSize = True
        Me.EqualizeCellsCheckBox.Location = New System.Drawing.Point(146, 140)
        Me.EqualizeCellsCheckBox.Name = "EqualizeCellsCheckBox"
        Me.EqualizeCellsCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.EqualizeCellsCheckBox.TabIndex = 9
        Me.EqualizeCellsCheckBox.Text = "Equalize now"
        Me.EqualizeCellsCheckBox.UseVisualStyleBackColor = True
        '
        'LiFePO4RechargeKnobControl
        '
        Me.LiFePO4RechargeKnobControl.Location = New System.Drawing.Point(600, 160)
        Me.LiFePO4RechargeKnobControl.Name = "LiFePO4RechargeKnobControl"
        Me.LiFePO4RechargeKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.LiFePO4RechargeKnobControl.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(575, 234)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "LiFePO4 recharge (V/cell)"
        '
        'LiFePO4RechargeTextBox
        '
        Me.LiFePO4RechargeTextBox.Location = New System.Drawing.Point(575, 252)
        Me.LiFePO4RechargeTextBox.Name = "LiFePO4RechargeTextBox"
        Me.LiFePO4RechargeTextBox.Size = New System.Drawing.Size(60, 20)
        Me.LiFePO4RechargeTextBox.TabIndex = 6
        '
        'LiFePO4RechargeHexTextBox
        '
        Me.LiFePO4RechargeHexTextBox.Location = New System.Drawing.Point(639, 252)
        Me.LiFePO4RechargeHexTextBox.Name = "LiFePO4RechargeHexTextBox"
        Me.LiFePO4RechargeHexTextBox.ReadOnly = True
        Me.LiFePO4RechargeHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.LiFePO4RechargeHexTextBox.TabIndex = 7
        Me.LiFePO4RechargeHexTextBox.TabStop = False
        '
        'superTabControlPanel17
        '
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
        Me.superTabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel17.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel17.Name = "superTabControlPanel17"
        Me.superTabControlPanel17.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel17.TabIndex = 2
        Me.superTabControlPanel17.TabItem = Me.superTabItem3
        '
        'Chart1
        '
        Me.Chart1.Location = New System.Drawing.Point(6, 6)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(600, 330)
        Me.Chart1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(620, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "JEITA T1 (°C)"
        '
        'JEITAT1DecimalTextBox
        '
        Me.JEITAT1DecimalTextBox.Location = New System.Drawing.Point(710, 12)
        Me.JEITAT1DecimalTextBox.Name = "JEITAT1DecimalTextBox"
        Me.JEITAT1DecimalTextBox.ReadOnly = True
        Me.JEITAT1DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.JEITAT1DecimalTextBox.TabIndex = 2
        '
        'JEITAT1HexTextBox
        '
        Me.JEITAT1HexTextBox.Location = New System.Drawing.Point(775, 12)
        Me.JEITAT1HexTextBox.Name = "JEITAT1HexTextBox"
        Me.JEITAT1HexTextBox.ReadOnly = True
        Me.JEITAT1HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.JEITAT1HexTextBox.TabIndex = 3
        Me.JEITAT1HexTextBox.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(620, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "JEITA T2 (°C)"
        '
        'JEITAT2DecimalTextBox
        '
        Me.JEITAT2DecimalTextBox.Location = New System.Drawing.Point(710, 40)
        Me.JEITAT2DecimalTextBox.Name = "JEITAT2DecimalTextBox"
        Me.JEITAT2DecimalTextBox.ReadOnly = True
        Me.JEITAT2DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.JEITAT2DecimalTextBox.TabIndex = 5
        '
        'JEITAT2HexTextBox
        '
        Me.JEITAT2HexTextBox.Location = New System.Drawing.Point(775, 40)
        Me.JEITAT2HexTextBox.Name = "JEITAT2HexTextBox"
        Me.JEITAT2HexTextBox.ReadOnly = True
        Me.JEITAT2HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.JEITAT2HexTextBox.TabIndex = 6
        Me.JEITAT2HexTextBox.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(620, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "JEITA T3 (°C)"
        '
        'JEITAT3DecimalTextBox
        '
        Me.JEITAT3DecimalTextBox.Location = New System.Drawing.Point(710, 68)
        Me.JEITAT3DecimalTextBox.Name = "JEITAT3DecimalTextBox"
        Me.JEITAT3DecimalTextBox.ReadOnly = True
        Me.JEITAT3DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.JEITAT3DecimalTextBox.TabIndex = 8
        '
        'JEITAT3HexTextBox
        '
        Me.JEITAT3HexTextBox.Location = New System.Drawing.Point(775, 68)
        Me.JEITAT3HexTextBox.Name = "JEITAT3HexTextBox"
        Me.JEITAT3HexTextBox.ReadOnly = True
        Me.JEITAT3HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.JEITAT3HexTextBox.TabIndex = 9
        Me.JEITAT3HexTextBox.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(620, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "JEITA T4 (°C)"
        '
        'JEITAT4DecimalTextBox
        '
        Me.JEITAT4DecimalTextBox.Location = New System.Drawing.Point(710, 96)
        Me.JEITAT4DecimalTextBox.Name = "JEITAT4DecimalTextBox"
        Me.JEITAT4DecimalTextBox.ReadOnly = True
        Me.JEITAT4DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.JEITAT4DecimalTextBox.TabIndex = 11
        '
        'JEITAT4HexTextBox
        '
        Me.JEITAT4HexTextBox.Location = New System.Drawing.Point(775, 96)
        Me.JEITAT4HexTextBox.Name = "JEITAT4HexTextBox"
        Me.JEITAT4HexTextBox.ReadOnly = True
        Me.JEITAT4HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.JEITAT4HexTextBox.TabIndex = 12
        Me.JEITAT4HexTextBox.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(620, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "JEITA T5 (°C)"
        '
        'JEITAT5DecimalTextBox
        '
        Me.JEITAT5DecimalTextBox.Location = New System.Drawing.Point(710, 124)
        Me.JEITAT5DecimalTextBox.Name = "JEITAT5DecimalTextBox"
        Me.JEITAT5DecimalTextBox.ReadOnly = True
        Me.JEITAT5DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.JEITAT5DecimalTextBox.TabIndex = 14
        '
        'JEITAT5HexTextBox
        '
        Me.JEITAT5HexTextBox.Location = New System.Drawing.Point(775, 124)
        Me.JEITAT5HexTextBox.Name = "JEITAT5HexTextBox"
        Me.JEITAT5HexTextBox.ReadOnly = True
        Me.JEITAT5HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.JEITAT5HexTextBox.TabIndex = 15
        Me.JEITAT5HexTextBox.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(620, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "JEITA T6 (°C)"
        '
        'JEITAT6DecimalTextBox
        '
        Me.JEITAT6DecimalTextBox.Location = New System.Drawing.Point(710, 152)
        Me.JEITAT6DecimalTextBox.Name = "JEITAT6DecimalTextBox"
        Me.JEITAT6DecimalTextBox.ReadOnly = True
        Me.JEITAT6DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.JEITAT6DecimalTextBox.TabIndex = 17
        '
        'JEITAT6HexTextBox
        '
        Me.JEITAT6HexTextBox.Location = New System.Drawing.Point(775, 152)
        Me.JEITAT6HexTextBox.Name = "JEITAT6HexTextBox"
        Me.JEITAT6HexTextBox.ReadOnly = True
        Me.JEITAT6HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.JEITAT6HexTextBox.TabIndex = 18
        Me.JEITAT6HexTextBox.TabStop = False
        '
        'VfloatJeita2DecimalKnobControl
        '
        Me.VfloatJeita2DecimalKnobControl.Location = New System.Drawing.Point(6, 345)
        Me.VfloatJeita2DecimalKnobControl.Name = "VfloatJeita2DecimalKnobControl"
        Me.VfloatJeita2DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.VfloatJeita2DecimalKnobControl.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(70, 351)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(127, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Region 2 Vfloat (V)"
        '
        'VfloatJeita2DecimalTextBox
        '
        Me.VfloatJeita2DecimalTextBox.Location = New System.Drawing.Point(70, 369)
        Me.VfloatJeita2DecimalTextBox.Name = "VfloatJeita2DecimalTextBox"
        Me.VfloatJeita2DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VfloatJeita2DecimalTextBox.TabIndex = 21
        '
        'VfloatJeita2HexTextBox
        '
        Me.VfloatJeita2HexTextBox.Location = New System.Drawing.Point(134, 369)
        Me.VfloatJeita2HexTextBox.Name = "VfloatJeita2HexTextBox"
        Me.VfloatJeita2HexTextBox.ReadOnly = True
        Me.VfloatJeita2HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VfloatJeita2HexTextBox.TabIndex = 22
        Me.VfloatJeita2HexTextBox.TabStop = False
        '
        'IchargeJeita2DecimalKnobControl
        '
        Me.IchargeJeita2DecimalKnobControl.Location = New System.Drawing.Point(6, 420)
        Me.IchargeJeita2DecimalKnobControl.Name = "IchargeJeita2DecimalKnobControl"
        Me.IchargeJeita2DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.IchargeJeita2DecimalKnobControl.TabIndex = 23
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(70, 426)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(134, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Region 2 Icharge (A)"
        '
        'IchargeJeita2DecimalTextBox
        '
        Me.IchargeJeita2DecimalTextBox.Location = New System.Drawing.Point(70, 444)
        Me.IchargeJeita2DecimalTextBox.Name = "IchargeJeita2DecimalTextBox"
        Me.IchargeJeita2DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.IchargeJeita2DecimalTextBox.TabIndex = 25
        '
        'IchargeJeita2HexTextBox
        '
        Me.IchargeJeita2HexTextBox.Location = New System.Drawing.Point(134, 444)
        Me.IchargeJeita2HexTextBox.Name = "IchargeJeita2HexTextBox"
        Me.IchargeJeita2HexTextBox.ReadOnly = True
        Me.IchargeJeita2HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IchargeJeita2HexTextBox.TabIndex = 26
        Me.IchargeJeita2HexTextBox.TabStop = False
        '
        'VfloatJeita3DecimalKnobControl
        '
        Me.VfloatJeita3DecimalKnobControl.Location = New System.Drawing.Point(204, 345)
        Me.VfloatJeita3DecimalKnobControl.Name = "VfloatJeita3DecimalKnobControl"
        Me.VfloatJeita3DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.VfloatJeita3DecimalKnobControl.TabIndex = 27
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(268, 351)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 13)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Region 3 Vfloat (V)"
        '
        'VfloatJeita3DecimalTextBox
        '
        Me.VfloatJeita3DecimalTextBox.Location = New System.Drawing.Point(268, 369)
        Me.VfloatJeita3DecimalTextBox.Name = "VfloatJeita3DecimalTextBox"
        Me.VfloatJeita3DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VfloatJeita3DecimalTextBox.TabIndex = 29
        '
        'VfloatJeita3HexTextBox
        '
        Me.VfloatJeita3HexTextBox.Location = New System.Drawing.Point(332, 369)
        Me.VfloatJeita3HexTextBox.Name = "VfloatJeita3HexTextBox"
        Me.VfloatJeita3HexTextBox.ReadOnly = True
        Me.VfloatJeita3HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VfloatJeita3HexTextBox.TabIndex = 30
        Me.VfloatJeita3HexTextBox.TabStop = False
        '
        'IchargeJeita3DecimalKnobControl
        '
        Me.IchargeJeita3DecimalKnobControl.Location = New System.Drawing.Point(204, 420)
        Me.IchargeJeita3DecimalKnobControl.Name = "IchargeJeita3DecimalKnobControl"
        Me.IchargeJeita3DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.IchargeJeita3DecimalKnobControl.TabIndex = 31
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(268, 426)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(134, 13)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "Region 3 Icharge (A)"
        '
        'IchargeJeita3DecimalTextBox
        '
        Me.IchargeJeita3DecimalTextBox.Location = New System.Drawing.Point(268, 444)
        Me.IchargeJeita3DecimalTextBox.Name = "IchargeJeita3DecimalTextBox"
        Me.IchargeJeita3DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.IchargeJeita3DecimalTextBox.TabIndex = 33
        '
        'IchargeJeita3HexTextBox
        '
        Me.IchargeJeita3HexTextBox.Location = New System.Drawing.Point(332, 444)
        Me.IchargeJeita3HexTextBox.Name = "IchargeJeita3HexTextBox"
        Me.IchargeJeita3HexTextBox.ReadOnly = True
        Me.IchargeJeita3HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IchargeJeita3HexTextBox.TabIndex = 34
        Me.IchargeJeita3HexTextBox.TabStop = False
        '
        'VfloatJeita4DecimalKnobControl
        '
        Me.VfloatJeita4DecimalKnobControl.Location = New System.Drawing.Point(402, 345)
        Me.VfloatJeita4DecimalKnobControl.Name = "VfloatJeita4DecimalKnobControl"
        Me.VfloatJeita4DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.VfloatJeita4DecimalKnobControl.TabIndex = 35
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(466, 351)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(127, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Region 4 Vfloat (V)"
        '
        'VfloatJeita4DecimalTextBox
        '
        Me.VfloatJeita4DecimalTextBox.Location = New System.Drawing.Point(466, 369)
        Me.VfloatJeita4DecimalTextBox.Name = "VfloatJeita4DecimalTextBox"
        Me.VfloatJeita4DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VfloatJeita4DecimalTextBox.TabIndex = 37
        '
        'VfloatJeita4HexTextBox
        '
        Me.VfloatJeita4HexTextBox.Location = New System.Drawing.Point(530, 369)
        Me.VfloatJeita4HexTextBox.Name = "VfloatJeita4HexTextBox"
        Me.VfloatJeita4HexTextBox.ReadOnly = True
        Me.VfloatJeita4HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VfloatJeita4HexTextBox.TabIndex = 38
        Me.VfloatJeita4HexTextBox.TabStop = False
        '
        'IchargeJeita4DecimalKnobControl
        '
        Me.IchargeJeita4DecimalKnobControl.Location = New System.Drawing.Point(402, 420)
        Me.IchargeJeita4DecimalKnobControl.Name = "IchargeJeita4DecimalKnobControl"
        Me.IchargeJeita4DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.IchargeJeita4DecimalKnobControl.TabIndex = 39
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(466, 426)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(134, 13)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Region 4 Icharge (A)"
        '
        'IchargeJeita4DecimalTextBox
        '
        Me.IchargeJeita4DecimalTextBox.Location = New System.Drawing.Point(466, 444)
        Me.IchargeJeita4DecimalTextBox.Name = "IchargeJeita4DecimalTextBox"
        Me.IchargeJeita4DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.IchargeJeita4DecimalTextBox.TabIndex = 41
        '
        'IchargeJeita4HexTextBox
        '
        Me.IchargeJeita4HexTextBox.Location = New System.Drawing.Point(530, 444)
        Me.IchargeJeita4HexTextBox.Name = "IchargeJeita4HexTextBox"
        Me.IchargeJeita4HexTextBox.ReadOnly = True
        Me.IchargeJeita4HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IchargeJeita4HexTextBox.TabIndex = 42
        Me.IchargeJeita4HexTextBox.TabStop = False
        '
        'VfloatJeita5DecimalKnobControl
        '
        Me.VfloatJeita5DecimalKnobControl.Location = New System.Drawing.Point(600, 345)
        Me.VfloatJeita5DecimalKnobControl.Name = "VfloatJeita5DecimalKnobControl"
        Me.VfloatJeita5DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.VfloatJeita5DecimalKnobControl.TabIndex = 43
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(664, 351)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(127, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Region 5 Vfloat (V)"
        '
        'VfloatJeita5DecimalTextBox
        '
        Me.VfloatJeita5DecimalTextBox.Location = New System.Drawing.Point(664, 369)
        Me.VfloatJeita5DecimalTextBox.Name = "VfloatJeita5DecimalTextBox"
        Me.VfloatJeita5DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VfloatJeita5DecimalTextBox.TabIndex = 45
        '
        'VfloatJeita5HexTextBox
        '
        Me.VfloatJeita5HexTextBox.Location = New System.Drawing.Point(728, 369)
        Me.VfloatJeita5HexTextBox.Name = "VfloatJeita5HexTextBox"
        Me.VfloatJeita5HexTextBox.ReadOnly = True
        Me.VfloatJeita5HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VfloatJeita5HexTextBox.TabIndex = 46
        Me.VfloatJeita5HexTextBox.TabStop = False
        '
        'IchargeJeita5DecimalKnobControl
        '
        Me.IchargeJeita5DecimalKnobControl.Location = New System.Drawing.Point(600, 420)
        Me.IchargeJeita5DecimalKnobControl.Name = "IchargeJeita5DecimalKnobControl"
        Me.IchargeJeita5DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.IchargeJeita5DecimalKnobControl.TabIndex = 47
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(664, 426)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(134, 13)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "Region 5 Icharge (A)"
        '
        'IchargeJeita5DecimalTextBox
        '
        Me.IchargeJeita5DecimalTextBox.Location = New System.Drawing.Point(664, 444)
        Me.IchargeJeita5DecimalTextBox.Name = "IchargeJeita5DecimalTextBox"
        Me.IchargeJeita5DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.IchargeJeita5DecimalTextBox.TabIndex = 49
        '
        'IchargeJeita5HexTextBox
        '
        Me.IchargeJeita5HexTextBox.Location = New System.Drawing.Point(728, 444)
        Me.IchargeJeita5HexTextBox.Name = "IchargeJeita5HexTextBox"
        Me.IchargeJeita5HexTextBox.ReadOnly = True
        Me.IchargeJeita5HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IchargeJeita5HexTextBox.TabIndex = 50
        Me.IchargeJeita5HexTextBox.TabStop = False
        '
        'VfloatJeita6DecimalKnobControl
        '
        Me.VfloatJeita6DecimalKnobControl.Location = New System.Drawing.Point(798, 345)
        Me.VfloatJeita6DecimalKnobControl.Name = "VfloatJeita6DecimalKnobControl"
        Me.VfloatJeita6DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.VfloatJeita6DecimalKnobControl.TabIndex = 51
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(862, 351)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 13)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = "Region 6 Vfloat (V)"
        '
        'VfloatJeita6DecimalTextBox
        '
        Me.VfloatJeita6DecimalTextBox.Location = New System.Drawing.Point(862, 369)
        Me.VfloatJeita6DecimalTextBox.Name = "VfloatJeita6DecimalTextBox"
        Me.VfloatJeita6DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VfloatJeita6DecimalTextBox.TabIndex = 53
        '
        'VfloatJeita6HexTextBox
        '
        Me.VfloatJeita6HexTextBox.Location = New System.Drawing.Point(926, 369)
        Me.VfloatJeita6HexTextBox.Name = "VfloatJeita6HexTextBox"
        Me.VfloatJeita6HexTextBox.ReadOnly = True
        Me.VfloatJeita6HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VfloatJeita6HexTextBox.TabIndex = 54
        Me.VfloatJeita6HexTextBox.TabStop = False
        '
        'IchargeJeita6DecimalKnobControl
        '
        Me.IchargeJeita6DecimalKnobControl.Location = New System.Drawing.Point(798, 420)
        Me.IchargeJeita6DecimalKnobControl.Name = "IchargeJeita6DecimalKnobControl"
        Me.IchargeJeita6DecimalKnobControl.Size = New System.Drawing.Size(60, 60)
        Me.IchargeJeita6DecimalKnobControl.TabIndex = 55
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(862, 426)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(134, 13)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "Region 6 Icharge (A)"
        '
        'IchargeJeita6DecimalTextBox
        '
        Me.IchargeJeita6DecimalTextBox.Location = New System.Drawing.Point(862, 444)
        Me.IchargeJeita6DecimalTextBox.Name = "IchargeJeita6DecimalTextBox"
        Me.IchargeJeita6DecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.IchargeJeita6DecimalTextBox.TabIndex = 57
        '
        'IchargeJeita6HexTextBox
        '
        Me.IchargeJeita6HexTextBox.Location = New System.Drawing.Point(926, 444)
        Me.IchargeJeita6HexTextBox.Name = "IchargeJeita6HexTextBox"
        Me.IchargeJeita6HexTextBox.ReadOnly = True
        Me.IchargeJeita6HexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IchargeJeita6HexTextBox.TabIndex = 58
        Me.IchargeJeita6HexTextBox.TabStop = False
        '
        'superTabControlPanel4
        '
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
        Me.superTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel4.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel4.Name = "superTabControlPanel4"
        Me.superTabControlPanel4.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel4.TabIndex = 3
        Me.superTabControlPanel4.TabItem = Me.superTabItem4
        '
        'GroupBox17
        '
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
        Me.GroupBox17.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(270, 156)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Board parts"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(166, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Input sense resistor (mΩ)"
        '
        'RiinTextBox
        '
        Me.RiinTextBox.Location = New System.Drawing.Point(190, 22)
        Me.RiinTextBox.Name = "RiinTextBox"
        Me.RiinTextBox.Size = New System.Drawing.Size(70, 20)
        Me.RiinTextBox.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Charge sense resistor (mΩ)"
        '
        'RichargeTextBox
        '
        Me.RichargeTextBox.Location = New System.Drawing.Point(190, 48)
        Me.RichargeTextBox.Name = "RichargeTextBox"
        Me.RichargeTextBox.Size = New System.Drawing.Size(70, 20)
        Me.RichargeTextBox.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 77)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(108, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "RT resistor (kΩ)"
        '
        'RtTextBox
        '
        Me.RtTextBox.Location = New System.Drawing.Point(190, 74)
        Me.RtTextBox.Name = "RtTextBox"
        Me.RtTextBox.Size = New System.Drawing.Size(70, 20)
        Me.RtTextBox.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 103)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 13)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "UVCL divider top (kΩ)"
        '
        'RuvcltopTextBox
        '
        Me.RuvcltopTextBox.Location = New System.Drawing.Point(190, 100)
        Me.RuvcltopTextBox.Name = "RuvcltopTextBox"
        Me.RuvcltopTextBox.Size = New System.Drawing.Size(70, 20)
        Me.RuvcltopTextBox.TabIndex = 7
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 129)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 13)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "UVCL divider bottom (kΩ)"
        '
        'RuvclbottomTextBox
        '
        Me.RuvclbottomTextBox.Location = New System.Drawing.Point(190, 126)
        Me.RuvclbottomTextBox.Name = "RuvclbottomTextBox"
        Me.RuvclbottomTextBox.Size = New System.Drawing.Size(70, 20)
        Me.RuvclbottomTextBox.TabIndex = 9
        '
        'VinUVCLSettingKnobControl
        '
        Me.VinUVCLSettingKnobControl.Location = New System.Drawing.Point(325, 12)
        Me.VinUVCLSettingKnobControl.Name = "VinUVCLSettingKnobControl"
        Me.VinUVCLSettingKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.VinUVCLSettingKnobControl.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(300, 86)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(82, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "VIN UVCL (V)"
        '
        'VinUVCLDecimalTextBox
        '
        Me.VinUVCLDecimalTextBox.Location = New System.Drawing.Point(300, 104)
        Me.VinUVCLDecimalTextBox.Name = "VinUVCLDecimalTextBox"
        Me.VinUVCLDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.VinUVCLDecimalTextBox.TabIndex = 3
        '
        'VinUVCLHexTextBox
        '
        Me.VinUVCLHexTextBox.Location = New System.Drawing.Point(364, 104)
        Me.VinUVCLHexTextBox.Name = "VinUVCLHexTextBox"
        Me.VinUVCLHexTextBox.ReadOnly = True
        Me.VinUVCLHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VinUVCLHexTextBox.TabIndex = 4
        Me.VinUVCLHexTextBox.TabStop = False
        '
        'InputCurrentLimitKnobControl
        '
        Me.InputCurrentLimitKnobControl.Location = New System.Drawing.Point(465, 12)
        Me.InputCurrentLimitKnobControl.Name = "InputCurrentLimitKnobControl"
        Me.InputCurrentLimitKnobControl.Size = New System.Drawing.Size(70, 70)
        Me.InputCurrentLimitKnobControl.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(440, 86)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(153, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Input current limit (A)"
        '
        'InputCurrentLimitDecimalTextBox
        '
        Me.InputCurrentLimitDecimalTextBox.Location = New System.Drawing.Point(440, 104)
        Me.InputCurrentLimitDecimalTextBox.Name = "InputCurrentLimitDecimalTextBox"
        Me.InputCurrentLimitDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.InputCurrentLimitDecimalTextBox.TabIndex = 7
        '
        'InputCurrentLimitHexTextBox
        '
        Me.InputCurrentLimitHexTextBox.Location = New System.Drawing.Point(504, 104)
        Me.InputCurrentLimitHexTextBox.Name = "InputCurrentLimitHexTextBox"
        Me.InputCurrentLimitHexTextBox.ReadOnly = True
        Me.InputCurrentLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.InputCurrentLimitHexTextBox.TabIndex = 8
        Me.InputCurrentLimitHexTextBox.TabStop = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 183)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(127, 13)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "Switcher efficiency"
        '
        'EfficiencyComboBox
        '
        Me.EfficiencyComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EfficiencyComboBox.FormattingEnabled = True
        Me.EfficiencyComboBox.Items.AddRange(New Object() {"80%", "81%", "82%", "83%", "84%", "85%", "86%", "87%", "88%", "89%", "90%", "91%", "92%", "93%", "94%", "95%", "96%", "97%", "98%", "99%"})
        Me.EfficiencyComboBox.Location = New System.Drawing.Point(140, 180)
        Me.EfficiencyComboBox.Name = "EfficiencyComboBox"
        Me.EfficiencyComboBox.Size = New System.Drawing.Size(80, 21)
        Me.EfficiencyComboBox.TabIndex = 10
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 210)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "NTC jumper"
        '
        'NTCJumperComboBox
        '
        Me.NTCJumperComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NTCJumperComboBox.FormattingEnabled = True
        Me.NTCJumperComboBox.Items.AddRange(New Object() {"10k"})
        Me.NTCJumperComboBox.Location = New System.Drawing.Point(140, 207)
        Me.NTCJumperComboBox.Name = "NTCJumperComboBox"
        Me.NTCJumperComboBox.Size = New System.Drawing.Size(80, 21)
        Me.NTCJumperComboBox.TabIndex = 12
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 237)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(121, 13)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "Measurement system"
        '
        'MeasurementSystemComboBox
        '
        Me.MeasurementSystemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MeasurementSystemComboBox.FormattingEnabled = True
        Me.MeasurementSystemComboBox.Items.AddRange(New Object() {"On when reading", "Off"})
        Me.MeasurementSystemComboBox.Location = New System.Drawing.Point(140, 234)
        Me.MeasurementSystemComboBox.Name = "MeasurementSystemComboBox"
        Me.MeasurementSystemComboBox.Size = New System.Drawing.Size(130, 21)
        Me.MeasurementSystemComboBox.TabIndex = 14
        '
        'ConfigurationGroupBox
        '
        Me.ConfigurationGroupBox.Controls.Add(Me.SaveNameTextBox)
        Me.ConfigurationGroupBox.Controls.Add(Me.SaveNameDropdown)
        Me.ConfigurationGroupBox.Controls.Add(Me.CommandStoreCurrent)
        Me.ConfigurationGroupBox.Controls.Add(Me.LoadNameDropDown)
        Me.ConfigurationGroupBox.Controls.Add(Me.commandLoadStored)
        Me.ConfigurationGroupBox.Controls.Add(Me.commandDeleteStored)
        Me.ConfigurationGroupBox.Location = New System.Drawing.Point(6, 268)
        Me.ConfigurationGroupBox.Name = "ConfigurationGroupBox"
        Me.ConfigurationGroupBox.Size = New System.Drawing.Size(430, 85)
        Me.ConfigurationGroupBox.TabIndex = 15
        Me.ConfigurationGroupBox.TabStop = False
        Me.ConfigurationGroupBox.Text = "Stored configurations"
        '
        'SaveNameTextBox
        '
        Me.SaveNameTextBox.Location = New System.Drawing.Point(8, 21)
        Me.SaveNameTextBox.Name = "SaveNameTextBox"
        Me.SaveNameTextBox.Size = New System.Drawing.Size(140, 20)
        Me.SaveNameTextBox.TabIndex = 0
        '
        'SaveNameDropdown
        '
        Me.SaveNameDropdown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.SaveNameDropdown.FormattingEnabled = True
        Me.SaveNameDropdown.Location = New System.Drawing.Point(154, 21)
        Me.SaveNameDropdown.Name = "SaveNameDropdown"
        Me.SaveNameDropdown.Size = New System.Drawing.Size(140, 21)
        Me.SaveNameDropdown.TabIndex = 1
        '
        'CommandStoreCurrent
        '
        Me.CommandStoreCurrent.Location = New System.Drawing.Point(300, 20)
        Me.CommandStoreCurrent.Name = "CommandStoreCurrent"
        Me.CommandStoreCurrent.Size = New System.Drawing.Size(110, 23)
        Me.CommandStoreCurrent.TabIndex = 2
        Me.CommandStoreCurrent.Text = "Store current"
        Me.CommandStoreCurrent.UseVisualStyleBackColor = True
        '
        'LoadNameDropDown
        '
        Me.LoadNameDropDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LoadNameDropDown.FormattingEnabled = True
        Me.LoadNameDropDown.Location = New System.Drawing.Point(8, 52)
        Me.LoadNameDropDown.Name = "LoadNameDropDown"
        Me.LoadNameDropDown.Size = New System.Drawing.Size(140, 21)
        Me.LoadNameDropDown.TabIndex = 3
        '
        'commandLoadStored
        '
        Me.commandLoadStored.Location = New System.Drawing.Point(154, 51)
        Me.commandLoadStored.Name = "commandLoadStored"
        Me.commandLoadStored.Size = New System.Drawing.Size(110, 23)
        Me.commandLoadStored.TabIndex = 4
        Me.commandLoadStored.Text = "Load stored"
        Me.commandLoadStored.UseVisualStyleBackColor = True
        '
        'commandDeleteStored
        '
        Me.commandDeleteStored.Location = New System.Drawing.Point(270, 51)
        Me.commandDeleteStored.Name = "commandDeleteStored"
        Me.commandDeleteStored.Size = New System.Drawing.Size(110, 23)
        Me.commandDeleteStored.TabIndex = 5
        Me.commandDeleteStored.Text = "Delete stored"
        Me.commandDeleteStored.UseVisualStyleBackColor = True
        '
        'superTabControlPanel19
        '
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
        Me.superTabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel19.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel19.Name = "superTabControlPanel19"
        Me.superTabControlPanel19.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel19.TabIndex = 4
        Me.superTabControlPanel19.TabItem = Me.superTabItem5
        '
        'VbatLoAlertLimitCheckBox
        '
        Me.VbatLoAlertLimitCheckBox.AutoSize = True
        Me.VbatLoAlertLimitCheckBox.Location = New System.Drawing.Point(6, 11)
        Me.VbatLoAlertLimitCheckBox.Name = "VbatLoAlertLimitCheckBox"
        Me.VbatLoAlertLimitCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.VbatLoAlertLimitCheckBox.TabIndex = 0
        Me.VbatLoAlertLimitCheckBox.Text = "VBAT low (V/cell)"
        Me.VbatLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'VbatLoAlertLimitDecimalTextBox
        '
        Me.VbatLoAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 10)
        Me.VbatLoAlertLimitDecimalTextBox.Name = "VbatLoAlertLimitDecimalTextBox"
        Me.VbatLoAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.VbatLoAlertLimitDecimalTextBox.TabIndex = 1
        '
        'VbatLoAlertLimitHexTextBox
        '
        Me.VbatLoAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 10)
        Me.VbatLoAlertLimitHexTextBox.Name = "VbatLoAlertLimitHexTextBox"
        Me.VbatLoAlertLimitHexTextBox.ReadOnly = True
        Me.VbatLoAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VbatLoAlertLimitHexTextBox.TabIndex = 2
        Me.VbatLoAlertLimitHexTextBox.TabStop = False
        '
        'VbatHiAlertLimitCheckBox
        '
        Me.VbatHiAlertLimitCheckBox.AutoSize = True
        Me.VbatHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 37)
        Me.VbatHiAlertLimitCheckBox.Name = "VbatHiAlertLimitCheckBox"
        Me.VbatHiAlertLimitCheckBox.Size = New System.Drawing.Size(141, 17)
        Me.VbatHiAlertLimitCheckBox.TabIndex = 3
        Me.VbatHiAlertLimitCheckBox.Text = "VBAT high (V/cell)"
        Me.VbatHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'VbatHiAlertLimitDecimalTextBox
        '
        Me.VbatHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 36)
        Me.VbatHiAlertLimitDecimalTextBox.Name = "VbatHiAlertLimitDecimalTextBox"
        Me.VbatHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.VbatHiAlertLimitDecimalTextBox.TabIndex = 4
        '
        'VbatHiAlertLimitHexTextBox
        '
        Me.VbatHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 36)
        Me.VbatHiAlertLimitHexTextBox.Name = "VbatHiAlertLimitHexTextBox"
        Me.VbatHiAlertLimitHexTextBox.ReadOnly = True
        Me.VbatHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VbatHiAlertLimitHexTextBox.TabIndex = 5
        Me.VbatHiAlertLimitHexTextBox.TabStop = False
        '
        'VinLoAlertLimitCheckBox
        '
        Me.VinLoAlertLimitCheckBox.AutoSize = True
        Me.VinLoAlertLimitCheckBox.Location = New System.Drawing.Point(6, 63)
        Me.VinLoAlertLimitCheckBox.Name = "VinLoAlertLimitCheckBox"
        Me.VinLoAlertLimitCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.VinLoAlertLimitCheckBox.TabIndex = 6
        Me.VinLoAlertLimitCheckBox.Text = "VIN low (V)"
        Me.VinLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'VinLoAlertLimitDecimalTextBox
        '
        Me.VinLoAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 62)
        Me.VinLoAlertLimitDecimalTextBox.Name = "VinLoAlertLimitDecimalTextBox"
        Me.VinLoAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.VinLoAlertLimitDecimalTextBox.TabIndex = 7
        '
        'VinLoAlertLimitHexTextBox
        '
        Me.VinLoAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 62)
        Me.VinLoAlertLimitHexTextBox.Name = "VinLoAlertLimitHexTextBox"
        Me.VinLoAlertLimitHexTextBox.ReadOnly = True
        Me.VinLoAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VinLoAlertLimitHexTextBox.TabIndex = 8
        Me.VinLoAlertLimitHexTextBox.TabStop = False
        '
        'VinHiAlertLimitCheckBox
        '
        Me.VinHiAlertLimitCheckBox.AutoSize = True
        Me.VinHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 89)
        Me.VinHiAlertLimitCheckBox.Name = "VinHiAlertLimitCheckBox"
        Me.VinHiAlertLimitCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.VinHiAlertLimitCheckBox.TabIndex = 9
        Me.VinHiAlertLimitCheckBox.Text = "VIN high (V)"
        Me.VinHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'VinHiAlertLimitDecimalTextBox
        '
        Me.VinHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 88)
        Me.VinHiAlertLimitDecimalTextBox.Name = "VinHiAlertLimitDecimalTextBox"
        Me.VinHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.VinHiAlertLimitDecimalTextBox.TabIndex = 10
        '
        'VinHiAlertLimitHexTextBox
        '
        Me.VinHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 88)
        Me.VinHiAlertLimitHexTextBox.Name = "VinHiAlertLimitHexTextBox"
        Me.VinHiAlertLimitHexTextBox.ReadOnly = True
        Me.VinHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VinHiAlertLimitHexTextBox.TabIndex = 11
        Me.VinHiAlertLimitHexTextBox.TabStop = False
        '
        'VsysLoAlertLimitCheckBox
        '
        Me.VsysLoAlertLimitCheckBox.AutoSize = True
        Me.VsysLoAlertLimitCheckBox.Location = New System.Drawing.Point(6, 115)
        Me.VsysLoAlertLimitCheckBox.Name = "VsysLoAlertLimitCheckBox"
        Me.VsysLoAlertLimitCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.VsysLoAlertLimitCheckBox.TabIndex = 12
        Me.VsysLoAlertLimitCheckBox.Text = "VSYS low (V)"
        Me.VsysLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'VsysLoAlertLimitDecimalTextBox
        '
        Me.VsysLoAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 114)
        Me.VsysLoAlertLimitDecimalTextBox.Name = "VsysLoAlertLimitDecimalTextBox"
        Me.VsysLoAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.VsysLoAlertLimitDecimalTextBox.TabIndex = 13
        '
        'VsysLoAlertLimitHexTextBox
        '
        Me.VsysLoAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 114)
        Me.VsysLoAlertLimitHexTextBox.Name = "VsysLoAlertLimitHexTextBox"
        Me.VsysLoAlertLimitHexTextBox.ReadOnly = True
        Me.VsysLoAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VsysLoAlertLimitHexTextBox.TabIndex = 14
        Me.VsysLoAlertLimitHexTextBox.TabStop = False
        '
        'VsysHiAlertLimitCheckBox
        '
        Me.VsysHiAlertLimitCheckBox.AutoSize = True
        Me.VsysHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 141)
        Me.VsysHiAlertLimitCheckBox.Name = "VsysHiAlertLimitCheckBox"
        Me.VsysHiAlertLimitCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.VsysHiAlertLimitCheckBox.TabIndex = 15
        Me.VsysHiAlertLimitCheckBox.Text = "VSYS high (V)"
        Me.VsysHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'VsysHiAlertLimitDecimalTextBox
        '
        Me.VsysHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 140)
        Me.VsysHiAlertLimitDecimalTextBox.Name = "VsysHiAlertLimitDecimalTextBox"
        Me.VsysHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.VsysHiAlertLimitDecimalTextBox.TabIndex = 16
        '
        'VsysHiAlertLimitHexTextBox
        '
        Me.VsysHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 140)
        Me.VsysHiAlertLimitHexTextBox.Name = "VsysHiAlertLimitHexTextBox"
        Me.VsysHiAlertLimitHexTextBox.ReadOnly = True
        Me.VsysHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.VsysHiAlertLimitHexTextBox.TabIndex = 17
        Me.VsysHiAlertLimitHexTextBox.TabStop = False
        '
        'IinHiAlertLimitCheckBox
        '
        Me.IinHiAlertLimitCheckBox.AutoSize = True
        Me.IinHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 167)
        Me.IinHiAlertLimitCheckBox.Name = "IinHiAlertLimitCheckBox"
        Me.IinHiAlertLimitCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.IinHiAlertLimitCheckBox.TabIndex = 18
        Me.IinHiAlertLimitCheckBox.Text = "IIN high (A)"
        Me.IinHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'IinHiAlertLimitDecimalTextBox
        '
        Me.IinHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 166)
        Me.IinHiAlertLimitDecimalTextBox.Name = "IinHiAlertLimitDecimalTextBox"
        Me.IinHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.IinHiAlertLimitDecimalTextBox.TabIndex = 19
        '
        'IinHiAlertLimitHexTextBox
        '
        Me.IinHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 166)
        Me.IinHiAlertLimitHexTextBox.Name = "IinHiAlertLimitHexTextBox"
        Me.IinHiAlertLimitHexTextBox.ReadOnly = True
        Me.IinHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IinHiAlertLimitHexTextBox.TabIndex = 20
        Me.IinHiAlertLimitHexTextBox.TabStop = False
        '
        'IbatLoAlertLimitCheckBox
        '
        Me.IbatLoAlertLimitCheckBox.AutoSize = True
        Me.IbatLoAlertLimitCheckBox.Location = New System.Drawing.Point(6, 193)
        Me.IbatLoAlertLimitCheckBox.Name = "IbatLoAlertLimitCheckBox"
        Me.IbatLoAlertLimitCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.IbatLoAlertLimitCheckBox.TabIndex = 21
        Me.IbatLoAlertLimitCheckBox.Text = "IBAT low (A)"
        Me.IbatLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'IbatLoAlertLimitDecimalTextBox
        '
        Me.IbatLoAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 192)
        Me.IbatLoAlertLimitDecimalTextBox.Name = "IbatLoAlertLimitDecimalTextBox"
        Me.IbatLoAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.IbatLoAlertLimitDecimalTextBox.TabIndex = 22
        '
        'IbatLoAlertLimitHexTextBox
        '
        Me.IbatLoAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 192)
        Me.IbatLoAlertLimitHexTextBox.Name = "IbatLoAlertLimitHexTextBox"
        Me.IbatLoAlertLimitHexTextBox.ReadOnly = True
        Me.IbatLoAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.IbatLoAlertLimitHexTextBox.TabIndex = 23
        Me.IbatLoAlertLimitHexTextBox.TabStop = False
        '
        'DieTempHiAlertLimitCheckBox
        '
        Me.DieTempHiAlertLimitCheckBox.AutoSize = True
        Me.DieTempHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 219)
        Me.DieTempHiAlertLimitCheckBox.Name = "DieTempHiAlertLimitCheckBox"
        Me.DieTempHiAlertLimitCheckBox.Size = New System.Drawing.Size(186, 17)
        Me.DieTempHiAlertLimitCheckBox.TabIndex = 24
        Me.DieTempHiAlertLimitCheckBox.Text = "Die temperature high (°C)"
        Me.DieTempHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'DieTempHiAlertLimitDecimalTextBox
        '
        Me.DieTempHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 218)
        Me.DieTempHiAlertLimitDecimalTextBox.Name = "DieTempHiAlertLimitDecimalTextBox"
        Me.DieTempHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.DieTempHiAlertLimitDecimalTextBox.TabIndex = 25
        '
        'DieTempHiAlertLimitHexTextBox
        '
        Me.DieTempHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 218)
        Me.DieTempHiAlertLimitHexTextBox.Name = "DieTempHiAlertLimitHexTextBox"
        Me.DieTempHiAlertLimitHexTextBox.ReadOnly = True
        Me.DieTempHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.DieTempHiAlertLimitHexTextBox.TabIndex = 26
        Me.DieTempHiAlertLimitHexTextBox.TabStop = False
        '
        'BSRHiAlertLimitCheckBox
        '
        Me.BSRHiAlertLimitCheckBox.AutoSize = True
        Me.BSRHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 245)
        Me.BSRHiAlertLimitCheckBox.Name = "BSRHiAlertLimitCheckBox"
        Me.BSRHiAlertLimitCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.BSRHiAlertLimitCheckBox.TabIndex = 27
        Me.BSRHiAlertLimitCheckBox.Text = "BSR high (mΩ)"
        Me.BSRHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'BSRHiAlertLimitDecimalTextBox
        '
        Me.BSRHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 244)
        Me.BSRHiAlertLimitDecimalTextBox.Name = "BSRHiAlertLimitDecimalTextBox"
        Me.BSRHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.BSRHiAlertLimitDecimalTextBox.TabIndex = 28
        '
        'BSRHiAlertLimitHexTextBox
        '
        Me.BSRHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 244)
        Me.BSRHiAlertLimitHexTextBox.Name = "BSRHiAlertLimitHexTextBox"
        Me.BSRHiAlertLimitHexTextBox.ReadOnly = True
        Me.BSRHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.BSRHiAlertLimitHexTextBox.TabIndex = 29
        Me.BSRHiAlertLimitHexTextBox.TabStop = False
        '
        'NTCRatioHiAlertLimitCheckBox
        '
        Me.NTCRatioHiAlertLimitCheckBox.AutoSize = True
        Me.NTCRatioHiAlertLimitCheckBox.Location = New System.Drawing.Point(6, 271)
        Me.NTCRatioHiAlertLimitCheckBox.Name = "NTCRatioHiAlertLimitCheckBox"
        Me.NTCRatioHiAlertLimitCheckBox.Size = New System.Drawing.Size(160, 17)
        Me.NTCRatioHiAlertLimitCheckBox.TabIndex = 30
        Me.NTCRatioHiAlertLimitCheckBox.Text = "NTC ratio high (code)"
        Me.NTCRatioHiAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'NTCRatioHiAlertLimitDecimalTextBox
        '
        Me.NTCRatioHiAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 270)
        Me.NTCRatioHiAlertLimitDecimalTextBox.Name = "NTCRatioHiAlertLimitDecimalTextBox"
        Me.NTCRatioHiAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.NTCRatioHiAlertLimitDecimalTextBox.TabIndex = 31
        '
        'NTCRatioHiAlertLimitHexTextBox
        '
        Me.NTCRatioHiAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 270)
        Me.NTCRatioHiAlertLimitHexTextBox.Name = "NTCRatioHiAlertLimitHexTextBox"
        Me.NTCRatioHiAlertLimitHexTextBox.ReadOnly = True
        Me.NTCRatioHiAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.NTCRatioHiAlertLimitHexTextBox.TabIndex = 32
        Me.NTCRatioHiAlertLimitHexTextBox.TabStop = False
        '
        'NTCRatioLoAlertLimitCheckBox
        '
        Me.NTCRatioLoAlertLimitCheckBox.AutoSize = True
        Me.NTCRatioLoAlertLimitCheckBox.Location = New System.Drawing.Point(6, 297)
        Me.NTCRatioLoAlertLimitCheckBox.Name = "NTCRatioLoAlertLimitCheckBox"
        Me.NTCRatioLoAlertLimitCheckBox.Size = New System.Drawing.Size(154, 17)
        Me.NTCRatioLoAlertLimitCheckBox.TabIndex = 33
        Me.NTCRatioLoAlertLimitCheckBox.Text = "NTC ratio low (code)"
        Me.NTCRatioLoAlertLimitCheckBox.UseVisualStyleBackColor = True
        '
        'NTCRatioLoAlertLimitDecimalTextBox
        '
        Me.NTCRatioLoAlertLimitDecimalTextBox.Location = New System.Drawing.Point(200, 296)
        Me.NTCRatioLoAlertLimitDecimalTextBox.Name = "NTCRatioLoAlertLimitDecimalTextBox"
        Me.NTCRatioLoAlertLimitDecimalTextBox.Size = New System.Drawing.Size(70, 20)
        Me.NTCRatioLoAlertLimitDecimalTextBox.TabIndex = 34
        '
        'NTCRatioLoAlertLimitHexTextBox
        '
        Me.NTCRatioLoAlertLimitHexTextBox.Location = New System.Drawing.Point(276, 296)
        Me.NTCRatioLoAlertLimitHexTextBox.Name = "NTCRatioLoAlertLimitHexTextBox"
        Me.NTCRatioLoAlertLimitHexTextBox.ReadOnly = True
        Me.NTCRatioLoAlertLimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.NTCRatioLoAlertLimitHexTextBox.TabIndex = 35
        Me.NTCRatioLoAlertLimitHexTextBox.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 325)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 13)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "BSR limit max, pack (mΩ)"
        '
        'BSRTextBox
        '
        Me.BSRTextBox.Location = New System.Drawing.Point(200, 322)
        Me.BSRTextBox.Name = "BSRTextBox"
        Me.BSRTextBox.ReadOnly = True
        Me.BSRTextBox.Size = New System.Drawing.Size(70, 20)
        Me.BSRTextBox.TabIndex = 37
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 351)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 13)
        Me.Label38.TabIndex = 38
        Me.Label38.Text = "per cell (mΩ)"
        '
        'CellBSRTextBox
        '
        Me.CellBSRTextBox.Location = New System.Drawing.Point(200, 348)
        Me.CellBSRTextBox.Name = "CellBSRTextBox"
        Me.CellBSRTextBox.ReadOnly = True
        Me.CellBSRTextBox.Size = New System.Drawing.Size(70, 20)
        Me.CellBSRTextBox.TabIndex = 39
        '
        'MeasSystemValidCheckBox
        '
        Me.MeasSystemValidCheckBox.AutoSize = True
        Me.MeasSystemValidCheckBox.Location = New System.Drawing.Point(6, 376)
        Me.MeasSystemValidCheckBox.Name = "MeasSystemValidCheckBox"
        Me.MeasSystemValidCheckBox.Size = New System.Drawing.Size(180, 17)
        Me.MeasSystemValidCheckBox.TabIndex = 40
        Me.MeasSystemValidCheckBox.Text = "Measurement system valid"
        Me.MeasSystemValidCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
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
        Me.GroupBox3.Location = New System.Drawing.Point(345, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(210, 268)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Charger state alerts"
        '
        'BatShortAlertCheckBox
        '
        Me.BatShortAlertCheckBox.AutoSize = True
        Me.BatShortAlertCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.BatShortAlertCheckBox.Name = "BatShortAlertCheckBox"
        Me.BatShortAlertCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.BatShortAlertCheckBox.TabIndex = 0
        Me.BatShortAlertCheckBox.Text = "Battery short"
        Me.BatShortAlertCheckBox.UseVisualStyleBackColor = True
        '
        'BatteryMissingAlertCheckBox
        '
        Me.BatteryMissingAlertCheckBox.AutoSize = True
        Me.BatteryMissingAlertCheckBox.Location = New System.Drawing.Point(10, 42)
        Me.BatteryMissingAlertCheckBox.Name = "BatteryMissingAlertCheckBox"
        Me.BatteryMissingAlertCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.BatteryMissingAlertCheckBox.TabIndex = 1
        Me.BatteryMissingAlertCheckBox.Text = "Battery missing"
        Me.BatteryMissingAlertCheckBox.UseVisualStyleBackColor = True
        '
        'MaxChargeTimeAlertCheckBox
        '
        Me.MaxChargeTimeAlertCheckBox.AutoSize = True
        Me.MaxChargeTimeAlertCheckBox.Location = New System.Drawing.Point(10, 64)
        Me.MaxChargeTimeAlertCheckBox.Name = "MaxChargeTimeAlertCheckBox"
        Me.MaxChargeTimeAlertCheckBox.Size = New System.Drawing.Size(160, 17)
        Me.MaxChargeTimeAlertCheckBox.TabIndex = 2
        Me.MaxChargeTimeAlertCheckBox.Text = "Max charge time fault"
        Me.MaxChargeTimeAlertCheckBox.UseVisualStyleBackColor = True
        '
        'CoverxAlertEnableCheckBox
        '
        Me.CoverxAlertEnableCheckBox.AutoSize = True
        Me.CoverxAlertEnableCheckBox.Location = New System.Drawing.Point(10, 86)
        Me.CoverxAlertEnableCheckBox.Name = "CoverxAlertEnableCheckBox"
        Me.CoverxAlertEnableCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.CoverxAlertEnableCheckBox.TabIndex = 3
        Me.CoverxAlertEnableCheckBox.Text = "C/x termination"
        Me.CoverxAlertEnableCheckBox.UseVisualStyleBackColor = True
        '
        'TimerTermAlertCheckBox
        '
        Me.TimerTermAlertCheckBox.AutoSize = True
        Me.TimerTermAlertCheckBox.Location = New System.Drawing.Point(10, 108)
        Me.TimerTermAlertCheckBox.Name = "TimerTermAlertCheckBox"
        Me.TimerTermAlertCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.TimerTermAlertCheckBox.TabIndex = 4
        Me.TimerTermAlertCheckBox.Text = "Timer termination"
        Me.TimerTermAlertCheckBox.UseVisualStyleBackColor = True
        '
        'NTCPauseCheckBox
        '
        Me.NTCPauseCheckBox.AutoSize = True
        Me.NTCPauseCheckBox.Location = New System.Drawing.Point(10, 130)
        Me.NTCPauseCheckBox.Name = "NTCPauseCheckBox"
        Me.NTCPauseCheckBox.Size = New System.Drawing.Size(82, 17)
        Me.NTCPauseCheckBox.TabIndex = 5
        Me.NTCPauseCheckBox.Text = "NTC pause"
        Me.NTCPauseCheckBox.UseVisualStyleBackColor = True
        '
        'CCCVAlertCheckBox
        '
        Me.CCCVAlertCheckBox.AutoSize = True
        Me.CCCVAlertCheckBox.Location = New System.Drawing.Point(10, 152)
        Me.CCCVAlertCheckBox.Name = "CCCVAlertCheckBox"
        Me.CCCVAlertCheckBox.Size = New System.Drawing.Size(102, 17)
        Me.CCCVAlertCheckBox.TabIndex = 6
        Me.CCCVAlertCheckBox.Text = "CC-CV charge"
        Me.CCCVAlertCheckBox.UseVisualStyleBackColor = True
        '
        'PrechargeAlertCheckBox
        '
        Me.PrechargeAlertCheckBox.AutoSize = True
        Me.PrechargeAlertCheckBox.Location = New System.Drawing.Point(10, 174)
        Me.PrechargeAlertCheckBox.Name = "PrechargeAlertCheckBox"
        Me.PrechargeAlertCheckBox.Size = New System.Drawing.Size(82, 17)
        Me.PrechargeAlertCheckBox.TabIndex = 7
        Me.PrechargeAlertCheckBox.Text = "Precharge"
        Me.PrechargeAlertCheckBox.UseVisualStyleBackColor = True
        '
        'ChargerSuspAlertCheckBox
        '
        Me.ChargerSuspAlertCheckBox.AutoSize = True
        Me.ChargerSuspAlertCheckBox.Location = New System.Drawing.Point(10, 196)
        Me.ChargerSuspAlertCheckBox.Name = "ChargerSuspAlertCheckBox"
        Me.ChargerSuspAlertCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.ChargerSuspAlertCheckBox.TabIndex = 8
        Me.ChargerSuspAlertCheckBox.Text = "Charger suspended"
        Me.ChargerSuspAlertCheckBox.UseVisualStyleBackColor = True
        '
        'AbsorbChargeAlertCheckBox
        '
        Me.AbsorbChargeAlertCheckBox.AutoSize = True
        Me.AbsorbChargeAlertCheckBox.Location = New System.Drawing.Point(10, 218)
        Me.AbsorbChargeAlertCheckBox.Name = "AbsorbChargeAlertCheckBox"
        Me.AbsorbChargeAlertCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.AbsorbChargeAlertCheckBox.TabIndex = 9
        Me.AbsorbChargeAlertCheckBox.Text = "Absorb charge"
        Me.AbsorbChargeAlertCheckBox.UseVisualStyleBackColor = True
        '
        'EqualizeChargeAlertCheckBox
        '
        Me.EqualizeChargeAlertCheckBox.AutoSize = True
        Me.EqualizeChargeAlertCheckBox.Location = New System.Drawing.Point(10, 240)
        Me.EqualizeChargeAlertCheckBox.Name = "EqualizeChargeAlertCheckBox"
        Me.EqualizeChargeAlertCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.EqualizeChargeAlertCheckBox.TabIndex = 10
        Me.EqualizeChargeAlertCheckBox.Text = "Equalize charge"
        Me.EqualizeChargeAlertCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.UVCLActiveAlertCheckBox)
        Me.GroupBox4.Controls.Add(Me.IinLimitAlertCheckBox)
        Me.GroupBox4.Controls.Add(Me.CCAlertCheckBox)
        Me.GroupBox4.Controls.Add(Me.CVAlertCheckBox)
        Me.GroupBox4.Location = New System.Drawing.Point(565, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 112)
        Me.GroupBox4.TabIndex = 42
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Charge status alerts"
        '
        'UVCLActiveAlertCheckBox
        '
        Me.UVCLActiveAlertCheckBox.AutoSize = True
        Me.UVCLActiveAlertCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.UVCLActiveAlertCheckBox.Name = "UVCLActiveAlertCheckBox"
        Me.UVCLActiveAlertCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.UVCLActiveAlertCheckBox.TabIndex = 0
        Me.UVCLActiveAlertCheckBox.Text = "VIN UVCL active"
        Me.UVCLActiveAlertCheckBox.UseVisualStyleBackColor = True
        '
        'IinLimitAlertCheckBox
        '
        Me.IinLimitAlertCheckBox.AutoSize = True
        Me.IinLimitAlertCheckBox.Location = New System.Drawing.Point(10, 42)
        Me.IinLimitAlertCheckBox.Name = "IinLimitAlertCheckBox"
        Me.IinLimitAlertCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.IinLimitAlertCheckBox.TabIndex = 1
        Me.IinLimitAlertCheckBox.Text = "IIN limit active"
        Me.IinLimitAlertCheckBox.UseVisualStyleBackColor = True
        '
        'CCAlertCheckBox
        '
        Me.CCAlertCheckBox.AutoSize = True
        Me.CCAlertCheckBox.Location = New System.Drawing.Point(10, 64)
        Me.CCAlertCheckBox.Name = "CCAlertCheckBox"
        Me.CCAlertCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.CCAlertCheckBox.TabIndex = 2
        Me.CCAlertCheckBox.Text = "Constant current"
        Me.CCAlertCheckBox.UseVisualStyleBackColor = True
        '
        'CVAlertCheckBox
        '
        Me.CVAlertCheckBox.AutoSize = True
        Me.CVAlertCheckBox.Location = New System.Drawing.Point(10, 86)
        Me.CVAlertCheckBox.Name = "CVAlertCheckBox"
        Me.CVAlertCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.CVAlertCheckBox.TabIndex = 3
        Me.CVAlertCheckBox.Text = "Constant voltage"
        Me.CVAlertCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.EnableemailCheckBox)
        Me.GroupBox11.Controls.Add(Me.emailAddressTextBox)
        Me.GroupBox11.Controls.Add(Me.emailTestButton)
        Me.GroupBox11.Location = New System.Drawing.Point(565, 130)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(300, 108)
        Me.GroupBox11.TabIndex = 43
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "E-mail alerts"
        '
        'EnableemailCheckBox
        '
        Me.EnableemailCheckBox.AutoSize = True
        Me.EnableemailCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.EnableemailCheckBox.Name = "EnableemailCheckBox"
        Me.EnableemailCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.EnableemailCheckBox.TabIndex = 0
        Me.EnableemailCheckBox.Text = "E-mail each alert"
        Me.EnableemailCheckBox.UseVisualStyleBackColor = True
        '
        'emailAddressTextBox
        '
        Me.emailAddressTextBox.Location = New System.Drawing.Point(10, 46)
        Me.emailAddressTextBox.Name = "emailAddressTextBox"
        Me.emailAddressTextBox.Size = New System.Drawing.Size(280, 20)
        Me.emailAddressTextBox.TabIndex = 1
        '
        'emailTestButton
        '
        Me.emailTestButton.Location = New System.Drawing.Point(10, 74)
        Me.emailTestButton.Name = "emailTestButton"
        Me.emailTestButton.Size = New System.Drawing.Size(130, 23)
        Me.emailTestButton.TabIndex = 2
        Me.emailTestButton.Text = "Send test e-mail"
        Me.emailTestButton.UseVisualStyleBackColor = True
        '
        'superTabControlPanel18
        '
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
        Me.superTabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel18.Enabled = False
        Me.superTabControlPanel18.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel18.Name = "superTabControlPanel18"
        Me.superTabControlPanel18.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel18.TabIndex = 5
        Me.superTabControlPanel18.TabItem = Me.superTabItem6
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Prescale"
        '
        'QPrescaleDecimalTextBox
        '
        Me.QPrescaleDecimalTextBox.Location = New System.Drawing.Point(160, 12)
        Me.QPrescaleDecimalTextBox.Name = "QPrescaleDecimalTextBox"
        Me.QPrescaleDecimalTextBox.Size = New System.Drawing.Size(80, 20)
        Me.QPrescaleDecimalTextBox.TabIndex = 1
        '
        'QPrescaleHexTextBox
        '
        Me.QPrescaleHexTextBox.Location = New System.Drawing.Point(246, 12)
        Me.QPrescaleHexTextBox.Name = "QPrescaleHexTextBox"
        Me.QPrescaleHexTextBox.ReadOnly = True
        Me.QPrescaleHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.QPrescaleHexTextBox.TabIndex = 2
        Me.QPrescaleHexTextBox.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 43)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(43, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "QCOUNT"
        '
        'QDecimalTextBox
        '
        Me.QDecimalTextBox.Location = New System.Drawing.Point(160, 40)
        Me.QDecimalTextBox.Name = "QDecimalTextBox"
        Me.QDecimalTextBox.Size = New System.Drawing.Size(80, 20)
        Me.QDecimalTextBox.TabIndex = 4
        '
        'QHexTextBox
        '
        Me.QHexTextBox.Location = New System.Drawing.Point(246, 40)
        Me.QHexTextBox.Name = "QHexTextBox"
        Me.QHexTextBox.ReadOnly = True
        Me.QHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.QHexTextBox.TabIndex = 5
        Me.QHexTextBox.TabStop = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 71)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(127, 13)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "State of charge (%)"
        '
        'QPercentTextBox
        '
        Me.QPercentTextBox.Location = New System.Drawing.Point(160, 68)
        Me.QPercentTextBox.Name = "QPercentTextBox"
        Me.QPercentTextBox.Size = New System.Drawing.Size(80, 20)
        Me.QPercentTextBox.TabIndex = 7
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 99)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "0 % mark"
        '
        'Q0DecimalTextBox
        '
        Me.Q0DecimalTextBox.Location = New System.Drawing.Point(160, 96)
        Me.Q0DecimalTextBox.Name = "Q0DecimalTextBox"
        Me.Q0DecimalTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Q0DecimalTextBox.TabIndex = 9
        '
        'Q0EnableCheckBox
        '
        Me.Q0EnableCheckBox.AutoSize = True
        Me.Q0EnableCheckBox.Location = New System.Drawing.Point(246, 97)
        Me.Q0EnableCheckBox.Name = "Q0EnableCheckBox"
        Me.Q0EnableCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Q0EnableCheckBox.TabIndex = 10
        Me.Q0EnableCheckBox.Text = "Adjust 0 % mark"
        Me.Q0EnableCheckBox.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "100 % mark"
        '
        'Q100DecimalTextBox
        '
        Me.Q100DecimalTextBox.Location = New System.Drawing.Point(160, 124)
        Me.Q100DecimalTextBox.Name = "Q100DecimalTextBox"
        Me.Q100DecimalTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Q100DecimalTextBox.TabIndex = 12
        '
        'Q100EnableCheckBox
        '
        Me.Q100EnableCheckBox.AutoSize = True
        Me.Q100EnableCheckBox.Location = New System.Drawing.Point(246, 125)
        Me.Q100EnableCheckBox.Name = "Q100EnableCheckBox"
        Me.Q100EnableCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.Q100EnableCheckBox.TabIndex = 13
        Me.Q100EnableCheckBox.Text = "Adjust 100 % mark"
        Me.Q100EnableCheckBox.UseVisualStyleBackColor = True
        '
        'Q0LimitEnableCheckBox
        '
        Me.Q0LimitEnableCheckBox.AutoSize = True
        Me.Q0LimitEnableCheckBox.Location = New System.Drawing.Point(6, 153)
        Me.Q0LimitEnableCheckBox.Name = "Q0LimitEnableCheckBox"
        Me.Q0LimitEnableCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.Q0LimitEnableCheckBox.TabIndex = 14
        Me.Q0LimitEnableCheckBox.Text = "QCOUNT low alert"
        Me.Q0LimitEnableCheckBox.UseVisualStyleBackColor = True
        '
        'Q0LimitDecimalTextBox
        '
        Me.Q0LimitDecimalTextBox.Location = New System.Drawing.Point(160, 152)
        Me.Q0LimitDecimalTextBox.Name = "Q0LimitDecimalTextBox"
        Me.Q0LimitDecimalTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Q0LimitDecimalTextBox.TabIndex = 15
        '
        'Q0LimitHexTextBox
        '
        Me.Q0LimitHexTextBox.Location = New System.Drawing.Point(246, 152)
        Me.Q0LimitHexTextBox.Name = "Q0LimitHexTextBox"
        Me.Q0LimitHexTextBox.ReadOnly = True
        Me.Q0LimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.Q0LimitHexTextBox.TabIndex = 16
        Me.Q0LimitHexTextBox.TabStop = False
        '
        'Q100LimitEnableCheckBox
        '
        Me.Q100LimitEnableCheckBox.AutoSize = True
        Me.Q100LimitEnableCheckBox.Location = New System.Drawing.Point(6, 181)
        Me.Q100LimitEnableCheckBox.Name = "Q100LimitEnableCheckBox"
        Me.Q100LimitEnableCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.Q100LimitEnableCheckBox.TabIndex = 17
        Me.Q100LimitEnableCheckBox.Text = "QCOUNT high alert"
        Me.Q100LimitEnableCheckBox.UseVisualStyleBackColor = True
        '
        'Q100LimitDecimalTextBox
        '
        Me.Q100LimitDecimalTextBox.Location = New System.Drawing.Point(160, 180)
        Me.Q100LimitDecimalTextBox.Name = "Q100LimitDecimalTextBox"
        Me.Q100LimitDecimalTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Q100LimitDecimalTextBox.TabIndex = 18
        '
        'Q100LimitHexTextBox
        '
        Me.Q100LimitHexTextBox.Location = New System.Drawing.Point(246, 180)
        Me.Q100LimitHexTextBox.Name = "Q100LimitHexTextBox"
        Me.Q100LimitHexTextBox.ReadOnly = True
        Me.Q100LimitHexTextBox.Size = New System.Drawing.Size(50, 20)
        Me.Q100LimitHexTextBox.TabIndex = 19
        Me.Q100LimitHexTextBox.TabStop = False
        '
        'superTabControlPanel20
        '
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
        Me.superTabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel20.Location = New System.Drawing.Point(0, 24)
        Me.superTabControlPanel20.Name = "superTabControlPanel20"
        Me.superTabControlPanel20.Size = New System.Drawing.Size(1010, 676)
        Me.superTabControlPanel20.TabIndex = 6
        Me.superTabControlPanel20.TabItem = Me.superTabItem7
        '
        'Chart2
        '
        Me.Chart2.Location = New System.Drawing.Point(6, 6)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New System.Drawing.Size(995, 540)
        Me.Chart2.TabIndex = 0
        '
        'EnableRunningPlotCheckBox
        '
        Me.EnableRunningPlotCheckBox.AutoSize = True
        Me.EnableRunningPlotCheckBox.Location = New System.Drawing.Point(6, 559)
        Me.EnableRunningPlotCheckBox.Name = "EnableRunningPlotCheckBox"
        Me.EnableRunningPlotCheckBox.Size = New System.Drawing.Size(76, 17)
        Me.EnableRunningPlotCheckBox.TabIndex = 1
        Me.EnableRunningPlotCheckBox.Text = "Run plot"
        Me.EnableRunningPlotCheckBox.UseVisualStyleBackColor = True
        '
        'RestartPlotButton
        '
        Me.RestartPlotButton.Location = New System.Drawing.Point(90, 555)
        Me.RestartPlotButton.Name = "RestartPlotButton"
        Me.RestartPlotButton.Size = New System.Drawing.Size(80, 23)
        Me.RestartPlotButton.TabIndex = 2
        Me.RestartPlotButton.Text = "Restart"
        Me.RestartPlotButton.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(190, 559)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 13)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "Time"
        '
        'PlotTimeTextbox
        '
        Me.PlotTimeTextbox.Location = New System.Drawing.Point(230, 556)
        Me.PlotTimeTextbox.Name = "PlotTimeTextbox"
        Me.PlotTimeTextbox.ReadOnly = True
        Me.PlotTimeTextbox.Size = New System.Drawing.Size(90, 20)
        Me.PlotTimeTextbox.TabIndex = 4
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(335, 559)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 13)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "VBAT (V)"
        '
        'PlotVbatTextbox
        '
        Me.PlotVbatTextbox.Location = New System.Drawing.Point(395, 556)
        Me.PlotVbatTextbox.Name = "PlotVbatTextbox"
        Me.PlotVbatTextbox.ReadOnly = True
        Me.PlotVbatTextbox.Size = New System.Drawing.Size(70, 20)
        Me.PlotVbatTextbox.TabIndex = 6
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(480, 559)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "IBAT (A)"
        '
        'PlotIbatTextBox
        '
        Me.PlotIbatTextBox.Location = New System.Drawing.Point(540, 556)
        Me.PlotIbatTextBox.Name = "PlotIbatTextBox"
        Me.PlotIbatTextBox.ReadOnly = True
        Me.PlotIbatTextBox.Size = New System.Drawing.Size(70, 20)
        Me.PlotIbatTextBox.TabIndex = 8
        '
        'Chart2PageSetupButton
        '
        Me.Chart2PageSetupButton.Location = New System.Drawing.Point(6, 587)
        Me.Chart2PageSetupButton.Name = "Chart2PageSetupButton"
        Me.Chart2PageSetupButton.Size = New System.Drawing.Size(90, 23)
        Me.Chart2PageSetupButton.TabIndex = 9
        Me.Chart2PageSetupButton.Text = "Page setup"
        Me.Chart2PageSetupButton.UseVisualStyleBackColor = True
        '
        'Chart2PrintPreviewButton
        '
        Me.Chart2PrintPreviewButton.Location = New System.Drawing.Point(102, 587)
        Me.Chart2PrintPreviewButton.Name = "Chart2PrintPreviewButton"
        Me.Chart2PrintPreviewButton.Size = New System.Drawing.Size(90, 23)
        Me.Chart2PrintPreviewButton.TabIndex = 10
        Me.Chart2PrintPreviewButton.Text = "Preview"
        Me.Chart2PrintPreviewButton.UseVisualStyleBackColor = True
        '
        'Chart2PrintButton
        '
        Me.Chart2PrintButton.Location = New System.Drawing.Point(198, 587)
        Me.Chart2PrintButton.Name = "Chart2PrintButton"
        Me.Chart2PrintButton.Size = New System.Drawing.Size(90, 23)
        Me.Chart2PrintButton.TabIndex = 11
        Me.Chart2PrintButton.Text = "Print"
        Me.Chart2PrintButton.UseVisualStyleBackColor = True
        '
        'Chart2ShowDialogueCheckbox
        '
        Me.Chart2ShowDialogueCheckbox.AutoSize = True
        Me.Chart2ShowDialogueCheckbox.Location = New System.Drawing.Point(298, 590)
        Me.Chart2ShowDialogueCheckbox.Name = "Chart2ShowDialogueCheckbox"
        Me.Chart2ShowDialogueCheckbox.Size = New System.Drawing.Size(134, 17)
        Me.Chart2ShowDialogueCheckbox.TabIndex = 12
        Me.Chart2ShowDialogueCheckbox.Text = "Show print dialog"
        Me.Chart2ShowDialogueCheckbox.UseVisualStyleBackColor = True
        '
        'Chart2SaveButton
        '
        Me.Chart2SaveButton.Location = New System.Drawing.Point(440, 587)
        Me.Chart2SaveButton.Name = "Chart2SaveButton"
        Me.Chart2SaveButton.Size = New System.Drawing.Size(130, 23)
        Me.Chart2SaveButton.TabIndex = 13
        Me.Chart2SaveButton.Text = "Save to workbook"
        Me.Chart2SaveButton.UseVisualStyleBackColor = True
        '
        'SuperTabControlPanel1
        '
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
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1010, 676)
        Me.SuperTabControlPanel1.TabIndex = 7
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem8
        '
        'GroupBox13
        '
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
        Me.GroupBox13.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(290, 414)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Dummy values"
        '
        'EnableDummyCheckBox
        '
        Me.EnableDummyCheckBox.AutoSize = True
        Me.EnableDummyCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.EnableDummyCheckBox.Name = "EnableDummyCheckBox"
        Me.EnableDummyCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.EnableDummyCheckBox.TabIndex = 0
        Me.EnableDummyCheckBox.Text = "Use dummy values"
        Me.EnableDummyCheckBox.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 49)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(49, 13)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "VIN (V)"
        '
        'DummyVinTextBox
        '
        Me.DummyVinTextBox.Location = New System.Drawing.Point(140, 46)
        Me.DummyVinTextBox.Name = "DummyVinTextBox"
        Me.DummyVinTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyVinTextBox.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 75)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 13)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "UVCL (V)"
        '
        'DummyUVCLTextBox
        '
        Me.DummyUVCLTextBox.Location = New System.Drawing.Point(140, 72)
        Me.DummyUVCLTextBox.Name = "DummyUVCLTextBox"
        Me.DummyUVCLTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyUVCLTextBox.TabIndex = 4
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 101)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(69, 13)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "Vfloat (V)"
        '
        'DummyVfloatTextBox
        '
        Me.DummyVfloatTextBox.Location = New System.Drawing.Point(140, 98)
        Me.DummyVfloatTextBox.Name = "DummyVfloatTextBox"
        Me.DummyVfloatTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyVfloatTextBox.TabIndex = 6
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(10, 127)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 13)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "VBAT (V)"
        '
        'DummyVbatTextBox
        '
        Me.DummyVbatTextBox.Location = New System.Drawing.Point(140, 124)
        Me.DummyVbatTextBox.Name = "DummyVbatTextBox"
        Me.DummyVbatTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyVbatTextBox.TabIndex = 8
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 153)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(56, 13)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "IBAT (A)"
        '
        'DummyIbatTextBox
        '
        Me.DummyIbatTextBox.Location = New System.Drawing.Point(140, 150)
        Me.DummyIbatTextBox.Name = "DummyIbatTextBox"
        Me.DummyIbatTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyIbatTextBox.TabIndex = 10
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(10, 179)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 13)
        Me.Label52.TabIndex = 11
        Me.Label52.Text = "IIN (A)"
        '
        'DummyIinTextBox
        '
        Me.DummyIinTextBox.Location = New System.Drawing.Point(140, 176)
        Me.DummyIinTextBox.Name = "DummyIinTextBox"
        Me.DummyIinTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyIinTextBox.TabIndex = 12
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(10, 205)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 13)
        Me.Label53.TabIndex = 13
        Me.Label53.Text = "IIN limit (A)"
        '
        'DummyIinLimitTextBox
        '
        Me.DummyIinLimitTextBox.Location = New System.Drawing.Point(140, 202)
        Me.DummyIinLimitTextBox.Name = "DummyIinLimitTextBox"
        Me.DummyIinLimitTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyIinLimitTextBox.TabIndex = 14
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(10, 231)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 13)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "VSYS (V)"
        '
        'DummyVsysTextBox
        '
        Me.DummyVsysTextBox.Location = New System.Drawing.Point(140, 228)
        Me.DummyVsysTextBox.Name = "DummyVsysTextBox"
        Me.DummyVsysTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyVsysTextBox.TabIndex = 16
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(10, 257)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(88, 13)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "Charger state"
        '
        'DummyStateTextBox
        '
        Me.DummyStateTextBox.Location = New System.Drawing.Point(140, 254)
        Me.DummyStateTextBox.Name = "DummyStateTextBox"
        Me.DummyStateTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyStateTextBox.TabIndex = 18
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(10, 283)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(88, 13)
        Me.Label56.TabIndex = 19
        Me.Label56.Text = "Charge status"
        '
        'DummyStatusTextBox
        '
        Me.DummyStatusTextBox.Location = New System.Drawing.Point(140, 280)
        Me.DummyStatusTextBox.Name = "DummyStatusTextBox"
        Me.DummyStatusTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyStatusTextBox.TabIndex = 20
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(10, 309)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(88, 13)
        Me.Label57.TabIndex = 21
        Me.Label57.Text = "System status"
        '
        'DummySystemStatusTextBox
        '
        Me.DummySystemStatusTextBox.Location = New System.Drawing.Point(140, 306)
        Me.DummySystemStatusTextBox.Name = "DummySystemStatusTextBox"
        Me.DummySystemStatusTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummySystemStatusTextBox.TabIndex = 22
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(10, 335)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(88, 13)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Die temp (°C)"
        '
        'DummyDieTempTextBox
        '
        Me.DummyDieTempTextBox.Location = New System.Drawing.Point(140, 332)
        Me.DummyDieTempTextBox.Name = "DummyDieTempTextBox"
        Me.DummyDieTempTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyDieTempTextBox.TabIndex = 24
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(10, 361)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(56, 13)
        Me.Label59.TabIndex = 25
        Me.Label59.Text = "BSR (mΩ)"
        '
        'DummyBSRTextBox
        '
        Me.DummyBSRTextBox.Location = New System.Drawing.Point(140, 358)
        Me.DummyBSRTextBox.Name = "DummyBSRTextBox"
        Me.DummyBSRTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyBSRTextBox.TabIndex = 26
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(10, 387)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(69, 13)
        Me.Label60.TabIndex = 27
        Me.Label60.Text = "CHEM_CELLS"
        '
        'DummyCHEMCELLTextBox
        '
        Me.DummyCHEMCELLTextBox.Location = New System.Drawing.Point(140, 384)
        Me.DummyCHEMCELLTextBox.Name = "DummyCHEMCELLTextBox"
        Me.DummyCHEMCELLTextBox.Size = New System.Drawing.Size(130, 20)
        Me.DummyCHEMCELLTextBox.TabIndex = 28
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RadioButton1)
        Me.GroupBox18.Controls.Add(Me.RadioButton2)
        Me.GroupBox18.Controls.Add(Me.RadioButton3)
        Me.GroupBox18.Controls.Add(Me.RadioButton4)
        Me.GroupBox18.Controls.Add(Me.RadioButton5)
        Me.GroupBox18.Controls.Add(Me.RadioButton6)
        Me.GroupBox18.Controls.Add(Me.RadioButton7)
        Me.GroupBox18.Controls.Add(Me.RadioButton8)
        Me.GroupBox18.Controls.Add(Me.RadioButton9)
        Me.GroupBox18.Location = New System.Drawing.Point(305, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(200, 224)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Chemistry"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(147, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Li-ion programmable"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Li-ion 4.2 V"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 64)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Li-ion 4.1 V"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(10, 86)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Li-ion 4.0 V"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(10, 108)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(154, 17)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "LiFePO4 programmable"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(10, 130)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "LiFePO4 fast"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(10, 152)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(128, 17)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "LiFePO4 standard"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(10, 174)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(121, 17)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Lead-acid fixed"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(10, 196)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(167, 17)
        Me.RadioButton9.TabIndex = 8
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Lead-acid programmable"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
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
        Me.GroupBox19.Location = New System.Drawing.Point(515, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(100, 246)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Cells"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "1"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "2"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(10, 64)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "3"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(10, 86)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton13.TabIndex = 3
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "4"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(10, 108)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton14.TabIndex = 4
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "5"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(10, 130)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton15.TabIndex = 5
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "6"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(10, 152)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton16.TabIndex = 6
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "7"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(10, 174)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton17.TabIndex = 7
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "8"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(10, 196)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(30, 17)
        Me.RadioButton18.TabIndex = 8
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "9"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(10, 218)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(37, 17)
        Me.RadioButton19.TabIndex = 9
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "12"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(305, 262)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(95, 13)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "Register (hex)"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(405, 262)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(69, 13)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "Data (hex)"
        '
        'Readregistertextbox
        '
        Me.Readregistertextbox.Location = New System.Drawing.Point(305, 280)
        Me.Readregistertextbox.MaxLength = 2
        Me.Readregistertextbox.Name = "Readregistertextbox"
        Me.Readregistertextbox.Size = New System.Drawing.Size(40, 20)
        Me.Readregistertextbox.TabIndex = 5
        '
        'Readdatatextbox
        '
        Me.Readdatatextbox.Location = New System.Drawing.Point(405, 280)
        Me.Readdatatextbox.Name = "Readdatatextbox"
        Me.Readdatatextbox.ReadOnly = True
        Me.Readdatatextbox.Size = New System.Drawing.Size(60, 20)
        Me.Readdatatextbox.TabIndex = 6
        '
        'Readregisterbutton
        '
        Me.Readregisterbutton.Location = New System.Drawing.Point(475, 279)
        Me.Readregisterbutton.Name = "Readregisterbutton"
        Me.Readregisterbutton.Size = New System.Drawing.Size(60, 23)
        Me.Readregisterbutton.TabIndex = 7
        Me.Readregisterbutton.Text = "Read"
        Me.Readregisterbutton.UseVisualStyleBackColor = True
        '
        'Writeregistertextbox
        '
        Me.Writeregistertextbox.Location = New System.Drawing.Point(305, 308)
        Me.Writeregistertextbox.MaxLength = 2
        Me.Writeregistertextbox.Name = "Writeregistertextbox"
        Me.Writeregistertextbox.Size = New System.Drawing.Size(40, 20)
        Me.Writeregistertextbox.TabIndex = 8
        '
        'Writedatatextbox
        '
        Me.Writedatatextbox.Location = New System.Drawing.Point(405, 308)
        Me.Writedatatextbox.MaxLength = 4
        Me.Writedatatextbox.Name = "Writedatatextbox"
        Me.Writedatatextbox.Size = New System.Drawing.Size(60, 20)
        Me.Writedatatextbox.TabIndex = 9
        '
        'Writeregisterbutton
        '
        Me.Writeregisterbutton.Location = New System.Drawing.Point(475, 307)
        Me.Writeregisterbutton.Name = "Writeregisterbutton"
        Me.Writeregisterbutton.Size = New System.Drawing.Size(60, 23)
        Me.Writeregisterbutton.TabIndex = 10
        Me.Writeregisterbutton.Text = "Write"
        Me.Writeregisterbutton.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(305, 343)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 13)
        Me.Label63.TabIndex = 11
        Me.Label63.Text = "NTC code"
        '
        'DegreeDecimalTextBox
        '
        Me.DegreeDecimalTextBox.Location = New System.Drawing.Point(405, 340)
        Me.DegreeDecimalTextBox.MaxLength = 5
        Me.DegreeDecimalTextBox.Name = "DegreeDecimalTextBox"
        Me.DegreeDecimalTextBox.Size = New System.Drawing.Size(60, 20)
        Me.DegreeDecimalTextBox.TabIndex = 12
        '
        'DegreeCentigradeTextBox
        '
        Me.DegreeCentigradeTextBox.Location = New System.Drawing.Point(475, 340)
        Me.DegreeCentigradeTextBox.Name = "DegreeCentigradeTextBox"
        Me.DegreeCentigradeTextBox.ReadOnly = True
        Me.DegreeCentigradeTextBox.Size = New System.Drawing.Size(60, 20)
        Me.DegreeCentigradeTextBox.TabIndex = 13
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(540, 343)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(17, 13)
        Me.Label64.TabIndex = 14
        Me.Label64.Text = "°C"
        '
        'superTabItem1
        '
        Me.superTabItem1.AttachedControl = Me.superTabControlPanel15
        Me.superTabItem1.Name = "superTabItem1"
        Me.superTabItem1.Text = "Dashboard"
        '
        'superTabItem2
        '
        Me.superTabItem2.AttachedControl = Me.superTabControlPanel16
        Me.superTabItem2.Name = "superTabItem2"
        Me.superTabItem2.Text = "Charge settings"
        '
        'superTabItem3
        '
        Me.superTabItem3.AttachedControl = Me.superTabControlPanel17
        Me.superTabItem3.Name = "superTabItem3"
        Me.superTabItem3.Text = "JEITA"
        '
        'superTabItem4
        '
        Me.superTabItem4.AttachedControl = Me.superTabControlPanel4
        Me.superTabItem4.Name = "superTabItem4"
        Me.superTabItem4.Text = "System settings"
        '
        'superTabItem5
        '
        Me.superTabItem5.AttachedControl = Me.superTabControlPanel19
        Me.superTabItem5.Name = "superTabItem5"
        Me.superTabItem5.Text = "Limits and alerts"
        '
        'superTabItem6
        '
        Me.superTabItem6.AttachedControl = Me.superTabControlPanel18
        Me.superTabItem6.Name = "superTabItem6"
        Me.superTabItem6.Text = "Coulomb counter"
        '
        'superTabItem7
        '
        Me.superTabItem7.AttachedControl = Me.superTabControlPanel20
        Me.superTabItem7.Name = "superTabItem7"
        Me.superTabItem7.Text = "Running plot"
        '
        'SuperTabItem8
        '
        Me.SuperTabItem8.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem8.Name = "SuperTabItem8"
        Me.SuperTabItem8.Text = "Debug"
        Me.SuperTabItem8.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 100
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'D4015
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 700)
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
