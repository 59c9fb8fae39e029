' Reads one snapshot of the charger's telemetry on a BackgroundWorker thread and packs it into a
' Dashboard object returned through e.Result, along with display ranges and status texts. Each
' quantity either comes from a register via GetSRegister or GetURegister, scaled by divider,
' amplifier and sense-resistor constants, or, when EnableDummyCheckBox is checked, is parsed from
' a matching dummy text box. The stages run in a fixed order: VIN, VBAT, IBAT, IIN, VSYS, then
' state, status and temperatures, with a CancellationPending check between stages. Later stages
' reuse earlier values, since the system current combines IIN, VBAT, IBAT and VSYS from the same
' pass. Any exception is caught and, when logging is on, written to MyLog.
Imports LTC_USBSX
Imports System.Threading
Imports System.Math
Imports System.ComponentModel


Partial Public Class D4015
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Read by DoWork on the worker thread and added to the float voltage only when Chemistry is
  ''' PbAcid, after the red pointer is set, so it widens the VBAT gauge scale but never moves a
  ''' pointer. Text that CDec cannot convert throws, and the pass ends in the catch block.
  ''' </summary>
  Public WithEvents VequalizeDeltaDecimalTextBox As System.Windows.Forms.TextBox
  ''' <summary>
  ''' Read by DoWork and added to the float voltage for LiFePO4 and PbAcid, after the red pointer is
  ''' set, so it only affects which VBAT scale range is picked. A non-numeric entry makes CDec
  ''' throw, and no Dashboard is produced for that pass.
  ''' </summary>
  Public WithEvents VabsorbDeltaTextBox As System.Windows.Forms.TextBox


  Private Const MaxUSBMessageSize As Integer = 64

  ''' <summary>
  ''' Builds at most one Dashboard per run and hands it back through e.Result; it never writes to
  ''' the gauges itself. Every exit other than reaching the end leaves e.Result unset: a pending
  ''' cancellation sets e.Cancel instead, and an exception leaves both untouched.
  ''' </summary>
  Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
    Try
      ' Checked before the first register read, so a cancel requested before the worker starts
      ' costs no device traffic.
      If BackgroundWorker1.CancellationPending Then
        e.Cancel = True
      Else
        ' A fresh Dashboard each pass means any property that a branch below skips keeps whatever
        ' the constructor gave it, not the previous pass's value.
        Dim CurrentDashboard As New Dashboard(0, 0.0, "", Green1)

        If EnableDummyCheckBox.Checked Then
          CurrentDashboard.DigitalVINVoltageValue = CDec(DummyVinTextBox.Text)
        Else
          ' Raw count divided by AtoDBitsPerVolt gives volts at the A/D pin, and VinDivider scales
          ' that back to the input. For example, count 1000 at 500 counts per volt with divider 10
          ' gives 20 V. Max clamps negative readings to 0.
          CurrentDashboard.DigitalVINVoltageValue = Max(0.0D, GetSRegister(VIN) / AtoDBitsPerVolt * VinDivider)
        End If
        ' The pointer keeps a two-decimal copy taken before the digital value is re-rounded below
        ' according to its range.
        CurrentDashboard.DashboardVINGaugeCircularScales0Pointers0Value = Round(CurrentDashboard.DigitalVINVoltageValue, 2)

        If EnableDummyCheckBox.Checked Then
          CurrentDashboard.DashboardVINGaugeCircularScales0Pointers2Value = CDec(DummyUVCLTextBox.Text)
        Else
          ' The masked setting plus one, over 256, is a fraction of full scale in 1/256 steps. A
          ' masked value of 255 gives exactly full scale, and 127 gives one half. The result is
          ' multiplied by OnePointTwoVFullsns, IsnsAmplifier and UVCLDivider, then rounded to two
          ' decimals.
          CurrentDashboard.DashboardVINGaugeCircularScales0Pointers2Value = Round(((GetSRegister(VIN_UVCL_SETTING) And VinUVCLVoltageMask) + 1) / 256 * (OnePointTwoVFullsns * IsnsAmplifier) * UVCLDivider, 2)
        End If


        ' The VIN gauge range is chosen from VinDisplay, not from the raw reading, so the UVCL
        ' pointer can be taken into account.
        Dim VinDisplay As Double = CurrentDashboard.DashboardVINGaugeCircularScales0Pointers0Value

        ' With MPPT off, the scale follows whichever is larger, the measured VIN or the UVCL
        ' setting, so the UVCL pointer stays on the dial. For example, VIN 8 V with UVCL 11 V
        ' gives VinDisplay 11, which selects the 0 to 20 scale.
        If Not MPPTEnCheckBox.Checked Then
          If CurrentDashboard.DashboardVINGaugeCircularScales0Pointers2Value > CurrentDashboard.DashboardVINGaugeCircularScales0Pointers0Value Then VinDisplay = CurrentDashboard.DashboardVINGaugeCircularScales0Pointers2Value
        End If
        CurrentDashboard.DigitalVINVoltageMinValue = 0
        CurrentDashboard.DigitalVINVoltageNumberOfDigits = 5

        CurrentDashboard.DashboardVINGaugeCircularScales0MinValue = 0
        ' Below 9.5 the value gets three decimals. A value under 9.5 rounded to three places
        ' cannot exceed 9.5, so it always fits under the 9.999 maximum. From 9.5 up, two decimals
        ' against 49.99 are used.
        If CurrentDashboard.DigitalVINVoltageValue < 9.5 Then
          CurrentDashboard.DigitalVINVoltageValue = Round(CurrentDashboard.DigitalVINVoltageValue, 3)
          CurrentDashboard.DigitalVINVoltageNumberOfDecimals = 3
          CurrentDashboard.DigitalVINVoltageMaxValue = 9.999
        Else
          CurrentDashboard.DigitalVINVoltageValue = Round(CurrentDashboard.DigitalVINVoltageValue, 2)
          CurrentDashboard.DigitalVINVoltageNumberOfDecimals = 2
          CurrentDashboard.DigitalVINVoltageMaxValue = 49.99
        End If
        ' The VIN thresholds use <= while the VBAT and VSYS ladders use <. A reading of exactly
        ' 4.5 therefore picks the 0 to 5 dial here but the 0 to 10 dial on VSYS. Each step keeps
        ' ten minor ticks per major tick.
        If VinDisplay <= 4.5 Then
          CurrentDashboard.DashboardVINGaugeCircularScales0MaxValue = 5
          CurrentDashboard.DashboardVINGaugeCircularScales0MajorTickMarksInterval = 1
          CurrentDashboard.DashboardVINGaugeCircularScales0MinorTickMarksInterval = 0.1
        ElseIf VinDisplay <= 9.5 Then
          CurrentDashboard.DashboardVINGaugeCircularScales0MaxValue = 10
          CurrentDashboard.DashboardVINGaugeCircularScales0MajorTickMarksInterval = 1
          CurrentDashboard.DashboardVINGaugeCircularScales0MinorTickMarksInterval = 0.1
        ElseIf VinDisplay <= 19.5 Then
          CurrentDashboard.DashboardVINGaugeCircularScales0MaxValue = 20
          CurrentDashboard.DashboardVINGaugeCircularScales0MajorTickMarksInterval = 2
          CurrentDashboard.DashboardVINGaugeCircularScales0MinorTickMarksInterval = 0.2
        ElseIf VinDisplay <= 29.5 Then
          CurrentDashboard.DashboardVINGaugeCircularScales0MaxValue = 30
          CurrentDashboard.DashboardVINGaugeCircularScales0MajorTickMarksInterval = 3
          CurrentDashboard.DashboardVINGaugeCircularScales0MinorTickMarksInterval = 0.3
        Else
          CurrentDashboard.DashboardVINGaugeCircularScales0MaxValue = 40
          CurrentDashboard.DashboardVINGaugeCircularScales0MajorTickMarksInterval = 4
          CurrentDashboard.DashboardVINGaugeCircularScales0MinorTickMarksInterval = 0.4
        End If


        ' The same cancellation check repeats before each later stage. On cancel, the partly
        ' filled Dashboard is simply dropped.
        If BackgroundWorker1.CancellationPending Then
          e.Cancel = True
        Else
          ' Stays 0 when Chemistry matches none of the three branches, which leaves the VBAT scale
          ' at its smallest range.
          Dim VfloatDisplay As Decimal = 0.0D
          If EnableDummyCheckBox.Checked Then
            VfloatDisplay = CDec(DummyVfloatTextBox.Text)
          ElseIf Chemistry = LiIon Then
            ' The masked VCHARGE_SETTING field times the per-step voltage, plus the chemistry's
            ' offset, gives a per-cell voltage, which CellCount scales to the pack. Lithium
            ' chemistries share one mask and step but use different offsets; lead-acid uses its
            ' own mask, step and offset.
            VfloatDisplay = ((GetSRegister(VCHARGE_SETTING) And VFloatLiMask) * LithiumVDACStep + VOffsetLiIon) * CellCount
          ElseIf Chemistry = LiFePO4 Then
            VfloatDisplay = ((GetSRegister(VCHARGE_SETTING) And VFloatLiMask) * LithiumVDACStep + VOffsetLiFePO4) * CellCount
          ElseIf Chemistry = PbAcid Then
            VfloatDisplay = ((GetSRegister(VCHARGE_SETTING) And VFloatPbMask) * PbAcidVDACStep + VOffsetPbAcid) * CellCount
          End If

          If EnableDummyCheckBox.Checked Then
            CurrentDashboard.DigitalVBATVoltageValue = CDec(DummyVbatTextBox.Text)
          Else
            ' The VBAT reading is multiplied by CellCount as well as VbatDivider, so the register
            ' holds a per-cell value. Negative results are clamped to 0.
            CurrentDashboard.DigitalVBATVoltageValue = Max(0.0D, GetSRegister(VBAT) / AtoDBitsPerVolt * VbatDivider * CellCount)
          End If
          CurrentDashboard.DashboardVBATGaugeCircularScales0GreenPointerValue = Max(0.0, Round(CurrentDashboard.DigitalVBATVoltageValue, 2))
          ' The red pointer is set before the absorb and equalize deltas are added below, so it
          ' marks the plain float voltage.
          CurrentDashboard.DashboardVBATGaugeCircularScales0RedPointerValue = Round(VfloatDisplay, 2)

          ' From here on, VfloatDisplay is only used to pick the gauge range. Adding the deltas
          ' sizes the dial for the highest target voltage. For example, float 13.8 plus absorb 0.6
          ' plus equalize 1.2 gives 15.6, which selects the 0 to 20 scale.
          If (Chemistry = LiFePO4) Or (Chemistry = PbAcid) Then
            VfloatDisplay += CDec(VabsorbDeltaTextBox.Text)
          End If
          If (Chemistry = PbAcid) Then
            VfloatDisplay += CDec(VequalizeDeltaDecimalTextBox.Text)
          End If


          If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
          Else
            CurrentDashboard.DigitalVBATVoltageMinValue = 0
            CurrentDashboard.DigitalVBATVoltageNumberOfDigits = 5

            CurrentDashboard.DashboardVBATGaugeCircularScales0MinValue = 0
            If CurrentDashboard.DigitalVBATVoltageValue < 9.5 Then
              CurrentDashboard.DigitalVBATVoltageValue = Round(CurrentDashboard.DigitalVBATVoltageValue, 3)
              CurrentDashboard.DigitalVBATVoltageNumberOfDecimals = 3
              CurrentDashboard.DigitalVBATVoltageMaxValue = 9.999
            Else
              CurrentDashboard.DigitalVBATVoltageValue = Round(CurrentDashboard.DigitalVBATVoltageValue, 2)
              CurrentDashboard.DigitalVBATVoltageNumberOfDecimals = 2
              CurrentDashboard.DigitalVBATVoltageMaxValue = 49.99
            End If
            ' The scale is chosen from the charge target, not the measured VBAT, so the dial stays
            ' fixed while the battery voltage moves under it.
            If VfloatDisplay < 4.5 Then
              CurrentDashboard.DashboardVBATGaugeCircularScales0MaxValue = 5
              CurrentDashboard.DashboardVBATGaugeCircularScales0MajorTickMarksInterval = 1
              CurrentDashboard.DashboardVBATGaugeCircularScales0MinorTickMarksInterval = 0.1
            ElseIf VfloatDisplay < 9.5 Then
              CurrentDashboard.DashboardVBATGaugeCircularScales0MaxValue = 10
              CurrentDashboard.DashboardVBATGaugeCircularScales0MajorTickMarksInterval = 1
              CurrentDashboard.DashboardVBATGaugeCircularScales0MinorTickMarksInterval = 0.1
            ElseIf VfloatDisplay < 19.5 Then
              CurrentDashboard.DashboardVBATGaugeCircularScales0MaxValue = 20
              CurrentDashboard.DashboardVBATGaugeCircularScales0MajorTickMarksInterval = 2
              CurrentDashboard.DashboardVBATGaugeCircularScales0MinorTickMarksInterval = 0.2
            ElseIf VfloatDisplay < 29.5 Then
              CurrentDashboard.DashboardVBATGaugeCircularScales0MaxValue = 30
              CurrentDashboard.DashboardVBATGaugeCircularScales0MajorTickMarksInterval = 3
              CurrentDashboard.DashboardVBATGaugeCircularScales0MinorTickMarksInterval = 0.3
            Else
              CurrentDashboard.DashboardVBATGaugeCircularScales0MaxValue = 40
              CurrentDashboard.DashboardVBATGaugeCircularScales0MajorTickMarksInterval = 4
              CurrentDashboard.DashboardVBATGaugeCircularScales0MinorTickMarksInterval = 0.4
            End If

            If BackgroundWorker1.CancellationPending Then
              e.Cancel = True
            Else
              If EnableDummyCheckBox.Checked Then
                CurrentDashboard.DigitalChargeCurrentValue = CDec(DummyIbatTextBox.Text)
              Else
                ' Battery current is the A/D voltage divided by the sense amplifier gain and Rich.
                ' There is no Max clamp here because negative values, shown by the negative
                ' branches below, must survive.
                CurrentDashboard.DigitalChargeCurrentValue = GetSRegister(IBAT) / (AtoDBitsPerVolt * IsnsAmplifier * Rich)
              End If

              CurrentDashboard.DashboardIBATGaugeCircularScales0Pointers0Value = Round(CurrentDashboard.DigitalChargeCurrentValue, 2)

              ' Negative readings get six digits to leave room for the sign. Zero gets its own
              ' symmetric range of plus or minus 9.999. For example, -3.2 takes three decimals
              ' with range -9.999 to 0, and -12.5 takes two decimals with range -49.99 to 0.
              If CurrentDashboard.DigitalChargeCurrentValue < -9.5 Then
                CurrentDashboard.DigitalChargeCurrentValue = Round(CurrentDashboard.DigitalChargeCurrentValue, 2)
                CurrentDashboard.DigitalChargeCurrentNumberOfDigits = 6
                CurrentDashboard.DigitalChargeCurrentNumberOfDecimals = 2
                CurrentDashboard.DigitalChargeCurrentMinValue = -49.99
                CurrentDashboard.DigitalChargeCurrentMaxValue = 0
              ElseIf CurrentDashboard.DigitalChargeCurrentValue < 0 Then
                CurrentDashboard.DigitalChargeCurrentValue = Round(CurrentDashboard.DigitalChargeCurrentValue, 3)
                CurrentDashboard.DigitalChargeCurrentNumberOfDigits = 6
                CurrentDashboard.DigitalChargeCurrentNumberOfDecimals = 3
                CurrentDashboard.DigitalChargeCurrentMinValue = -9.999
                CurrentDashboard.DigitalChargeCurrentMaxValue = 0
              ElseIf CurrentDashboard.DigitalChargeCurrentValue = 0 Then
                CurrentDashboard.DigitalChargeCurrentValue = Round(CurrentDashboard.DigitalChargeCurrentValue, 3)
                CurrentDashboard.DigitalChargeCurrentNumberOfDigits = 5
                CurrentDashboard.DigitalChargeCurrentNumberOfDecimals = 3
                CurrentDashboard.DigitalChargeCurrentMinValue = -9.999
                CurrentDashboard.DigitalChargeCurrentMaxValue = 9.999
              ElseIf CurrentDashboard.DigitalChargeCurrentValue < 9.5 Then
                CurrentDashboard.DigitalChargeCurrentValue = Round(CurrentDashboard.DigitalChargeCurrentValue, 3)
                CurrentDashboard.DigitalChargeCurrentNumberOfDigits = 5
                CurrentDashboard.DigitalChargeCurrentNumberOfDecimals = 3
                CurrentDashboard.DigitalChargeCurrentMinValue = 0
                CurrentDashboard.DigitalChargeCurrentMaxValue = 9.999
              Else
                CurrentDashboard.DigitalChargeCurrentValue = Round(CurrentDashboard.DigitalChargeCurrentValue, 2)
                CurrentDashboard.DigitalChargeCurrentNumberOfDigits = 5
                CurrentDashboard.DigitalChargeCurrentNumberOfDecimals = 2
                CurrentDashboard.DigitalChargeCurrentMinValue = 0
                CurrentDashboard.DigitalChargeCurrentMaxValue = 49.99
              End If


              ' OnePointTwoVFullsns divided by Rich is the full-scale current, so the IBAT dial
              ' depends only on hardware constants and not on the reading. It is symmetric about
              ' zero to show discharge. For example, a full scale of 3.0 selects plus or minus 5,
              ' with major ticks of 1 and minor ticks of 0.1.
              If OnePointTwoVFullsns / Rich < 2.0 Then
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinValue = -2.5
                CurrentDashboard.DashboardIBATGaugeCircularScales0MaxValue = 2.5
                CurrentDashboard.DashboardIBATGaugeCircularScales0MajorTickMarksInterval = 0.5
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinorTickMarksInterval = 0.05
              ElseIf OnePointTwoVFullsns / Rich < 4.5 Then
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinValue = -5
                CurrentDashboard.DashboardIBATGaugeCircularScales0MaxValue = 5
                CurrentDashboard.DashboardIBATGaugeCircularScales0MajorTickMarksInterval = 1
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinorTickMarksInterval = 0.1
              ElseIf OnePointTwoVFullsns / Rich < 9.5 Then
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinValue = -10
                CurrentDashboard.DashboardIBATGaugeCircularScales0MaxValue = 10
                CurrentDashboard.DashboardIBATGaugeCircularScales0MajorTickMarksInterval = 2
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinorTickMarksInterval = 0.2
              ElseIf OnePointTwoVFullsns / Rich < 24.5 Then
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinValue = -25
                CurrentDashboard.DashboardIBATGaugeCircularScales0MaxValue = 25
                CurrentDashboard.DashboardIBATGaugeCircularScales0MajorTickMarksInterval = 5
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinorTickMarksInterval = 0.5
              Else
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinValue = -50
                CurrentDashboard.DashboardIBATGaugeCircularScales0MaxValue = 50
                CurrentDashboard.DashboardIBATGaugeCircularScales0MajorTickMarksInterval = 10
                CurrentDashboard.DashboardIBATGaugeCircularScales0MinorTickMarksInterval = 1
              End If

              If BackgroundWorker1.CancellationPending Then
                e.Cancel = True
              Else


                If EnableDummyCheckBox.Checked Then
                  CurrentDashboard.DigitalInputCurrentValue = CDec(DummyIinTextBox.Text)
                Else
                  ' Same scaling as IBAT but through Riin, clamped at 0 because the input current
                  ' dial starts at 0.
                  CurrentDashboard.DigitalInputCurrentValue = Max(0.0D, GetSRegister(IIN) / (AtoDBitsPerVolt * IsnsAmplifier * Riin))
                End If
                CurrentDashboard.DashboardIINGaugeCircularScales0Pointers0Value = Round(CurrentDashboard.DigitalInputCurrentValue, 2)

                If EnableDummyCheckBox.Checked Then
                  CurrentDashboard.DashboardIINGaugeCircularScales0Pointers1Value = CDec(DummyIinLimitTextBox.Text)
                Else
                  ' The &H3F mask keeps the low six bits. The code value plus one, times 0.0005,
                  ' divided by Riin gives the limit, so code 0 yields 0.0005/Riin and code 63
                  ' yields 64 times that.
                  CurrentDashboard.DashboardIINGaugeCircularScales0Pointers1Value = Max(0.0, Round(((GetSRegister(IIN_LIMIT_DAC) And &H3F) + 1) * 0.0005 / Riin, 2))
                End If

                CurrentDashboard.DigitalInputCurrentMinValue = 0
                CurrentDashboard.DigitalInputCurrentNumberOfDigits = 5

                CurrentDashboard.DashboardIINGaugeCircularScales0MinValue = 0
                If CurrentDashboard.DigitalInputCurrentValue < 9.5 Then
                  CurrentDashboard.DigitalInputCurrentValue = Round(CurrentDashboard.DigitalInputCurrentValue, 3)
                  CurrentDashboard.DigitalInputCurrentNumberOfDecimals = 3
                  CurrentDashboard.DigitalInputCurrentMaxValue = 9.999
                Else
                  CurrentDashboard.DigitalInputCurrentValue = Round(CurrentDashboard.DigitalInputCurrentValue, 2)
                  CurrentDashboard.DigitalInputCurrentNumberOfDecimals = 2
                  CurrentDashboard.DigitalInputCurrentMaxValue = 49.99
                End If
                ' The thresholds match the IBAT ladder, but the dial runs from 0 only and uses
                ' finer ticks. For example, a full scale of 1.5 gives a 0 to 2.5 dial with major
                ' ticks of 0.25.
                If OnePointTwoVFullsns / Riin < 2.0 Then

                  CurrentDashboard.DashboardIINGaugeCircularScales0MaxValue = 2.5
                  CurrentDashboard.DashboardIINGaugeCircularScales0MajorTickMarksInterval = 0.25
                  CurrentDashboard.DashboardIINGaugeCircularScales0MinorTickMarksInterval = 0.025
                ElseIf OnePointTwoVFullsns / Riin < 4.5 Then
                  CurrentDashboard.DashboardIINGaugeCircularScales0MaxValue = 5
                  CurrentDashboard.DashboardIINGaugeCircularScales0MajorTickMarksInterval = 0.5
                  CurrentDashboard.DashboardIINGaugeCircularScales0MinorTickMarksInterval = 0.05
                ElseIf OnePointTwoVFullsns / Riin < 9.5 Then
                  CurrentDashboard.DashboardIINGaugeCircularScales0MaxValue = 10
                  CurrentDashboard.DashboardIINGaugeCircularScales0MajorTickMarksInterval = 1
                  CurrentDashboard.DashboardIINGaugeCircularScales0MinorTickMarksInterval = 0.1
                ElseIf OnePointTwoVFullsns / Riin < 24.5 Then
                  CurrentDashboard.DashboardIINGaugeCircularScales0MaxValue = 25
                  CurrentDashboard.DashboardIINGaugeCircularScales0MajorTickMarksInterval = 5
                  CurrentDashboard.DashboardIINGaugeCircularScales0MinorTickMarksInterval = 0.5
                Else
                  CurrentDashboard.DashboardIINGaugeCircularScales0MaxValue = 50
                  CurrentDashboard.DashboardIINGaugeCircularScales0MajorTickMarksInterval = 10
                  CurrentDashboard.DashboardIINGaugeCircularScales0MinorTickMarksInterval = 1
                End If

                If BackgroundWorker1.CancellationPending Then
                  e.Cancel = True
                Else


                  If EnableDummyCheckBox.Checked Then
                    CurrentDashboard.DigitalVsysVoltageValue = CDec(DummyVsysTextBox.Text)
                  Else
                    ' VSYS is the A/D voltage times VsysDivider, clamped at 0.
                    CurrentDashboard.DigitalVsysVoltageValue = Max(0.0D, GetSRegister(VSYS) / AtoDBitsPerVolt * VsysDivider)
                  End If
                  CurrentDashboard.DashboardVSYSGaugeCircularScales0Pointers0Value = Round(CurrentDashboard.DigitalVsysVoltageValue, 2)
                  CurrentDashboard.DigitalVsysVoltageMinValue = 0
                  CurrentDashboard.DigitalVsysVoltageNumberOfDigits = 5

                  CurrentDashboard.DashboardVSYSGaugeCircularScales0MinValue = 0
                  If CurrentDashboard.DigitalVsysVoltageValue < 9.5 Then
                    CurrentDashboard.DigitalVsysVoltageValue = Round(CurrentDashboard.DigitalVsysVoltageValue, 3)
                    CurrentDashboard.DigitalVsysVoltageNumberOfDecimals = 3
                    CurrentDashboard.DigitalVsysVoltageMaxValue = 9.999
                  Else
                    CurrentDashboard.DigitalVsysVoltageValue = Round(CurrentDashboard.DigitalVsysVoltageValue, 2)
                    CurrentDashboard.DigitalVsysVoltageNumberOfDecimals = 2
                    CurrentDashboard.DigitalVsysVoltageMaxValue = 49.99
                  End If
                  ' Unlike VIN and VBAT, the VSYS range comes from its own rounded reading, so the
                  ' dial can change size from pass to pass as VSYS crosses 4.5, 9.5, 19.5 or 29.5.
                  If CurrentDashboard.DashboardVSYSGaugeCircularScales0Pointers0Value < 4.5 Then
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MaxValue = 5
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MajorTickMarksInterval = 1
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MinorTickMarksInterval = 0.1
                  ElseIf CurrentDashboard.DashboardVSYSGaugeCircularScales0Pointers0Value < 9.5 Then
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MaxValue = 10
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MajorTickMarksInterval = 1
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MinorTickMarksInterval = 0.1
                  ElseIf CurrentDashboard.DashboardVSYSGaugeCircularScales0Pointers0Value < 19.5 Then
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MaxValue = 20
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MajorTickMarksInterval = 2
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MinorTickMarksInterval = 0.2
                  ElseIf CurrentDashboard.DashboardVSYSGaugeCircularScales0Pointers0Value < 29.5 Then
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MaxValue = 30
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MajorTickMarksInterval = 3
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MinorTickMarksInterval = 0.3
                  Else
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MaxValue = 40
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MajorTickMarksInterval = 4
                    CurrentDashboard.DashboardVSYSGaugeCircularScales0MinorTickMarksInterval = 0.4
                  End If

                  If BackgroundWorker1.CancellationPending Then
                    e.Cancel = True
                  Else
                    Dim ChargerState As UShort = 0
                    If EnableDummyCheckBox.Checked Then
                      ' The dummy state goes through the same ChargerStateMask as the register, so
                      ' both paths feed identical values into the Select Case statements below.
                      ChargerState = CUShort(DummyStateTextBox.Text) And ChargerStateMask
                    Else
                      ChargerState = GetURegister(CHARGER_STATE) And ChargerStateMask
                    End If


                    ' This Select derives the system current and the IBAT target pointer from the
                    ' charger state. rs_equalize_charge and unlisted states match no case here, so
                    ' both values keep their constructor defaults.
                    Select Case ChargerState

                      Case rs_shorted_battery, rs_no_bat_fault, rs_max_charge_time_fault
                        CurrentDashboard.DigitalSYSCurrentValue = Abs(CurrentDashboard.DigitalInputCurrentValue)
                        ' In fault states, all input current is counted as system current. The
                        ' target pointer shows 1/32 of full scale, which is the same value the DAC
                        ' formula below gives for code 0.
                        CurrentDashboard.DashboardIBATGaugeCircularScales0Pointers1Value = Round(1 / 32 * (OnePointTwoVFullsns / Rich), 2)
                      Case rs_c_over_x_term, rs_timer_term, rs_thermistor_pause, rs_charger_suspended
                        ' In terminated or paused states, the input current and the magnitude of
                        ' the battery current are added.
                        CurrentDashboard.DigitalSYSCurrentValue = Abs(CurrentDashboard.DigitalInputCurrentValue) + Abs(CurrentDashboard.DigitalChargeCurrentValue)

                        CurrentDashboard.DashboardIBATGaugeCircularScales0Pointers1Value = Round(1 / 32 * (OnePointTwoVFullsns / Rich), 2)
                      Case rs_cccv_charge, rs_precondition_charge, rs_absorb_charge
                        ' Input current minus the share used to charge the battery, which is
                        ' battery power divided by VSYS times EstimatedSwitcherEfficiency, floored
                        ' at 0. For example, IIN 2.0, VBAT 12, IBAT 1.5, VSYS 15 and efficiency
                        ' 0.9 give 2.0 - 18/13.5 = 0.67.
                        CurrentDashboard.DigitalSYSCurrentValue = Max(0.0, ((CurrentDashboard.DigitalInputCurrentValue) - (CurrentDashboard.DigitalVBATVoltageValue * CurrentDashboard.DigitalChargeCurrentValue / (CurrentDashboard.DigitalVsysVoltageValue * EstimatedSwitcherEfficiency))))

                        If EnableDummyCheckBox.Checked Then
                          ' In dummy mode there is no DAC to read, so the target pointer simply
                          ' follows the dummy charge current.
                          CurrentDashboard.DashboardIBATGaugeCircularScales0Pointers1Value = CurrentDashboard.DigitalChargeCurrentValue
                        Else
                          ' &H1F keeps five bits. The code plus one, over 32, is the fraction of
                          ' full-scale current, so code 31 gives the full OnePointTwoVFullsns/Rich
                          ' and code 15 gives half of it.
                          CurrentDashboard.DashboardIBATGaugeCircularScales0Pointers1Value = Max(0.0, Round(((GetSRegister(ICHARGE_DAC) And &H1F) + 1) / 32 * (OnePointTwoVFullsns / Rich), 2))
                        End If


                    End Select

                    CurrentDashboard.DigitalSYSCurrentMinValue = 0
                    CurrentDashboard.DigitalSYSCurrentNumberOfDecimals = 2
                    ' This is rounded before the range test, so a value such as 9.496 becomes 9.5
                    ' and takes the five-digit, 49.99 format.
                    CurrentDashboard.DigitalSYSCurrentValue = Round(CurrentDashboard.DigitalSYSCurrentValue, 2)
                    If CurrentDashboard.DigitalSYSCurrentValue < 9.5 Then
                      CurrentDashboard.DigitalSYSCurrentNumberOfDigits = 4
                      CurrentDashboard.DigitalSYSCurrentMaxValue = 9.999
                    Else
                      CurrentDashboard.DigitalSYSCurrentNumberOfDigits = 5
                      CurrentDashboard.DigitalSYSCurrentMaxValue = 49.99
                    End If

                    ' Labels are assigned for every listed state, including equalize. Any other
                    ' masked value reads as "Charger State Fault".
                    Select Case ChargerState
                      Case rs_shorted_battery
                        CurrentDashboard.ChargerStatePanelExText = "Battery Short Fault"
                      Case rs_no_bat_fault
                        CurrentDashboard.ChargerStatePanelExText = "Battery Missing Fault"
                      Case rs_max_charge_time_fault
                        CurrentDashboard.ChargerStatePanelExText = "Maximum Charge Time Fault"
                      Case rs_c_over_x_term
                        CurrentDashboard.ChargerStatePanelExText = "C/x termination"
                      Case rs_timer_term
                        CurrentDashboard.ChargerStatePanelExText = "Timer Termination"
                      Case rs_thermistor_pause
                        CurrentDashboard.ChargerStatePanelExText = "NTC Pause"
                      Case rs_cccv_charge
                        CurrentDashboard.ChargerStatePanelExText = "CC-CV charging"
                      Case rs_precondition_charge
                        CurrentDashboard.ChargerStatePanelExText = "Precharge"
                      Case rs_charger_suspended
                        CurrentDashboard.ChargerStatePanelExText = "Charger Suspended"
                      Case rs_absorb_charge
                        CurrentDashboard.ChargerStatePanelExText = "Absorb Charge"
                      Case rs_equalize_charge
                        CurrentDashboard.ChargerStatePanelExText = "Equalize Charge"
                      Case Else
                        CurrentDashboard.ChargerStatePanelExText = "Charger State Fault"
                    End Select

                    Dim ChargerStatus As UShort = 0
                    If EnableDummyCheckBox.Checked Then
                      ' Masked with ChargerStatusMask like the register path. Only exact matches
                      ' to the four known codes get a specific label.
                      ChargerStatus = CUShort(DummyStatusTextBox.Text) And ChargerStatusMask
                    Else
                      ChargerStatus = GetURegister(CHARGE_STATUS) And ChargerStatusMask
                    End If
                    Select Case ChargerStatus
                      Case cs_constant_voltage
                        CurrentDashboard.ChargerStatusPanelExText = "Constant Voltage (CV)"
                      Case cs_constant_current
                        CurrentDashboard.ChargerStatusPanelExText = "Constant Current (CC)"
                      Case cs_at_iin_ilim
                        CurrentDashboard.ChargerStatusPanelExText = "IIN Limit Active"
                      Case cs_at_vin_uvcl
                        CurrentDashboard.ChargerStatusPanelExText = "Vin UVCL Active"
                      Case Else
                        CurrentDashboard.ChargerStatusPanelExText = "Charger not charging"
                    End Select

                    If EnableDummyCheckBox.Checked Then
                      CurrentDashboard.SystemStatus = CUShort(DummySystemStatusTextBox.Text)
                    Else
                      ' The whole SYSTEM_STATUS register is stored without a mask, and in dummy
                      ' mode the whole parsed number is stored.
                      CurrentDashboard.SystemStatus = GetURegister(SYSTEM_STATUS)
                    End If

                    ' The NTC ratio is always read from the register, even in dummy mode. If it
                    ' reaches OnePointTwoVFullScale (an open thermistor), there is no temperature
                    ' and the gauge value stays 0.
                    Dim NtcRatio As Decimal = GetSRegister(NTC_RATIO) / OnePointTwoVFullScale

                    ' The guard also keeps 1 - NtcRatio away from zero and negative values, which
                    ' the division and power would otherwise need. For example, a ratio of 0.5
                    ' makes the inner quotient 1, so the result is (1 - a) / b. CInt rounds half
                    ' values to even.
                    If NtcRatio < 1 Then CurrentDashboard.DashboardNTCGaugeLinearScales0Pointers0Value = CInt((((NtcRatio / (1 - NtcRatio)) ^ (-c)) - a) / b)

                    If EnableDummyCheckBox.Checked Then
                      CurrentDashboard.DashboarddieGaugeLinearScales0Pointers0Value = CInt(DummyDieTempTextBox.Text)
                    Else
                      ' A linear conversion from the A/D voltage, with DieTempIntercept subtracted
                      ' and the result divided by DieTempSlope. CInt truncates the result to a
                      ' whole degree by banker's rounding.
                      CurrentDashboard.DashboarddieGaugeLinearScales0Pointers0Value = CInt((GetSRegister(DIE_TEMP) / AtoDBitsPerVolt - DieTempIntercept) / DieTempSlope)
                    End If

                    ' Like the NTC ratio, the Qcount register is read even in dummy mode, so a
                    ' dummy pass still needs a working device connection.
                    CurrentDashboard.Qcount = GetURegister(QCOUNT)
                    ' Reached only when no cancellation was seen at any of the checks, so every
                    ' complete pass returns exactly one filled Dashboard.
                    e.Result = CurrentDashboard
                  End If
                End If
              End If
            End If
          End If
        End If
      End If

    Catch ex As Exception
      ' The exception is swallowed either way. With logging off it leaves no trace, and the worker
      ' completes with neither a result nor the cancel flag set.
      If logging Then
        ' InnerException is formatted through its ToString, so a nested exception's own stack
        ' trace appears inside the logged line.
        Dim exstring As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
        MyLog.WriteLog("From 'BackgroundWorker1_DoWork': " + exstring, LoggingService.LogPriority.Error)
      End If
    End Try

  End Sub


End Class
