' Declares the controls, register map and shared state of a Windows Forms form that drives a
' device over USB through WinUSBAccess. It reaches the device's I2C registers by bus address and
' register number. Register numbers and bus addresses are two-character hexadecimal strings. Bit
' fields inside the 16-bit register words are picked out with the UShort mask constants by And and
' Or. Calibration factors, DevComponents indicators, last-value and knob-update pairs, min/max
' bounds and plot state are all instance fields, so every method of the form shares one copy of
' them. Two Win32 entry points are declared here as Private members.
Imports System.ComponentModel
Imports DevComponents
Imports DevComponents.DotNetBar.Charts
Imports DevComponents.DotNetBar
Imports System.Threading
Imports System.Threading.Thread
Imports WinUSBAccess.WinUSBAccess.WinUsbDevice
Imports WinUSBAccess
Imports System.Diagnostics
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports System.Math
Imports TellaLix.SendToVB
Imports TellaLix
Imports File = System.IO.File
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these controls' events with Handles clauses.
    ''' The knobs are DevComponents.Instrumentation controls, while the labels and text boxes are
    ''' plain Windows Forms controls.
    ''' </summary>
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents IchargeJeita6DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita6HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita6DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VfloatJeita4DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita6HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents IchargeJeita5DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita5HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita5DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita3DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents VfloatJeita5HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents IchargeJeita4DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IchargeJeita4HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents VfloatJeita4DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VfloatJeita3DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents VfloatJeita4HexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NTCRatioLoAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NTCRatioLoAlertLimitDecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NTCRatioLoAlertLimitHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents NTCRatioHiAlertLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VequalizeDeltaHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents MaxAbsorbTimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxAbsorbTimeHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents VabsorbDeltaHexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TerminationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EqualizationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AbsorptionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents EfficiencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ReInitCoulombbutton As System.Windows.Forms.Button
    ''' <summary>
    ''' This chart is the System.Windows.Forms.DataVisualization type, not the
    ''' DevComponents.DotNetBar.Charts type, although both namespaces are imported; the full name
    ''' settles which one is meant.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents VfloatJeita2DecimalKnobControl As DevComponents.Instrumentation.KnobControl
    Friend WithEvents JEITAT6DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents JEITAT5DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents JEITAT4DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents JEITAT3DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents JEITAT2DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents JEITAT1DecimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents RuvcltopTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RichargeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RiinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton


    'I2CRegister Constants
    Private Const Write4015Addr As String = "D0"
    Private Const Read4015Addr As String = "D1"
    ''' <summary>
    ''' This holds the same text as the ARM_SHIP_MODE register constant below, but it is a bus
    ''' address, not a register number, so the two must not be swapped. It is an 8-bit read form,
    ''' with bit 0 set.
    ''' </summary>
    Private Const ARAreadAddr As String = "19"

    'I2CRegister Constants and Includes
    Private Const VBAT_LO_ALERT_LIMIT As String = "01"
    Private Const VBAT_HI_ALERT_LIMIT As String = "02"
    Private Const VIN_LO_ALERT_LIMIT As String = "03"              'VIN_UVCL
    Private Const VIN_HI_ALERT_LIMIT As String = "04"              'VIN_OVLO
    Private Const VSYS_LO_ALERT_LIMIT As String = "05"
    Private Const VSYS_HI_ALERT_LIMIT As String = "06"
    Private Const IIN_HI_ALERT_LIMIT As String = "07"
    Private Const IBAT_LO_ALERT_LIMIT As String = "08"
    Private Const DIE_TEMP_HI_ALERT_LIMIT As String = "09"
    Private Const BSR_HI_ALERT_LIMIT As String = "0A"
    Private Const NTC_RATIO_HI_ALERT_LIMIT As String = "0B"
    Private Const NTC_RATIO_LO_ALERT_LIMIT As String = "0C"


    ''' <summary>
    ''' These three enable registers follow the limits directly, 0D to 0F, one for each of the three
    ''' alert groups that are read back at 36 to 38.
    ''' </summary>
    Private Const EN_LIMIT_ALERTS As String = "0D"
    Private Const EN_CHARGER_STATE_ALERTS As String = "0E"
    Private Const EN_CHARGE_STATUS_ALERTS As String = "0F"
    Private Const QCOUNT_LO_ALERT_LIMIT As String = "10"
    Private Const QCOUNT_HI_ALERT_LIMIT As String = "11"
    Private Const QCOUNT_PRESCALE_FACTOR As String = "12"
    Private Const QCOUNT As String = "13"
    Private Const CONFIG_BITS As String = "14"
    Private Const IIN_LIMIT_SETTING As String = "15"
    Private Const VIN_UVCL_SETTING As String = "16"

    ''' <summary>
    ''' The numbering jumps from 16 to 19 here, so 17 and 18 have no constant in this class.
    ''' </summary>
    Private Const ARM_SHIP_MODE As String = "19"
    Private Const ICHARGE_TARGET As String = "1A"
    Private Const VCHARGE_SETTING As String = "1B"
    Private Const C_OVER_X_THRESHOLD As String = "1C"
    Private Const MAX_CV_TIME As String = "1D"
    Private Const MAX_CHARGE_TIME As String = "1E"
    ''' <summary>
    ''' The six JEITA temperature registers are consecutive in hex, so 1F is followed by 20 rather
    ''' than by a decimal 20.
    ''' </summary>
    Private Const JEITA_T1 As String = "1F"
    Private Const JEITA_T2 As String = "20"
    Private Const JEITA_T3 As String = "21"
    Private Const JEITA_T4 As String = "22"
    Private Const JEITA_T5 As String = "23"
    Private Const JEITA_T6 As String = "24"
    ''' <summary>
    ''' These registers pack several settings into one word. The 4_3_2 registers hold three 5-bit
    ''' fields, for regions 2, 3 and 4, covered by JEITA_4_3_2Mask. The 6_5 registers hold two 5-bit
    ''' fields, for regions 5 and 6, covered by JEITA_6_5Mask.
    ''' </summary>
    Private Const VCHARGE_JEITA_6_5 As String = "25"
    Private Const VCHARGE_JEITA_4_3_2 As String = "26"
    Private Const ICHARGE_JEITA_6_5 As String = "27"
    Private Const ICHARGE_JEITA_4_3_2 As String = "28"
    Private Const CHARGER_CONFIG_BITS As String = "29"
    Private Const VABSORB_DELTA As String = "2A"
    Private Const MAX_ABSORB_TIME As String = "2B"


    Private Const VEQUALIZE_DELTA As String = "2C"
    Private Const EQUALIZE_TIME As String = "2D"
    Private Const LIFEPO4_RECHARGE_THRESHOLD As String = "2E"


    '2F Reserved
    Private Const MAX_CHARGE_TIMER As String = "30"
    Private Const CV_TIMER As String = "31"
    Private Const ABSORB_TIMER As String = "32"
    Private Const EQUALIZE_TIMER As String = "33"


    ''' <summary>
    ''' The state and status registers at 34 and 35 pair with the alert registers at 37 and 38;
    ''' ChargerStateMask and ChargerStatusMask below select their bits.
    ''' </summary>
    Private Const CHARGER_STATE As String = "34"
    Private Const CHARGE_STATUS As String = "35"
    Private Const LIMIT_ALERTS As String = "36"
    Private Const CHARGER_STATE_ALERTS As String = "37"

    Private Const CHARGER_STATUS_ALERTS As String = "38"
    'Read Only Register
    Private Const SYSTEM_STATUS As String = "39"
    Private Const VBAT As String = "3A"
    Private Const VIN As String = "3B"
    Private Const VSYS As String = "3C"
    Private Const IBAT As String = "3D"
    Private Const IIN As String = "3E"
    Private Const DIE_TEMP As String = "3F"
    Private Const NTC_RATIO As String = "40"
    Private Const BSR As String = "41"
    Private Const JEITA_REGION As String = "42"
    Private Const CHEM_CELLS As String = "43"
    Private Const ICHARGE_DAC As String = "44"
    Private Const VCHARGE_DAC As String = "45"
    Private Const IIN_LIMIT_DAC As String = "46"
    Private Const VBAT_FILT As String = "47"
    Private Const ICHARGE_BSR As String = "48"
    Private Const MEAS_SYS_VALID As String = "4A"

    'Global constants
    Dim XLS_REV As Double
    Dim EstimatedSwitcherEfficiency As Double

    ''' <summary>
    ''' These calibration factors start at zero until assigned. Dividing a Decimal by one of them
    ''' before that throws DivideByZeroException, so setup has to fill them first.
    ''' </summary>
    Dim OnePointTwoVFullScale As Decimal
    Dim AtoDBitsPerVolt As Decimal
    Dim OnePointTwoVFullsns As Decimal
    Dim VbatLiDivider As Decimal
    Dim VbatPbAcidDivider As Decimal
    Dim VinDivider As Decimal
    Dim VsysDivider As Decimal
    Dim IsnsAmplifier As Decimal
    Dim Riin As Decimal
    ''' <summary>
    ''' Rich is Public, unlike its neighbours, so code outside this form can read or set it.
    ''' </summary>
    Public Rich As Decimal
    Dim RuvclTop As Decimal
    Dim RuvclBottom As Decimal
    Dim UVCLDivider As Decimal
    Dim IinLimitstep As Decimal
    Dim IbatChargestep As Decimal
    Dim VinUnderVoltageLockOut As Decimal
    Dim VbatDivider As Decimal
    Dim MinimumValidINT_VCC As UShort
    Dim a As Decimal
    Dim b As Decimal
    Dim c As Decimal
    Dim DieTempSlope As Decimal
    Dim DieTempIntercept As Decimal
    Dim NTCPullup As Double
    Dim EPotMaxValue As Double
    Dim EPotTaps As UShort
    Dim EPotCorrection As Double

    Dim VOffsetLiIon As Decimal
    Dim VOffsetLiIonTrunc As Decimal
    Dim VOffsetLiFePO4 As Decimal
    Dim VOffsetLiFePO4Trunc As Decimal
    Dim VOffsetPbAcid As Decimal

    Dim LithiumVDACStep As Decimal
    Dim PbAcidVDACStep As Decimal
    'Instrumentation Objects
    Dim DigitalVBATVoltage As DevComponents.Instrumentation.NumericIndicator
    Dim DigitalChargeCurrent As DevComponents.Instrumentation.NumericIndicator
    Dim DigitalVINVoltage As DevComponents.Instrumentation.NumericIndicator
    Dim DigitalInputCurrent As DevComponents.Instrumentation.NumericIndicator

    Dim DigitalVsysVoltage As DevComponents.Instrumentation.NumericIndicator
    Dim DigitalSYSCurrent As DevComponents.Instrumentation.NumericIndicator
    'Generic Global variables
    Dim CurrentDevice As WinUSBAccess.WinUSBAccess.WinUsbDevice.devInfo
    Public SerialNumber As String
    Public Device As String

    ''' <summary>
    ''' Being a Const, this value is fixed at compile time and cannot change while the program runs.
    ''' </summary>
    Const TimerInterval As Integer = 500


    ''' <summary>
    ''' These Public fields can be read and written by other forms as well as by this one.
    ''' </summary>
    Public CoulombCounterInitialized As Boolean

    Public OldBatterymAHrtextbox As String
    Public OldEstimatedSoCtextbox As String
    Public OldDynamicallyAdjustcheckbox As Boolean
    Private DoneIniting As Boolean

    Private BoardError As Boolean
    Private ConfigurationError As Boolean

    Private ExcelFilepath As String

    Private ReadingBSR As Boolean

    Public SaveVector As DataTable

    Public MeasurementSystemOn As Boolean
    Public logging As Boolean
    Public MyLog As LoggingService

    ''' <summary>
    ''' A SyncLock on this field throws if it is still Nothing, so an object must be assigned to it
    ''' before it is used as a lock.
    ''' </summary>
    Private lockthis As Object

    '**************************************************************************************************
    '*Section: Define colors to be used on the dashboard lamps                                    Section
    '*Also want a place to hold the current state of the alert vectors so we process faults only when they change
    '**************************************************************************************************
    Dim LinearRed As Color
    Dim LinearSalmon As Color
    Dim Red1 As Color
    Dim Red2 As Color
    Dim Green1 As Color
    Dim Green2 As Color

    ''' <summary>
    ''' A UShort holds all sixteen bits of the limit alert word. Only fifteen of them have a mask
    ''' below, and bit &amp;H4000 has none.
    ''' </summary>
    Dim LimitAlertVector As UShort
    ''' <summary>
    ''' Each mask is one bit. Together they cover bit 15 and bits 13 down to 0, and their Or is
    ''' &amp;HBFFF, which equals LimitAlertsMask.
    ''' </summary>
    Const meas_sys_valid_alert_mask As UShort = &H8000
    Const qcount_low_alert_mask As UShort = &H2000
    Const qcount_high_alert_mask As UShort = &H1000
    Const vbat_lo_alert_mask As UShort = &H800
    Const vbat_hi_alert_mask As UShort = &H400
    Const vin_lo_alert_mask As UShort = &H200
    Const vin_hi_alert_mask As UShort = &H100
    Const vsys_lo_alert_mask As UShort = &H80
    Const vsys_hi_alert_mask As UShort = &H40
    Const iin_hi_alert_mask As UShort = &H20
    Const ibat_lo_alert_mask As UShort = &H10
    Const dietemp_hi_alert_mask As UShort = &H8
    Const bsr_hi_alert_mask As UShort = &H4
    Const ntc_ratio_hi_alert_mask As UShort = &H2
    Const ntc_ratio_lo_alert_mask As UShort = &H1
    ''' <summary>
    ''' These vectors keep the last state-alert and status-alert words, in the same way that
    ''' LimitAlertVector keeps the limit word.
    ''' </summary>
    Dim StatusAlertVector As UShort
    Dim StateAlertVector As UShort

    ''' <summary>
    ''' The ambient temperature bounds are Integers, while the resistor bounds that follow are
    ''' Decimals.
    ''' </summary>
    Dim AmbientTempMax As Integer
    Dim AmbientTempMin As Integer
    Dim LastAmbientTemp As Integer

    ''' <summary>
    ''' Each resistor keeps a Max and a Min bound and the last accepted value.
    ''' </summary>
    Dim RiinMaxValue As Decimal
    Dim RiinMinValue As Decimal
    Dim LastRiinValue As Decimal

    Dim RichMaxValue As Decimal
    Dim RichMinValue As Decimal
    Dim LastRichValue As Decimal

    Dim RuvcltopMaxValue As Decimal
    Dim RuvcltopMinValue As Decimal
    Dim LastRuvcltopValue As Decimal

    Dim RuvclBottomMaxValue As Decimal
    Dim RuvclBottomMinValue As Decimal
    Dim LastRuvclBottomValue As Decimal

    Dim RtMaxValue As Decimal
    Dim RtMinValue As Decimal
    Dim LastRtValue As Decimal

    '***End Includes**************************************************************************
    Dim LastTargetVfloat As Decimal
    Dim VfloatTargetKnobUpdate As Boolean

    Dim LastTargetIcharge As Decimal
    Dim IchargeTargetKnobUpdate As Boolean

    Dim LastCoverX As Decimal
    Dim CoverXKnobUpdate As Boolean

    Dim LastFloatTime As Decimal
    Dim FloattimeKnobUpdate As Boolean

    Dim LastMaxChargeTime As Decimal
    Dim MaxChargeTimeKnobUpdate As Boolean

    Dim LastAbsorbDelta As Decimal
    Dim AbsorbDeltaKnobUpdate As Boolean

    Dim LastAbsorbTime As Decimal
    Dim AbsorbTimeKnobUpdate As Boolean

    Dim LastEqualizeDelta As Decimal
    Dim EqualizeDeltaKnobUpdate As Boolean

    Dim LastEqualizeTime As Decimal
    Dim EqualizeTimeKnobUpdate As Boolean

    Dim LastLiFePO4RechargeThreshold As Decimal
    Dim LiFePO4RechargeKnobUpdate As Boolean

    ''' <summary>
    ''' Each JEITA temperature point keeps Integer Max and Min bounds and its last value.
    ''' </summary>
    Dim JEITA1TempMax As Integer
    Dim JEITA1TempMin As Integer
    Dim LastJEITAT1Temp As Integer

    Dim JEITA2TempMax As Integer
    Dim JEITA2TempMin As Integer
    Dim LastJEITAT2Temp As Integer

    Dim JEITA3TempMax As Integer
    Dim JEITA3TempMin As Integer
    Dim LastJEITAT3Temp As Integer

    Dim JEITA4TempMax As Integer
    Dim JEITA4TempMin As Integer
    Dim LastJEITAT4Temp As Integer

    Dim JEITA5TempMax As Integer
    Dim JEITA5TempMin As Integer
    Dim LastJEITAT5Temp As Integer

    Dim JEITA6TempMax As Integer
    Dim JEITA6TempMin As Integer
    Dim LastJEITAT6Temp As Integer

    ''' <summary>
    ''' JEITA regions 2 to 6 each keep a Vfloat pair and an Icharge pair. They match the five-bit
    ''' fields of the packed 6_5 and 4_3_2 registers.
    ''' </summary>
    Dim LastJEITA2Vfloat As Decimal
    Dim VfloatJeita2KnobUpdate As Boolean
    Dim LastJEITA2Icharge As Decimal
    Dim IchargeJeita2KnobUpdate As Boolean
    Dim LastJEITA3Vfloat As Decimal
    Dim VfloatJeita3KnobUpdate As Boolean
    Dim LastJEITA3Icharge As Decimal
    Dim IchargeJeita3KnobUpdate As Boolean
    Dim LastJEITA4Vfloat As Decimal
    Dim VfloatJeita4KnobUpdate As Boolean
    Dim LastJEITA4Icharge As Decimal
    Dim IchargeJeita4KnobUpdate As Boolean
    Dim LastJEITA5Vfloat As Decimal
    Dim VfloatJeita5KnobUpdate As Boolean
    Dim LastJEITA5Icharge As Decimal
    Dim IchargeJeita5KnobUpdate As Boolean
    Dim LastJEITA6Vfloat As Decimal
    Dim VfloatJeita6KnobUpdate As Boolean
    Dim LastJEITA6Icharge As Decimal
    Dim IchargeJeita6KnobUpdate As Boolean

    '**Plot control stuff**************************************************************************************
    Dim currentTickInfoIndex As Integer
    ''' <summary>
    ''' A Stopwatch measures elapsed time. This field stays Nothing until a Stopwatch is assigned to
    ''' it.
    ''' </summary>
    Dim MyTime As Stopwatch
    Dim SelectionStart As Decimal
    Dim SelectionStop As Decimal
    Dim ElapsedTimeMultiplier As Decimal
    Dim PlotInterval As Integer
    ''' <summary>
    ''' The list is declared but not created here, so it is Nothing until assigned.
    ''' </summary>
    Dim tickInfos As List(Of TickInfo)
    '************************************************************************************************************************
    'Variables for page 3 register control
    Dim LastVinUVCLSetting As Decimal
    Dim VinUVCLSettingKnobUpdate As Boolean
    Dim LastIinLimit As Decimal
    Dim InputCurrentLimitKnobUpdate As Boolean
    'Variables for page 6 Q() control
    Public LastPrescaleValue As UShort
    Public LastQ100Value As UShort
    Public LastQPercent As Decimal
    Public LastQ0Value As UShort
    Dim LastQ100LimitValue As UShort
    Dim LastQ0LimitValue As UShort
    'Variables for page 7 Alert Limits
    Dim VinHighMax As Decimal
    Dim VinHighMin As Decimal
    Dim LastVinHiAlertLimit As Decimal
    Dim VinLowMax As Decimal
    Dim VinLowMin As Decimal
    Dim LastVinLoAlertLimit As Decimal
    Dim IinHighMax As Decimal
    Dim IinHighMin As Decimal
    Dim LastIinHiAlertLimit As Decimal
    Dim IbatLowMax As Decimal
    Dim IbatLowMin As Decimal
    Dim LastIbatLoAlertLimit As Decimal
    Dim VbatHighMax As Decimal
    Dim VbatHighMin As Decimal
    Dim LastVbatHiAlertLimit As Decimal
    Dim VbatLowMax As Decimal
    Dim VbatLowMin As Decimal
    Dim LastVBatLoAlertLimit As Decimal
    Dim TdieHighMax As Decimal
    Dim TdieHighMin As Decimal
    Dim LastdieTempHiAlertLimit As Decimal
    Dim BSRHighMax As Decimal
    Dim BSRHighMin As Decimal
    Dim LastBSRHiAlertLimit As Decimal
    Dim VsysHighMax As Decimal
    Dim VsysHighMin As Decimal
    Dim LastVsysHiAlertLimit As Decimal
    Dim VsysLowMax As Decimal
    Dim VsysLowMin As Decimal
    Dim LastVsysLoAlertLimit As Decimal
    Dim NTCRatioHighMax As Decimal
    Dim NTCRatioHighMin As Decimal
    Dim LastNTCRatioHiAlertLimit As Decimal
    Dim NTCRatioLowMax As Decimal
    Dim NTCRatioLowMin As Decimal
    Dim LastNTCRatioLoAlertLimit As Decimal

    'private variables
    Dim lastAddress As String

    '************************************************************************************************************************

    Const LiIon As Integer = 0
    Const PbAcid As Integer = 2
    ''' <summary>
    ''' Chemistry and CellCount are UShort, matching the masks they are taken from.
    ''' </summary>
    Dim Chemistry As UShort
    Dim CellCount As UShort

    ''' <summary>
    ''' The cell count is the low nibble, from 0 to 15, and only 0, 1, 3, 6, 9, 10, 11 and 12 are
    ''' named. For a word &amp;H0406, And CellCountMask gives 6, which is SixCells.
    ''' </summary>
    Const CellCountMask As UShort = &HF
    Const ZeroCells As UShort = 0
    Const OneCell As UShort = 1
    Const ThreeCells As UShort = 3
    Const SixCells As UShort = 6
    Const NineCells As UShort = 9
    Const TenCells As UShort = 10
    Const ElevenCells As UShort = 11
    Const TwelveCells As UShort = 12
    ''' <summary>
    ''' The chemistry is bits 8 to 11. The same word &amp;H0406 And ChemistryTypeMask gives
    ''' &amp;H400, which is LiFePO4Prog. The named values run from &amp;H000 to &amp;H800 in steps
    ''' of &amp;H100.
    ''' </summary>
    Const ChemistryTypeMask As UShort = &HF00
    Const LiIonProg As UShort = &H0
    Const LiIon42V As UShort = &H100
    Const LiIon41V As UShort = &H200
    Const LiIon40V As UShort = &H300
    Const LiFePO4Prog As UShort = &H400
    Const LiFePO4Fast As UShort = &H500
    Const LiFePO4Std As UShort = &H600
    Const PbAcidFixed As UShort = &H700
    Const PbAcidProg As UShort = &H800

    'Charge Status
    Const ChargerStatusMask As UShort = &HF
    Const uninitialized As UShort = 0
    Const cs_constant_voltage As UShort = 1
    Const cs_constant_current As UShort = 2
    Const cs_at_iin_ilim As UShort = 4
    Const cs_at_vin_uvcl As UShort = 8

    ''' <summary>
    ''' &amp;HBFFF clears only bit 14. A limit alert word And this mask keeps exactly the fifteen
    ''' bits that have alert masks.
    ''' </summary>
    Const LimitAlertsMask As UShort = &HBFFF

    ''' <summary>
    ''' The eleven rs_ bits, &amp;H1 to &amp;H400, Or together to &amp;H7FF, so this mask keeps all
    ''' of them and drops bits 11 to 15.
    ''' </summary>
    Const ChargerStateMask As UShort = &H7FF
    Const rs_shorted_battery As UShort = &H1
    Const rs_no_bat_fault As UShort = &H2
    Const rs_max_charge_time_fault As UShort = &H4
    Const rs_c_over_x_term As UShort = &H8
    Const rs_timer_term As UShort = &H10
    Const rs_thermistor_pause As UShort = &H20
    Const rs_cccv_charge As UShort = &H40
    Const rs_precondition_charge As UShort = &H80
    Const rs_charger_suspended As UShort = &H100
    Const rs_absorb_charge As UShort = &H200
    Const rs_equalize_charge As UShort = &H400

    ''' <summary>
    ''' The Or of every status bit below is &amp;H2F7F. The mask leaves out &amp;H80 and &amp;H1000
    ''' and bits 14 and 15, none of which has a constant.
    ''' </summary>
    Const SystemStatusMask As UShort = &H2F7F
    Const charger_enabled As UShort = &H2000
    Const mppt_en_pin As UShort = &H800
    Const equalize_req As UShort = &H400
    Const drvcc_good As UShort = &H200
    Const cell_count_error As UShort = &H100
    Const ok_to_charge As UShort = &H40
    Const no_rt As UShort = &H20
    Const thermal_shutdown As UShort = &H10
    Const vin_ovlo As UShort = &H8
    Const vin_gt_vbat As UShort = &H4
    Const intvcc_gt_4p3v As UShort = &H2
    Const intvcc_gt_2p8v As UShort = &H1

    'Voltage and Current Char Setting
    Const VFloatLiMask As UShort = &H1F
    Const VFloatPbMask As UShort = &H3F
    Const TargetIChargeMask As UShort = &H1F
    Const IinLimitCurrentMask As UShort = &H3F
    Const VinUVCLVoltageMask As UShort = &HFF

    'Charger Config Bits
    Const ENCoverx As UShort = &H4
    Const ENJEITA As UShort = &H1
    Const ENPbTempComp As UShort = &H2
    ''' <summary>
    ''' SuspendCharger is bit 8, above the low byte, while the other configuration bits here lie in
    ''' bits 0 to 5.
    ''' </summary>
    Const SuspendCharger As UShort = &H100
    Const RunBSR As UShort = &H20
    Const ForceMeasurementSystemOn As UShort = &H10
    Const EnabledMPPT As UShort = &H8
    Const ENQCount As UShort = &H4

    'Jeita Settings
    Const VfloatJEITA2Mask As UShort = &H1F
    Const IchargeJEITA2Mask As UShort = &H1F
    Const VfloatJEITA3Mask As UShort = &H3E0
    Const IchargeJEITA3Mask As UShort = &H3E0
    Const VfloatJEITA4Mask As UShort = &H7C00
    Const IchargeJEITA4Mask As UShort = &H7C00
    Const VfloatJEITA5Mask As UShort = &H1F
    Const IchargeJEITA5Mask As UShort = &H1F
    Const VfloatJEITA6Mask As UShort = &H3E0
    Const IchargeJEITA6Mask As UShort = &H3E0
    Const JEITA_4_3_2Mask As UShort = &H7FFF
    Const JEITA_6_5Mask As UShort = &H3FF

    ''' <summary>
    ''' SetThreadExecutionState is the Win32 call that tells Windows the calling thread needs the
    ''' system, or the display, kept awake. The esFlags bits choose which, and it returns the
    ''' previous state.
    ''' </summary>
    Private Declare Auto Function SetThreadExecutionState Lib "kernel32.dll" ( _
        ByVal esFlags As UInteger) As EXECUTION_STATE


    ''' <summary>
    ''' ShellExecuteA is the ANSI form of ShellExecute. It performs a verb such as open on a file,
    ''' and its return value is greater than 32 on success.
    ''' </summary>
    Private Declare Function ShellExecuteA Lib "shell32.dll" (ByVal Handle As Integer, _
       ByVal Operation As String, _
       ByVal File As String, _
       ByVal Parameters As String, _
       ByVal Directory As String, _
       ByVal ShowCMD As Integer) As UInteger


    ''' <summary>
    ''' These offsets are Integers, unlike the UShort Chemistry and CellCount fields.
    ''' </summary>
    Dim ChemistryOffset As Integer
    Dim CellCountOffset As Integer

End Class
