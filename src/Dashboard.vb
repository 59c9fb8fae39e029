''' <summary>
''' One poll's worth of dashboard values: BackgroundWorker1_DoWork fills it from the board and
''' BackgroundWorker1_RunWorkerCompleted copies it into the gauges and readouts.
''' </summary>
Public Class Dashboard

    ''' <summary>
    ''' Both panel texts are plain strings; only ChargerStatePanelExText is filled by the
    ''' constructor, so ChargerStatusPanelExText stays Nothing until the filling code assigns it.
    ''' </summary>
    Public ChargerStatePanelExText As String
    Public ChargerStatusPanelExText As String
    ''' <summary>
    ''' None of the gauge fields from here on is set by the constructor, so each keeps 0 until
    ''' assigned; an instance whose scale fields were never filled carries MinValue and MaxValue
    ''' both equal to 0.
    ''' </summary>
    Public DashboardIBATGaugeCircularScales0MajorTickMarksInterval As Double
    Public DashboardIBATGaugeCircularScales0MaxValue As Double
    Public DashboardIBATGaugeCircularScales0MinValue As Double
    Public DashboardIBATGaugeCircularScales0MinorTickMarksInterval As Double
    Public DashboardIBATGaugeCircularScales0Pointers0Value As Double
    Public DashboardIBATGaugeCircularScales0Pointers1Value As Double
    Public DashboardIINGaugeCircularScales0MajorTickMarksInterval As Double
    Public DashboardIINGaugeCircularScales0MaxValue As Double
    Public DashboardIINGaugeCircularScales0MinValue As Double
    Public DashboardIINGaugeCircularScales0MinorTickMarksInterval As Double
    Public DashboardIINGaugeCircularScales0Pointers0Value As Double
    Public DashboardIINGaugeCircularScales0Pointers1Value As Double
    ''' <summary>
    ''' The two linear-gauge pointer fields are Integer, unlike the Double circular-gauge fields, so
    ''' a fractional reading stored here loses its fraction (with Option Strict off VB rounds it,
    ''' e.g. 36.5 becomes 36).
    ''' </summary>
    Public DashboardNTCGaugeLinearScales0Pointers0Value As Integer
    ''' <summary>
    ''' The VBAT gauge's two pointers are named by colour rather than by index, and the VIN gauge
    ''' uses pointer indices 0 and 2, so the gauges do not share one field pattern.
    ''' </summary>
    Public DashboardVBATGaugeCircularScales0GreenPointerValue As Double
    Public DashboardVBATGaugeCircularScales0MajorTickMarksInterval As Double
    Public DashboardVBATGaugeCircularScales0MaxValue As Double
    Public DashboardVBATGaugeCircularScales0MinValue As Double
    Public DashboardVBATGaugeCircularScales0MinorTickMarksInterval As Double
    Public DashboardVBATGaugeCircularScales0RedPointerValue As Double
    Public DashboardVINGaugeCircularScales0MajorTickMarksInterval As Double
    Public DashboardVINGaugeCircularScales0MaxValue As Double
    Public DashboardVINGaugeCircularScales0MinValue As Double
    Public DashboardVINGaugeCircularScales0MinorTickMarksInterval As Double
    Public DashboardVINGaugeCircularScales0Pointers0Value As Double
    Public DashboardVINGaugeCircularScales0Pointers2Value As Double
    Public DashboardVSYSGaugeCircularScales0MajorTickMarksInterval As Double
    Public DashboardVSYSGaugeCircularScales0MaxValue As Double
    Public DashboardVSYSGaugeCircularScales0MinValue As Double
    Public DashboardVSYSGaugeCircularScales0MinorTickMarksInterval As Double
    Public DashboardVSYSGaugeCircularScales0Pointers0Value As Double
    Public DashboarddieGaugeLinearScales0Pointers0Value As Integer
    ''' <summary>
    ''' Each Digital readout group has the same five fields: limits as Double, decimal and digit
    ''' counts as Integer, and the value itself as Decimal.
    ''' </summary>
    Public DigitalChargeCurrentMaxValue As Double
    Public DigitalChargeCurrentMinValue As Double
    Public DigitalChargeCurrentNumberOfDecimals As Integer
    Public DigitalChargeCurrentNumberOfDigits As Integer
    Public DigitalChargeCurrentValue As Decimal
    Public DigitalInputCurrentMaxValue As Double
    Public DigitalInputCurrentMinValue As Double
    Public DigitalInputCurrentNumberOfDecimals As Integer
    Public DigitalInputCurrentNumberOfDigits As Integer
    Public DigitalInputCurrentValue As Decimal
    Public DigitalSYSCurrentMaxValue As Double
    Public DigitalSYSCurrentMinValue As Double
    Public DigitalSYSCurrentNumberOfDecimals As Integer
    Public DigitalSYSCurrentNumberOfDigits As Integer
    ''' <summary>
    ''' This is the only Digital value the constructor sets; the other five Value fields start at 0.
    ''' </summary>
    Public DigitalSYSCurrentValue As Decimal
    Public DigitalVBATVoltageMaxValue As Double
    Public DigitalVBATVoltageMinValue As Double
    Public DigitalVBATVoltageNumberOfDecimals As Integer
    Public DigitalVBATVoltageNumberOfDigits As Integer
    Public DigitalVBATVoltageValue As Decimal
    Public DigitalVINVoltageMaxValue As Double
    Public DigitalVINVoltageMinValue As Double
    Public DigitalVINVoltageNumberOfDecimals As Integer
    Public DigitalVINVoltageNumberOfDigits As Integer
    Public DigitalVINVoltageValue As Decimal
    Public DigitalVsysVoltageMaxValue As Double
    Public DigitalVsysVoltageMinValue As Double
    Public DigitalVsysVoltageNumberOfDecimals As Integer
    Public DigitalVsysVoltageNumberOfDigits As Integer
    Public DigitalVsysVoltageValue As Decimal
    ''' <summary>
    ''' Both are UShort, so each holds 0 to 65535; Qcount is set by the constructor and SystemStatus
    ''' is not.
    ''' </summary>
    Public Qcount As UShort
    Public SystemStatus As UShort
    Public LampColor As Color

    ''' <summary>
    ''' Sets just the four values passed in and leaves every other field at its default, so the
    ''' caller must assign the rest before the instance is used to update the display.
    ''' </summary>
    Public Sub New(ByVal PassedQcount As UShort, ByVal PassedSYSCurrent As Decimal, ByVal PassedStateText As String, ByVal PassedLampColor As Color)
        Qcount = PassedQcount
        DigitalSYSCurrentValue = PassedSYSCurrent
        ChargerStatePanelExText = PassedStateText
        LampColor = PassedLampColor
    End Sub

End Class
