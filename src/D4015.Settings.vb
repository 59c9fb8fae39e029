Imports System.Math

Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    ' VABSORB_DELTA and VEQUALIZE_DELTA hold a 6-bit per-cell step count
    Const VDeltaMask As UShort = &H3F
    ' MAX_CV_TIME, MAX_CHARGE_TIME, MAX_ABSORB_TIME and EQUALIZE_TIME count seconds; the boxes show hours
    Const HoursPerSecond As Decimal = 1D / 3600D
    ' How far ShiftMaxCVTTime has moved the max CV time column (0 while it is in its own place)
    Dim MaxCVTimeShift As Integer

#Region "Setting fields"
    ''' <summary>
    ''' One setting box: its register field and the straight line value = Offset + Scale * code that
    ''' every setting follows. Register Nothing is a box the GUI alone keeps (resistors, Q marks).
    ''' </summary>
    Private Class SettingField
        ''' <summary>
        ''' The box that shows the raw code in hex. It is Nothing for values the GUI alone keeps,
        ''' and ShowSettingCode then skips it.
        ''' </summary>
        Public HexBox As TextBox
        ''' <summary>
        ''' Nothing where the setting has no knob (the limits, the Q boxes, the resistors).
        ''' ShowSettingCode then leaves knobs alone even when asked to set one.
        ''' </summary>
        Public Knob As DevComponents.Instrumentation.KnobControl
        ''' <summary>
        ''' Register name handed to GetURegister and SetRegister. Nothing makes CommitSetting skip
        ''' the write and only show the rounded value.
        ''' </summary>
        Public Register As String
        ''' <summary>
        ''' The bits of the 16-bit register that the field occupies; Shift and FieldMax derive from
        ''' it. &amp;HFFFF means the whole register, which CommitSetting writes without reading it
        ''' first.
        ''' </summary>
        Public Mask As UShort
        Public Offset As Decimal
        Public Scale As Decimal
        ''' <summary>
        ''' The value last committed or recovered. The box falls back to it when its text will not
        ''' parse, such as empty text, a lone minus or a lone point.
        ''' </summary>
        Public Last As Decimal
        ''' <summary>
        ''' Numeric format string for the box text. ShowSettingCode also rounds the knob value
        ''' through it, so box and knob agree digit for digit.
        ''' </summary>
        Public Format As String
        ' The range the box accepts; the field's code range unless the caller narrows it
        Public MinValue As Decimal
        Public MaxValue As Decimal
        ' Codes per Up/Down key; PageUp/PageDown take ten times as many
        Public StepCodes As Integer = 1

        ''' <summary>
        ''' Takes the field's bit layout and line. Callers narrow MinValue, MaxValue and StepCodes
        ''' afterwards, through With initialisers or plain assignments, and these run after this
        ''' constructor has set the defaults.
        ''' </summary>
        Public Sub New(ByVal HexBox As TextBox, ByVal Knob As DevComponents.Instrumentation.KnobControl, ByVal Register As String, ByVal Mask As UShort,
                       ByVal Offset As Decimal, ByVal Scale As Decimal, ByVal Last As Decimal, ByVal Format As String)
            Me.HexBox = HexBox
            Me.Knob = Knob
            Me.Register = Register
            Me.Mask = Mask
            Me.Offset = Offset
            Me.Scale = Scale
            Me.Last = Last
            Me.Format = Format
            ' By default the range spans every code, from the value at code 0 (the Offset) to the
            ' value at FieldMax. For the current fields the Offset equals the step, so code 0
            ' already means one step, not zero amperes.
            MinValue = ValueOf(0)
            MaxValue = ValueOf(FieldMax)
        End Sub

        ''' <summary>
        ''' Position of the field's lowest bit in its register.
        ''' </summary>
        Public ReadOnly Property Shift As Integer
            Get
                ' Walks up from bit 0 until it meets a set bit of the mask: for &H3F00 it stops at
                ' 8, for &H3F at 0. Bit 15 is the last it tries, so a zero mask reports 15.
                Dim Bit As Integer = 0
                While Bit < 15 AndAlso ((Mask >> Bit) And 1) = 0
                    Bit += 1
                End While
                Return Bit
            End Get
        End Property

        ''' <summary>
        ''' The largest code the field can hold, the mask moved down to bit 0. &amp;H3F00 gives
        ''' &amp;H3F (63) and &amp;HFFFF gives 65535.
        ''' </summary>
        Public ReadOnly Property FieldMax As Integer
            Get
                Return Mask >> Shift
            End Get
        End Property

        ''' <summary>
        ''' Hex digits for the Hex box: two for fields up to 255, four otherwise. A 6-bit field
        ''' reads as two digits such as 2A, and a full register as four, such as 0A2B.
        ''' </summary>
        Public ReadOnly Property HexFormat As String
            Get
                Return If(FieldMax > &HFF, "X4", "X2")
            End Get
        End Property

        ''' <summary>
        ''' True where every code stands for a whole number, so the box takes no decimal point.
        ''' </summary>
        Public ReadOnly Property IsInteger As Boolean
            Get
                ' Checked through Decimal.Truncate. Scale 1 with Offset 0 (NTC ratios, Q counts,
                ' Rt) is integral, while 0.1 (Riin, Q percent) or an hours scale is not.
                ' SettingBox_KeyPress uses this to refuse the decimal point.
                Return Scale = Decimal.Truncate(Scale) AndAlso Offset = Decimal.Truncate(Offset)
            End Get
        End Property

        ''' <summary>
        ''' The straight line from code to shown value. With Offset 0 and Scale 0.1, code 424 gives
        ''' 42.4.
        ''' </summary>
        Public Function ValueOf(ByVal Code As Integer) As Decimal
            Return Offset + Scale * Code
        End Function

        ''' <summary>
        ''' The nearest code to Value within MinValue..MaxValue.
        ''' </summary>
        Public Function CodeOf(ByVal Value As Decimal) As Integer
            ' A zero scale would divide by zero below, so such a field maps every value to code 0.
            If Scale = 0 Then Return 0
            ' Clamps first, so typed text beyond the range commits as the range end. 150 in the Q
            ' percent box (MaxValue 100) becomes 100.
            Value = Min(Max(Value, MinValue), MaxValue)
            ' Rounds half away from zero to the nearest code and keeps it within 0..FieldMax. With
            ' Offset 0 and Scale 0.1, 42.37 gives 423.7, rounded to 424. One hour on a Scale of
            ' 1/3600 gives 3600.
            Dim Code As Integer = CInt(Min(CDec(FieldMax), Max(0D, Round((Value - Offset) / Scale, MidpointRounding.AwayFromZero))))
            ' Within a thousandth of a step: a range end on a code stays reachable despite the scale's rounding
            If ValueOf(Code) - MaxValue > Scale / 1000 AndAlso Code > 0 Then Code -= 1
            ' The same guard at the bottom: a rounded code whose value lies clearly below MinValue
            ' moves up one code, as long as FieldMax leaves room above it.
            If MinValue - ValueOf(Code) > Scale / 1000 AndAlso Code < FieldMax Then Code += 1
            Return Code
        End Function
    End Class

    ''' <summary>
    ''' Per-cell VCHARGE offset of the chemistry (Chemistry: 0 Li-ion, 1 LiFePO4, 2 lead-acid).
    ''' </summary>
    Private Function ChargeVoltageOffset() As Decimal
        ' Chemistry is compared with the named constants. The result is one cell's offset, and
        ' SettingFieldOf multiplies it by CellCount.
        Select Case Chemistry
            Case PbAcid
                Return VOffsetPbAcid
            Case LiFePO4
                Return VOffsetLiFePO4
            ' Li-ion, and any Chemistry value matching neither lead-acid nor LiFePO4, takes the
            ' Li-ion offset.
            Case Else
                Return VOffsetLiIon
        End Select
    End Function

    ''' <summary>
    ''' The field behind a setting box, with the board's present scale factors. Voltages of the
    ''' charge and JEITA settings are pack volts, VBAT limits and the LiFePO4 recharge threshold
    ''' volts per cell, currents amperes, times hours, C/x percent of the charge current target,
    ''' BSR milliohms for the pack, NTC ratios raw codes, resistors mOhm (Riin, Rich) or kOhm.
    ''' </summary>
    Private Function SettingFieldOf(ByVal Box As TextBox) As SettingField
        ' Pack volts per VCHARGE code: the chemistry's per-cell DAC step times CellCount. With 4
        ' cells and a per-cell step s, each code is worth 4s pack volts. The JEITA voltages and
        ' both delta fields share this step.
        Dim VStep As Decimal = If(Chemistry = PbAcid, PbAcidVDACStep, LithiumVDACStep) * CellCount
        ' Pack volts at code 0 of the charge voltage fields: the per-cell offset times CellCount.
        ' The two delta fields take Offset 0 instead and count steps only.
        Dim VBase As Decimal = ChargeVoltageOffset() * CellCount
        ' Amperes per IBAT measurement code: the reciprocal of ADC bits per volt times the sense
        ' gain times Rich in ohms. The C/x percentage and the IBAT low limit are both built from
        ' it.
        Dim IbatPerCode As Decimal = 1D / (AtoDBitsPerVolt * IsnsAmplifier * Rich)
        ' Volts per VIN UVCL code. UVCLDivider carries the external Ruvcl divider, which is why
        ' the Ruvcl routines recover this setting after they change it.
        Dim UVCLStep As Decimal = OnePointTwoVFullsns * IsnsAmplifier * UVCLDivider / 256D
        ' Stays Nothing for a box not listed below. The callers' Try blocks log whatever that
        ' leads to.
        Dim Field As SettingField = Nothing
        ' Select Case True with Is tests matches the box by reference. The first matching Case
        ' builds a fresh field, so each call sees the present scales, chemistry, cell count and
        ' Last values.
        Select Case True
            ' Charge settings tab
            Case Box Is TargetVfloatDecimalTextBox
                ' The float voltage mask depends on chemistry, so lead-acid and lithium boards
                ' read different bits of VCHARGE_SETTING.
                Field = New SettingField(TargetVfloatHexTextBox, TargetVfloatKnobControl, VCHARGE_SETTING, If(Chemistry = PbAcid, VFloatPbMask, VFloatLiMask), VBase, VStep, LastTargetVfloat, "F3")
            Case Box Is TargetIChargeDecimalTextBox
                ' Offset and Scale are both the charge step, so value = step * (code + 1), and
                ' code 0 already stands for one step.
                Field = New SettingField(TargetIChargeHexTextBox, TargetIChargeKnobControl, ICHARGE_TARGET, TargetIChargeMask, IbatChargestep, IbatChargestep, LastTargetIcharge, "F3")
            Case Box Is CoverxPercentTextBox
                ' The threshold is an IBAT code; one code is this many percent of the charge current target
                Field = New SettingField(CoverxHexTextBox, CoverxKnobControl, C_OVER_X_THRESHOLD, &HFFFF, 0, 100D * IbatPerCode / Max(LastTargetIcharge, IbatChargestep), LastCoverX, "F3")
                ' Narrowed to 100 %, well below what the 16-bit code range allows. CodeOf's guard
                ' then keeps the top code at or under 100.
                Field.MaxValue = 100
                ' About 0.1 % per Up/Down key, and never less than one code. At 0.05 % per code
                ' this is 2 codes; at 0.3 % it rounds to 0 and is lifted to 1.
                Field.StepCodes = CInt(Max(1D, Round(0.1D / Field.Scale)))
            Case Box Is MaxFloatTimeTextBox
                ' The register counts seconds, and HoursPerSecond turns code 5400 into 1.5 hours.
                ' Format 0.0### shows at least one decimal and up to four.
                Field = New SettingField(MaxFloatTimeHexTextBox, MaxFloatTimeKnobControl, MAX_CV_TIME, &HFFFF, 0, HoursPerSecond, LastFloatTime, "0.0###")
                ' 36 seconds per Up/Down is 0.01 hour; PageUp/PageDown move 360 seconds, which is
                ' 0.1 hour.
                Field.StepCodes = 36
            Case Box Is MaxChargeTimeTextBox
                Field = New SettingField(MaxChargeTimeHexTextBox, MaxChargeTimeKnobControl, MAX_CHARGE_TIME, &HFFFF, 0, HoursPerSecond, LastMaxChargeTime, "0.0###")
                Field.StepCodes = 36
            Case Box Is VabsorbDeltaTextBox
                ' Only the low six bits, counted in the same pack step as the charge voltage but
                ' from zero.
                Field = New SettingField(VabsorbDeltaHexTextBox, VabsorbDeltaKnobControl, VABSORB_DELTA, VDeltaMask, 0, VStep, LastAbsorbDelta, "F3")
            Case Box Is MaxAbsorbTimeTextBox
                Field = New SettingField(MaxAbsorbTimeHexTextBox, MaxAbsorbTimeKnobControl, MAX_ABSORB_TIME, &HFFFF, 0, HoursPerSecond, LastAbsorbTime, "0.0###")
                Field.StepCodes = 36
            Case Box Is VequalizeDeltaDecimalTextBox
                Field = New SettingField(VequalizeDeltaHexTextBox, VequalizeDeltaKnobControl, VEQUALIZE_DELTA, VDeltaMask, 0, VStep, LastEqualizeDelta, "F3")
            Case Box Is EqualizeTimeDecimalTextBox
                Field = New SettingField(EqualizeTimeHexTextBox, EqualizeTimeKnobControl, EQUALIZE_TIME, &HFFFF, 0, HoursPerSecond, LastEqualizeTime, "0.0###")
                Field.StepCodes = 36
            Case Box Is LiFePO4RechargeTextBox
                ' In VBAT measurement codes, up to the highest LiFePO4 charge voltage
                Field = New SettingField(LiFePO4RechargeHexTextBox, LiFePO4RechargeKnobControl, LIFEPO4_RECHARGE_THRESHOLD, &HFFFF, 0, VbatLiDivider / AtoDBitsPerVolt, LastLiFePO4RechargeThreshold, "F4")
                ' The cap is figured per cell, without CellCount, to match this field's per-cell
                ' scale: the LiFePO4 offset plus VFloatLiMask steps of the lithium DAC.
                Field.MaxValue = VOffsetLiFePO4 + VFloatLiMask * LithiumVDACStep

            ' JEITA tab: regions 2..4 share the 4_3_2 registers, 5 and 6 the 6_5 registers
            Case Box Is VfloatJeita2DecimalTextBox
                ' Each region's own mask picks its bits out of the shared register, so
                ' CommitSetting merges the code in without touching the other regions' bits.
                Field = New SettingField(VfloatJeita2HexTextBox, VfloatJeita2DecimalKnobControl, VCHARGE_JEITA_4_3_2, VfloatJEITA2Mask, VBase, VStep, LastJEITA2Vfloat, "F3")
            Case Box Is VfloatJeita3DecimalTextBox
                Field = New SettingField(VfloatJeita3HexTextBox, VfloatJeita3DecimalKnobControl, VCHARGE_JEITA_4_3_2, VfloatJEITA3Mask, VBase, VStep, LastJEITA3Vfloat, "F3")
            Case Box Is VfloatJeita4DecimalTextBox
                Field = New SettingField(VfloatJeita4HexTextBox, VfloatJeita4DecimalKnobControl, VCHARGE_JEITA_4_3_2, VfloatJEITA4Mask, VBase, VStep, LastJEITA4Vfloat, "F3")
            Case Box Is VfloatJeita5DecimalTextBox
                Field = New SettingField(VfloatJeita5HexTextBox, VfloatJeita5DecimalKnobControl, VCHARGE_JEITA_6_5, VfloatJEITA5Mask, VBase, VStep, LastJEITA5Vfloat, "F3")
            Case Box Is VfloatJeita6DecimalTextBox
                Field = New SettingField(VfloatJeita6HexTextBox, VfloatJeita6DecimalKnobControl, VCHARGE_JEITA_6_5, VfloatJEITA6Mask, VBase, VStep, LastJEITA6Vfloat, "F3")
            Case Box Is IchargeJeita2DecimalTextBox
                ' As with the target charge current, code 0 means one IbatChargestep.
                Field = New SettingField(IchargeJeita2HexTextBox, IchargeJeita2DecimalKnobControl, ICHARGE_JEITA_4_3_2, IchargeJEITA2Mask, IbatChargestep, IbatChargestep, LastJEITA2Icharge, "F3")
            Case Box Is IchargeJeita3DecimalTextBox
                Field = New SettingField(IchargeJeita3HexTextBox, IchargeJeita3DecimalKnobControl, ICHARGE_JEITA_4_3_2, IchargeJEITA3Mask, IbatChargestep, IbatChargestep, LastJEITA3Icharge, "F3")
            Case Box Is IchargeJeita4DecimalTextBox
                Field = New SettingField(IchargeJeita4HexTextBox, IchargeJeita4DecimalKnobControl, ICHARGE_JEITA_4_3_2, IchargeJEITA4Mask, IbatChargestep, IbatChargestep, LastJEITA4Icharge, "F3")
            Case Box Is IchargeJeita5DecimalTextBox
                Field = New SettingField(IchargeJeita5HexTextBox, IchargeJeita5DecimalKnobControl, ICHARGE_JEITA_6_5, IchargeJEITA5Mask, IbatChargestep, IbatChargestep, LastJEITA5Icharge, "F3")
            Case Box Is IchargeJeita6DecimalTextBox
                Field = New SettingField(IchargeJeita6HexTextBox, IchargeJeita6DecimalKnobControl, ICHARGE_JEITA_6_5, IchargeJEITA6Mask, IbatChargestep, IbatChargestep, LastJEITA6Icharge, "F3")

            ' System settings tab
            Case Box Is VinUVCLDecimalTextBox
                ' Offset equals step, so code 0 already stands for one UVCL step.
                Field = New SettingField(VinUVCLHexTextBox, VinUVCLSettingKnobControl, VIN_UVCL_SETTING, VinUVCLVoltageMask, UVCLStep, UVCLStep, LastVinUVCLSetting, "F3")
            Case Box Is InputCurrentLimitDecimalTextBox
                ' The same one-step offset, in IinLimitstep, which Update_RiinTextBox recomputes
                ' from Riin.
                Field = New SettingField(InputCurrentLimitHexTextBox, InputCurrentLimitKnobControl, IIN_LIMIT_SETTING, IinLimitCurrentMask, IinLimitstep, IinLimitstep, LastIinLimit, "F3")
            Case Box Is RiinTextBox
                ' A resistor the GUI keeps, with no register, hex box or knob. The 0.1 scale only
                ' rounds the typed value to tenths within the Riin limits.
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 0.1D, LastRiinValue, "F1") With {.MinValue = RiinMinValue, .MaxValue = RiinMaxValue}
            Case Box Is RichargeTextBox
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 0.1D, LastRichValue, "F1") With {.MinValue = RichMinValue, .MaxValue = RichMaxValue}
            Case Box Is RtTextBox
                ' Whole kOhm for Rt and the two UVCL resistors, each held within its own limits.
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 1, LastRtValue, "F0") With {.MinValue = RtMinValue, .MaxValue = RtMaxValue}
            Case Box Is RuvcltopTextBox
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 1, LastRuvcltopValue, "F0") With {.MinValue = RuvcltopMinValue, .MaxValue = RuvcltopMaxValue}
            Case Box Is RuvclbottomTextBox
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 1, LastRuvclBottomValue, "F0") With {.MinValue = RuvclBottomMinValue, .MaxValue = RuvclBottomMaxValue}

            ' Limits and alerts tab: the limits are in the scale of the measurement they watch
            Case Box Is VbatLoAlertLimitDecimalTextBox
                ' Volts per code is VbatDivider / AtoDBitsPerVolt. The accepted range is
                ' VbatLowMin..VbatLowMax, narrower than the full code range.
                Field = New SettingField(VbatLoAlertLimitHexTextBox, Nothing, VBAT_LO_ALERT_LIMIT, &HFFFF, 0, VbatDivider / AtoDBitsPerVolt, LastVBatLoAlertLimit, "F4") With {.MinValue = VbatLowMin, .MaxValue = VbatLowMax}
            Case Box Is VbatHiAlertLimitDecimalTextBox
                Field = New SettingField(VbatHiAlertLimitHexTextBox, Nothing, VBAT_HI_ALERT_LIMIT, &HFFFF, 0, VbatDivider / AtoDBitsPerVolt, LastVbatHiAlertLimit, "F4") With {.MinValue = VbatHighMin, .MaxValue = VbatHighMax}
            Case Box Is VinLoAlertLimitDecimalTextBox
                Field = New SettingField(VinLoAlertLimitHexTextBox, Nothing, VIN_LO_ALERT_LIMIT, &HFFFF, 0, VinDivider / AtoDBitsPerVolt, LastVinLoAlertLimit, "F3") With {.MinValue = VinLowMin, .MaxValue = VinLowMax}
            Case Box Is VinHiAlertLimitDecimalTextBox
                Field = New SettingField(VinHiAlertLimitHexTextBox, Nothing, VIN_HI_ALERT_LIMIT, &HFFFF, 0, VinDivider / AtoDBitsPerVolt, LastVinHiAlertLimit, "F3") With {.MinValue = VinHighMin, .MaxValue = VinHighMax}
            Case Box Is VsysLoAlertLimitDecimalTextBox
                Field = New SettingField(VsysLoAlertLimitHexTextBox, Nothing, VSYS_LO_ALERT_LIMIT, &HFFFF, 0, VsysDivider / AtoDBitsPerVolt, LastVsysLoAlertLimit, "F3") With {.MinValue = VsysLowMin, .MaxValue = VsysLowMax}
            Case Box Is VsysHiAlertLimitDecimalTextBox
                Field = New SettingField(VsysHiAlertLimitHexTextBox, Nothing, VSYS_HI_ALERT_LIMIT, &HFFFF, 0, VsysDivider / AtoDBitsPerVolt, LastVsysHiAlertLimit, "F3") With {.MinValue = VsysHighMin, .MaxValue = VsysHighMax}
            Case Box Is IinHiAlertLimitDecimalTextBox
                ' Amperes per code through Riin, just as IbatPerCode works through Rich.
                ' Update_RiinTextBox recovers this limit after Riin changes.
                Field = New SettingField(IinHiAlertLimitHexTextBox, Nothing, IIN_HI_ALERT_LIMIT, &HFFFF, 0, 1D / (AtoDBitsPerVolt * IsnsAmplifier * Riin), LastIinHiAlertLimit, "F4") With {.MinValue = IinHighMin, .MaxValue = IinHighMax}
            Case Box Is IbatLoAlertLimitDecimalTextBox
                ' Reuses IbatPerCode, so a new Rich changes the amperes a stored code stands for,
                ' but not the code.
                Field = New SettingField(IbatLoAlertLimitHexTextBox, Nothing, IBAT_LO_ALERT_LIMIT, &HFFFF, 0, IbatPerCode, LastIbatLoAlertLimit, "F4") With {.MinValue = IbatLowMin, .MaxValue = IbatLowMax}
            Case Box Is DieTempHiAlertLimitDecimalTextBox
                ' Offset and Scale invert code = AtoDBitsPerVolt * (DieTempSlope * T +
                ' DieTempIntercept), giving value = (code / AtoDBitsPerVolt - DieTempIntercept) /
                ' DieTempSlope. With a MinValue below zero, the key filter admits a leading minus.
                Field = New SettingField(DieTempHiAlertLimitHexTextBox, Nothing, DIE_TEMP_HI_ALERT_LIMIT, &HFFFF, -DieTempIntercept / DieTempSlope, 1D / (AtoDBitsPerVolt * DieTempSlope), LastdieTempHiAlertLimit, "F2") With {.MinValue = TdieHighMin, .MaxValue = TdieHighMax}
            Case Box Is BSRHiAlertLimitDecimalTextBox
                ' BSR per cell is code x Rich/500 (lithium) or /750 (lead-acid) ohms; the box shows the pack in mOhm
                Field = New SettingField(BSRHiAlertLimitHexTextBox, Nothing, BSR_HI_ALERT_LIMIT, &HFFFF, 0, Rich / If(Chemistry = PbAcid, 750D, 500D) * 1000D * CellCount, LastBSRHiAlertLimit, "F3") With {.MinValue = BSRHighMin, .MaxValue = BSRHighMax}
            Case Box Is NTCRatioHiAlertLimitDecimalTextBox
                ' Raw codes: scale 1 and format F0, so the key filter accepts whole numbers only.
                Field = New SettingField(NTCRatioHiAlertLimitHexTextBox, Nothing, NTC_RATIO_HI_ALERT_LIMIT, &HFFFF, 0, 1, LastNTCRatioHiAlertLimit, "F0") With {.MinValue = NTCRatioHighMin, .MaxValue = NTCRatioHighMax}
            Case Box Is NTCRatioLoAlertLimitDecimalTextBox
                Field = New SettingField(NTCRatioLoAlertLimitHexTextBox, Nothing, NTC_RATIO_LO_ALERT_LIMIT, &HFFFF, 0, 1, LastNTCRatioLoAlertLimit, "F0") With {.MinValue = NTCRatioLowMin, .MaxValue = NTCRatioLowMax}

            ' Coulomb counter tab: counts, and the state of charge in percent
            Case Box Is QPrescaleDecimalTextBox
                ' The Q registers hold plain counts, so value and code coincide over the full
                ' 0..65535.
                Field = New SettingField(QPrescaleHexTextBox, Nothing, QCOUNT_PRESCALE_FACTOR, &HFFFF, 0, 1, LastPrescaleValue, "F0")
            Case Box Is Q0LimitDecimalTextBox
                Field = New SettingField(Q0LimitHexTextBox, Nothing, QCOUNT_LO_ALERT_LIMIT, &HFFFF, 0, 1, LastQ0LimitValue, "F0")
            Case Box Is Q100LimitDecimalTextBox
                Field = New SettingField(Q100LimitHexTextBox, Nothing, QCOUNT_HI_ALERT_LIMIT, &HFFFF, 0, 1, LastQ100LimitValue, "F0")
            Case Box Is Q0DecimalTextBox
                ' Keeps the 0 % mark at least one count below the 100 % mark: with LastQ100Value
                ' 5000 the box accepts up to 4999. Max(0, ...) stops a 100 % mark of 0 from giving
                ' a negative maximum.
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 1, LastQ0Value, "F0") With {.MaxValue = Max(0, CInt(LastQ100Value) - 1)}
            Case Box Is Q100DecimalTextBox
                ' The mirror rule: the 100 % mark stays above the 0 % mark, and Min keeps that
                ' minimum inside 65535.
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 1, LastQ100Value, "F0") With {.MinValue = Min(65535, CInt(LastQ0Value) + 1)}
            Case Box Is QPercentTextBox
                ' Tenths of a percent from 0 to 100. The code only serves to round the typed
                ' percentage.
                Field = New SettingField(Nothing, Nothing, Nothing, &HFFFF, 0, 0.1D, LastQPercent, "F1") With {.MaxValue = 100}
        End Select
        Return Field
    End Function

    ''' <summary>
    ''' Shows a code in the box (as the value it stands for), in the Hex box, and on the knob when
    ''' SetKnob is set. Returns the value shown.
    ''' </summary>
    Private Function ShowSettingCode(ByVal Box As TextBox, ByVal Field As SettingField, ByVal Code As Integer, ByVal SetKnob As Boolean) As Decimal
        ' The shown value is recomputed from the code, so the box displays what the code stands
        ' for, not the text that was typed.
        Dim Value As Decimal = Field.ValueOf(Code)
        ' Field.Format formats in the current culture, the same culture TryParse reads back in
        ' CommitSetting and the key handlers.
        Box.Text = Value.ToString(Field.Format)
        ' Skipped for GUI-only fields. The digit count comes from HexFormat.
        If Field.HexBox IsNot Nothing Then Field.HexBox.Text = Code.ToString(Field.HexFormat)
        If SetKnob AndAlso Field.Knob IsNot Nothing Then
            ' Bounds go to the knob before its value, so the value is set against the field's
            ' present range. That range can change with Rich, Riin or the chemistry.
            Field.Knob.MinValue = Field.MinValue
            Field.Knob.MaxValue = Field.MaxValue
            ' The knob shows the value rounded as the box shows it, not its full-precision tail
            Field.Knob.Value = Decimal.Parse(Min(Max(Value, Field.MinValue), Field.MaxValue).ToString(Field.Format))
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Reads the box's field from the board and shows it, knob included. Returns the value shown.
    ''' </summary>
    Private Function RecoverSetting(ByVal Box As TextBox) As Decimal
        ' Built anew, so the scale matches the present resistor and chemistry values. The routines
        ' that change Rich, Riin or the UVCL divider call this to redraw the settings that depend
        ' on them.
        Dim Field As SettingField = SettingFieldOf(Box)
        ' Isolates the field's bits and moves them down to bit 0. Mask &H3F00 on register &H1234
        ' gives &H1200 >> 8 = &H12 (18). Unlike CommitSetting, this path always moves the knob.
        Return ShowSettingCode(Box, Field, (GetURegister(Field.Register) And Field.Mask) >> Field.Shift, True)
    End Function

    ''' <summary>
    ''' Shows a value that the GUI keeps (no register) in its box. Returns the value shown.
    ''' </summary>
    Private Function ShowSettingValue(ByVal Box As TextBox, ByVal Value As Decimal) As Decimal
        ' For GUI-kept values the value goes through CodeOf, so it is clamped and rounded like
        ' typed text (a Riin of 10.04 shows 10.0), then shown with the knob.
        Dim Field As SettingField = SettingFieldOf(Box)
        Return ShowSettingCode(Box, Field, Field.CodeOf(Value), True)
    End Function

    ''' <summary>
    ''' The commit behind every Update_ routine: the box's text (its Last value if it won't parse)
    ''' clamped to the field's range, turned into the nearest code, written into its bits of the
    ''' register (the other bits kept), shown in the box and Hex box, and on the knob when
    ''' KnobUpdate is set, which is then reset. Returns the value the code stands for.
    ''' </summary>
    Private Function CommitSetting(ByVal Box As TextBox, Optional ByRef KnobUpdate As Boolean = False) As Decimal
        ' The field comes first, because its scale and range depend on present state. Its Last
        ' gives the fallback for unreadable text.
        Dim Field As SettingField = SettingFieldOf(Box)
        Dim Value As Decimal
        If Not Decimal.TryParse(Box.Text, Value) Then Value = Field.Last
        ' Clamped and rounded, so whatever reaches the register is a code within the field's
        ' range.
        Dim Code As Integer = Field.CodeOf(Value)
        If Field.Register IsNot Nothing Then
            If Field.Mask = &HFFFF Then
                ' A whole-register field needs no read, and the code is written as is.
                SetRegister(Field.Register, CUShort(Code))
            Else
                ' Read-modify-write: clear the field's bits, then OR in the code moved up by
                ' Shift. For mask &H3F00 on &H1234 with code 5, &H1234 And &HC0FF is &H0034, and
                ' Or &H0500 gives &H0534. JEITA regions that share a register depend on this.
                SetRegister(Field.Register, CUShort((GetURegister(Field.Register) And Not Field.Mask) Or ((Code << Field.Shift) And Field.Mask)))
            End If
        End If
        ' The box is rewritten from the code, so a typed value snaps to the nearest code's value
        ' in the field's format.
        Value = ShowSettingCode(Box, Field, Code, KnobUpdate)
        ' Resets the caller's flag through ByRef, so a later commit, such as one from the poll,
        ' does not move the knob unless the flag is set again.
        KnobUpdate = False
        Return Value
    End Function

    ''' <summary>
    ''' Commits one of the setting boxes the user edits: sets its knob flag, where it has a knob,
    ''' and calls its own Update_ routine.
    ''' </summary>
    Private Sub CommitSettingBox(ByVal Box As TextBox)
        ' A voltage or current setting with a knob gets its flag set first, so CommitSetting moves
        ' the knob to the committed value. Boxes without knobs go straight to their routine, and a
        ' box not listed here does nothing.
        Select Case True
            Case Box Is TargetVfloatDecimalTextBox : VfloatTargetKnobUpdate = True : Update_TargetVfloatDecimalTextBox()
            Case Box Is TargetIChargeDecimalTextBox : IchargeTargetKnobUpdate = True : Update_TargetIChargeDecimalTextBox()
            Case Box Is CoverxPercentTextBox : CoverXKnobUpdate = True : Update_CoverxPercentTextBox()
            Case Box Is MaxFloatTimeTextBox : FloattimeKnobUpdate = True : Update_MaxFloatTimeTextBox()
            Case Box Is MaxChargeTimeTextBox : MaxChargeTimeKnobUpdate = True : Update_MaxChargeTimeTextBox()
            Case Box Is EqualizeTimeDecimalTextBox : EqualizeTimeKnobUpdate = True : Update_EqualizeTimeDecimalTextBox()
            Case Box Is LiFePO4RechargeTextBox : LiFePO4RechargeKnobUpdate = True : Update_LiFePO4RechargeTextBox()
            Case Box Is VfloatJeita2DecimalTextBox : VfloatJeita2KnobUpdate = True : Update_VfloatJeita2DecimalTextBox()
            Case Box Is VfloatJeita3DecimalTextBox : VfloatJeita3KnobUpdate = True : Update_VfloatJeita3DecimalTextBox()
            Case Box Is VfloatJeita4DecimalTextBox : VfloatJeita4KnobUpdate = True : Update_VfloatJeita4DecimalTextBox()
            Case Box Is VfloatJeita5DecimalTextBox : VfloatJeita5KnobUpdate = True : Update_VfloatJeita5DecimalTextBox()
            Case Box Is VfloatJeita6DecimalTextBox : VfloatJeita6KnobUpdate = True : Update_VfloatJeita6DecimalTextBox()
            Case Box Is IchargeJeita2DecimalTextBox : IchargeJeita2KnobUpdate = True : Update_IchargeJeita2DecimalTextBox()
            Case Box Is IchargeJeita3DecimalTextBox : IchargeJeita3KnobUpdate = True : Update_IchargeJeita3DecimalTextBox()
            Case Box Is IchargeJeita4DecimalTextBox : IchargeJeita4KnobUpdate = True : Update_IchargeJeita4DecimalTextBox()
            Case Box Is IchargeJeita5DecimalTextBox : IchargeJeita5KnobUpdate = True : Update_IchargeJeita5DecimalTextBox()
            Case Box Is IchargeJeita6DecimalTextBox : IchargeJeita6KnobUpdate = True : Update_IchargeJeita6DecimalTextBox()
            Case Box Is VinUVCLDecimalTextBox : VinUVCLSettingKnobUpdate = True : Update_VinUVCLDecimalTextBox()
            Case Box Is InputCurrentLimitDecimalTextBox : InputCurrentLimitKnobUpdate = True : Update_InputCurrentLimitDecimalTextBox()
            ' Resistor, limit and Q boxes pass no knob flag, so CommitSetting's optional flag
            ' stays False for them.
            Case Box Is RiinTextBox : Update_RiinTextBox()
            Case Box Is RichargeTextBox : Update_RichargeTextBox()
            Case Box Is RtTextBox : Update_RtTextBox()
            Case Box Is RuvcltopTextBox : Update_RuvcltopTextBox()
            Case Box Is RuvclbottomTextBox : Update_RuvclbottomTextBox()
            Case Box Is VbatLoAlertLimitDecimalTextBox : Update_VbatLoAlertLimitDecimalTextBox()
            Case Box Is VbatHiAlertLimitDecimalTextBox : Update_VbatHiAlertLimitDecimalTextBox()
            Case Box Is VinLoAlertLimitDecimalTextBox : Update_VinLoAlertLimitDecimalTextBox()
            Case Box Is VinHiAlertLimitDecimalTextBox : Update_VinHiAlertLimitDecimalTextBox()
            Case Box Is VsysLoAlertLimitDecimalTextBox : Update_VsysLoAlertLimitDecimalTextBox()
            Case Box Is VsysHiAlertLimitDecimalTextBox : Update_VsysHiAlertLimitDecimalTextBox()
            Case Box Is IinHiAlertLimitDecimalTextBox : Update_IinHiAlertLimitDecimalTextBox()
            Case Box Is IbatLoAlertLimitDecimalTextBox : Update_IbatLoAlertLimitDecimalTextBox()
            Case Box Is DieTempHiAlertLimitDecimalTextBox : Update_DieTempHiAlertLimitDecimalTextBox()
            Case Box Is BSRHiAlertLimitDecimalTextBox : Update_BSRHiAlertLimitDecimalTextBox()
            Case Box Is NTCRatioHiAlertLimitDecimalTextBox : Update_NTCRatioHiAlertLimitDecimalTextBox()
            Case Box Is NTCRatioLoAlertLimitDecimalTextBox : Update_NTCRatioLoAlertLimitDecimalTextBox()
            Case Box Is QPrescaleDecimalTextBox : Update_QPrescaleDecimalTextBox()
            Case Box Is Q0LimitDecimalTextBox : Update_Q0LimitDecimalTextBox()
            Case Box Is Q100LimitDecimalTextBox : Update_Q100LimitDecimalTextBox()
            Case Box Is Q0DecimalTextBox : Update_Q0DecimalTextBox()
            Case Box Is Q100DecimalTextBox : Update_Q100DecimalTextBox()
            Case Box Is QPercentTextBox : Update_QPercentTextBox()
        End Select
    End Sub
#End Region

#Region "Setting box events"
    ''' <summary>
    ''' Click for the limit and Q boxes. SettingBox_MouseClick does the same for the charge, JEITA,
    ''' system and resistor boxes.
    ''' </summary>
    Private Sub SettingBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSRHiAlertLimitDecimalTextBox.Click, DieTempHiAlertLimitDecimalTextBox.Click,
            IbatLoAlertLimitDecimalTextBox.Click, IinHiAlertLimitDecimalTextBox.Click, NTCRatioHiAlertLimitDecimalTextBox.Click, NTCRatioLoAlertLimitDecimalTextBox.Click,
            VbatHiAlertLimitDecimalTextBox.Click, VbatLoAlertLimitDecimalTextBox.Click, VinHiAlertLimitDecimalTextBox.Click, VinLoAlertLimitDecimalTextBox.Click,
            VsysHiAlertLimitDecimalTextBox.Click, VsysLoAlertLimitDecimalTextBox.Click, Q0DecimalTextBox.Click, Q0LimitDecimalTextBox.Click, Q100DecimalTextBox.Click,
            Q100LimitDecimalTextBox.Click, QPercentTextBox.Click, QPrescaleDecimalTextBox.Click
        Try
            SelectCaretToEnd(DirectCast(sender, TextBox))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SettingBox_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub SettingBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CoverxPercentTextBox.MouseClick, EqualizeTimeDecimalTextBox.MouseClick,
            IchargeJeita2DecimalTextBox.MouseClick, IchargeJeita3DecimalTextBox.MouseClick, IchargeJeita4DecimalTextBox.MouseClick, IchargeJeita5DecimalTextBox.MouseClick,
            IchargeJeita6DecimalTextBox.MouseClick, VfloatJeita2DecimalTextBox.MouseClick, VfloatJeita3DecimalTextBox.MouseClick, VfloatJeita4DecimalTextBox.MouseClick,
            VfloatJeita5DecimalTextBox.MouseClick, VfloatJeita6DecimalTextBox.MouseClick, InputCurrentLimitDecimalTextBox.MouseClick, LiFePO4RechargeTextBox.MouseClick,
            MaxChargeTimeTextBox.MouseClick, MaxFloatTimeTextBox.MouseClick, TargetIChargeDecimalTextBox.MouseClick, TargetVfloatDecimalTextBox.MouseClick,
            VinUVCLDecimalTextBox.MouseClick, RichargeTextBox.MouseClick, RiinTextBox.MouseClick, RtTextBox.MouseClick, RuvclbottomTextBox.MouseClick, RuvcltopTextBox.MouseClick
        Try
            SelectCaretToEnd(DirectCast(sender, TextBox))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SettingBox_MouseClick': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A click that leaves no selection selects from the caret to the end, so typing replaces the tail.
    ''' </summary>
    Private Sub SelectCaretToEnd(ByVal Box As TextBox)
        ' Acts only when nothing is selected. With the caret at 3 in 12.345 it selects 345, so
        ' typing replaces the digits after the caret; a selection made by dragging stays as it is.
        If Box.SelectionLength = 0 Then Box.Select(Box.SelectionStart, Box.TextLength - Box.SelectionStart)
    End Sub

    ''' <summary>
    ''' Wired to the same boxes as the key handlers, and fires when focus arrives by Tab or by
    ''' mouse.
    ''' </summary>
    Private Sub SettingBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSRHiAlertLimitDecimalTextBox.Enter, DieTempHiAlertLimitDecimalTextBox.Enter,
            IbatLoAlertLimitDecimalTextBox.Enter, IinHiAlertLimitDecimalTextBox.Enter, NTCRatioHiAlertLimitDecimalTextBox.Enter, NTCRatioLoAlertLimitDecimalTextBox.Enter,
            VbatHiAlertLimitDecimalTextBox.Enter, VbatLoAlertLimitDecimalTextBox.Enter, VinHiAlertLimitDecimalTextBox.Enter, VinLoAlertLimitDecimalTextBox.Enter,
            VsysHiAlertLimitDecimalTextBox.Enter, VsysLoAlertLimitDecimalTextBox.Enter, Q0DecimalTextBox.Enter, Q0LimitDecimalTextBox.Enter, Q100DecimalTextBox.Enter,
            Q100LimitDecimalTextBox.Enter, QPercentTextBox.Enter, QPrescaleDecimalTextBox.Enter,
            CoverxPercentTextBox.Enter, EqualizeTimeDecimalTextBox.Enter,
            IchargeJeita2DecimalTextBox.Enter, IchargeJeita3DecimalTextBox.Enter, IchargeJeita4DecimalTextBox.Enter, IchargeJeita5DecimalTextBox.Enter,
            IchargeJeita6DecimalTextBox.Enter, VfloatJeita2DecimalTextBox.Enter, VfloatJeita3DecimalTextBox.Enter, VfloatJeita4DecimalTextBox.Enter,
            VfloatJeita5DecimalTextBox.Enter, VfloatJeita6DecimalTextBox.Enter, InputCurrentLimitDecimalTextBox.Enter, LiFePO4RechargeTextBox.Enter,
            MaxChargeTimeTextBox.Enter, MaxFloatTimeTextBox.Enter, TargetIChargeDecimalTextBox.Enter, TargetVfloatDecimalTextBox.Enter,
            VinUVCLDecimalTextBox.Enter, RichargeTextBox.Enter, RiinTextBox.Enter, RtTextBox.Enter, RuvclbottomTextBox.Enter, RuvcltopTextBox.Enter
        Try
            ' Focus arriving selects the whole text, so the first keystroke replaces the value.
            DirectCast(sender, TextBox).SelectAll()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SettingBox_Enter': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Up/Down step the setting one step (one code, or a round share of an hour or percent where a
    ''' code is too fine to see), PageUp/PageDown ten steps, Home/End go to its minimum/maximum,
    ''' Ctrl+V pastes over the whole text and Enter commits. Every handled key commits.
    ''' </summary>
    Private Sub SettingBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BSRHiAlertLimitDecimalTextBox.KeyDown, DieTempHiAlertLimitDecimalTextBox.KeyDown,
            IbatLoAlertLimitDecimalTextBox.KeyDown, IinHiAlertLimitDecimalTextBox.KeyDown, NTCRatioHiAlertLimitDecimalTextBox.KeyDown, NTCRatioLoAlertLimitDecimalTextBox.KeyDown,
            VbatHiAlertLimitDecimalTextBox.KeyDown, VbatLoAlertLimitDecimalTextBox.KeyDown, VinHiAlertLimitDecimalTextBox.KeyDown, VinLoAlertLimitDecimalTextBox.KeyDown,
            VsysHiAlertLimitDecimalTextBox.KeyDown, VsysLoAlertLimitDecimalTextBox.KeyDown, Q0DecimalTextBox.KeyDown, Q0LimitDecimalTextBox.KeyDown, Q100DecimalTextBox.KeyDown,
            Q100LimitDecimalTextBox.KeyDown, QPercentTextBox.KeyDown, QPrescaleDecimalTextBox.KeyDown,
            CoverxPercentTextBox.KeyDown, EqualizeTimeDecimalTextBox.KeyDown,
            IchargeJeita2DecimalTextBox.KeyDown, IchargeJeita3DecimalTextBox.KeyDown, IchargeJeita4DecimalTextBox.KeyDown, IchargeJeita5DecimalTextBox.KeyDown,
            IchargeJeita6DecimalTextBox.KeyDown, VfloatJeita2DecimalTextBox.KeyDown, VfloatJeita3DecimalTextBox.KeyDown, VfloatJeita4DecimalTextBox.KeyDown,
            VfloatJeita5DecimalTextBox.KeyDown, VfloatJeita6DecimalTextBox.KeyDown, InputCurrentLimitDecimalTextBox.KeyDown, LiFePO4RechargeTextBox.KeyDown,
            MaxChargeTimeTextBox.KeyDown, MaxFloatTimeTextBox.KeyDown, TargetIChargeDecimalTextBox.KeyDown, TargetVfloatDecimalTextBox.KeyDown,
            VinUVCLDecimalTextBox.KeyDown, RichargeTextBox.KeyDown, RiinTextBox.KeyDown, RtTextBox.KeyDown, RuvclbottomTextBox.KeyDown, RuvcltopTextBox.KeyDown
        Try
            Dim Box As TextBox = DirectCast(sender, TextBox)
            ' The field gives the step size in codes and the range ends that Home/End and the
            ' clamp below use.
            Dim Field As SettingField = SettingFieldOf(Box)
            Dim Value As Decimal
            ' Unreadable text steps from the Last value instead.
            If Not Decimal.TryParse(Box.Text, Value) Then Value = Field.Last
            Dim Steps As Integer = 0
            ' Keys not listed return before Handled is set, so ordinary typing still reaches
            ' SettingBox_KeyPress.
            Select Case e.KeyCode
                Case Keys.Up
                    Steps = 1
                Case Keys.Down
                    Steps = -1
                Case Keys.PageUp
                    Steps = 10
                Case Keys.PageDown
                    Steps = -10
                Case Keys.Home
                    Value = Field.MinValue
                Case Keys.End
                    Value = Field.MaxValue
                Case Keys.V
                    ' Ctrl+V only. A plain V returns here, and KeyPress then rejects it.
                    If Not e.Control Then Return
                    ' Selecting everything first makes the paste replace the whole text rather
                    ' than insert at the caret. Pasted text that won't parse falls back to Last.
                    Box.SelectAll()
                    Box.Paste()
                    If Not Decimal.TryParse(Box.Text, Value) Then Value = Field.Last
                ' Enter needs no change of value: the parsed text is committed as it stands.
                Case Keys.Enter
                Case Else
                    Return
            End Select
            ' Both flags keep the key from the box itself. Home/End do not move the caret, and no
            ' KeyPress follows for any handled key.
            e.Handled = True
            e.SuppressKeyPress = True
            If Steps <> 0 Then
                ' Stepping starts from the code nearest the present value, so a value between
                ' codes snaps first. A time field at 1.5 h is code 5400; Up adds 36, giving 5436
                ' (1.51 h).
                Dim Code As Integer = Field.CodeOf(Value) + Steps * Field.StepCodes
                ' Clamped between the codes of MinValue and MaxValue, so Up at the maximum stays
                ' there and Down at the minimum stays there.
                Value = Field.ValueOf(Min(Max(Code, Field.CodeOf(Field.MinValue)), Field.CodeOf(Field.MaxValue)))
            End If
            ' Full-precision text rather than Field.Format, so the commit's own parse lands on the
            ' same code. CommitSetting then rewrites it in the field's format.
            Box.Text = Value.ToString()
            ' The box's own Update_ routine commits, just as when focus leaves.
            CommitSettingBox(Box)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SettingBox_KeyDown': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lets through digits, Backspace (and the other control keys: copy, cut), one decimal point
    ''' where the field has fractions, and a leading minus where it can be negative (the die
    ''' temperature limit).
    ''' </summary>
    Private Sub SettingBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BSRHiAlertLimitDecimalTextBox.KeyPress, DieTempHiAlertLimitDecimalTextBox.KeyPress,
            IbatLoAlertLimitDecimalTextBox.KeyPress, IinHiAlertLimitDecimalTextBox.KeyPress, NTCRatioHiAlertLimitDecimalTextBox.KeyPress, NTCRatioLoAlertLimitDecimalTextBox.KeyPress,
            VbatHiAlertLimitDecimalTextBox.KeyPress, VbatLoAlertLimitDecimalTextBox.KeyPress, VinHiAlertLimitDecimalTextBox.KeyPress, VinLoAlertLimitDecimalTextBox.KeyPress,
            VsysHiAlertLimitDecimalTextBox.KeyPress, VsysLoAlertLimitDecimalTextBox.KeyPress, Q0DecimalTextBox.KeyPress, Q0LimitDecimalTextBox.KeyPress, Q100DecimalTextBox.KeyPress,
            Q100LimitDecimalTextBox.KeyPress, QPercentTextBox.KeyPress, QPrescaleDecimalTextBox.KeyPress,
            CoverxPercentTextBox.KeyPress, EqualizeTimeDecimalTextBox.KeyPress,
            IchargeJeita2DecimalTextBox.KeyPress, IchargeJeita3DecimalTextBox.KeyPress, IchargeJeita4DecimalTextBox.KeyPress, IchargeJeita5DecimalTextBox.KeyPress,
            IchargeJeita6DecimalTextBox.KeyPress, VfloatJeita2DecimalTextBox.KeyPress, VfloatJeita3DecimalTextBox.KeyPress, VfloatJeita4DecimalTextBox.KeyPress,
            VfloatJeita5DecimalTextBox.KeyPress, VfloatJeita6DecimalTextBox.KeyPress, InputCurrentLimitDecimalTextBox.KeyPress, LiFePO4RechargeTextBox.KeyPress,
            MaxChargeTimeTextBox.KeyPress, MaxFloatTimeTextBox.KeyPress, TargetIChargeDecimalTextBox.KeyPress, TargetVfloatDecimalTextBox.KeyPress,
            VinUVCLDecimalTextBox.KeyPress, RichargeTextBox.KeyPress, RiinTextBox.KeyPress, RtTextBox.KeyPress, RuvclbottomTextBox.KeyPress, RuvcltopTextBox.KeyPress
        Try
            Dim Box As TextBox = DirectCast(sender, TextBox)
            Dim Field As SettingField = SettingFieldOf(Box)
            ' The separator of the current culture, the one Decimal.TryParse expects.
            Dim Point As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            ' The text that stays when the key replaces the selection
            Dim Kept As String = Box.Text.Remove(Box.SelectionStart, Box.SelectionLength)
            ' Control characters include Backspace and the Ctrl+C and Ctrl+X characters. Ctrl+V
            ' never arrives here, because KeyDown suppresses it.
            If "0123456789".IndexOf(e.KeyChar) >= 0 OrElse Char.IsControl(e.KeyChar) Then
                e.Handled = False
            ElseIf CStr(e.KeyChar) = Point AndAlso Not Field.IsInteger AndAlso Not Kept.Contains(Point) Then
                e.Handled = False
            ElseIf e.KeyChar = "-"c AndAlso Field.MinValue < 0 AndAlso Box.SelectionStart = 0 AndAlso Not Kept.Contains("-") Then
                e.Handled = False
            Else
                ' Anything else, letters and spaces included, is swallowed.
                e.Handled = True
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SettingBox_KeyPress': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text that won't parse reverts to the setting's Last value; then the box commits.
    ''' </summary>
    Private Sub SettingBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSRHiAlertLimitDecimalTextBox.Leave, DieTempHiAlertLimitDecimalTextBox.Leave,
            IbatLoAlertLimitDecimalTextBox.Leave, IinHiAlertLimitDecimalTextBox.Leave, NTCRatioHiAlertLimitDecimalTextBox.Leave, NTCRatioLoAlertLimitDecimalTextBox.Leave,
            VbatHiAlertLimitDecimalTextBox.Leave, VbatLoAlertLimitDecimalTextBox.Leave, VinHiAlertLimitDecimalTextBox.Leave, VinLoAlertLimitDecimalTextBox.Leave,
            VsysHiAlertLimitDecimalTextBox.Leave, VsysLoAlertLimitDecimalTextBox.Leave, Q0DecimalTextBox.Leave, Q0LimitDecimalTextBox.Leave, Q100DecimalTextBox.Leave,
            Q100LimitDecimalTextBox.Leave, QPercentTextBox.Leave, QPrescaleDecimalTextBox.Leave,
            CoverxPercentTextBox.Leave, EqualizeTimeDecimalTextBox.Leave,
            IchargeJeita2DecimalTextBox.Leave, IchargeJeita3DecimalTextBox.Leave, IchargeJeita4DecimalTextBox.Leave, IchargeJeita5DecimalTextBox.Leave,
            IchargeJeita6DecimalTextBox.Leave, VfloatJeita2DecimalTextBox.Leave, VfloatJeita3DecimalTextBox.Leave, VfloatJeita4DecimalTextBox.Leave,
            VfloatJeita5DecimalTextBox.Leave, VfloatJeita6DecimalTextBox.Leave, InputCurrentLimitDecimalTextBox.Leave, LiFePO4RechargeTextBox.Leave,
            MaxChargeTimeTextBox.Leave, MaxFloatTimeTextBox.Leave, TargetIChargeDecimalTextBox.Leave, TargetVfloatDecimalTextBox.Leave,
            VinUVCLDecimalTextBox.Leave, RichargeTextBox.Leave, RiinTextBox.Leave, RtTextBox.Leave, RuvclbottomTextBox.Leave, RuvcltopTextBox.Leave
        Try
            Dim Box As TextBox = DirectCast(sender, TextBox)
            Dim Value As Decimal
            ' Empty text, a lone point or a lone minus fails TryParse and is replaced by Last in
            ' the field's format.
            If Not Decimal.TryParse(Box.Text, Value) Then
                Dim Field As SettingField = SettingFieldOf(Box)
                Box.Text = Field.Last.ToString(Field.Format)
            End If
            ' The commit runs even for unchanged text, so leaving a box rewrites its register with
            ' the same code.
            CommitSettingBox(Box)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SettingBox_Leave': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

#Region "Update routines"
    Private Sub Update_TargetVfloatDecimalTextBox()
        Try
            ' Stores the rounded value as the new Last, the fallback for later unreadable text.
            LastTargetVfloat = CommitSetting(TargetVfloatDecimalTextBox, VfloatTargetKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_TargetVfloatDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The C/x threshold is a current, so its percentage of the new target is shown again (not
    ''' while the user types in it: with JEITA on, the poll calls this every pass).
    ''' </summary>
    Private Sub Update_TargetIChargeDecimalTextBox()
        Try
            LastTargetIcharge = CommitSetting(TargetIChargeDecimalTextBox, IchargeTargetKnobUpdate)
            ' Order matters: LastTargetIcharge is updated first because SettingFieldOf builds the
            ' C/x scale from it. The C/x code on the board is unchanged; only its percentage is
            ' recomputed.
            If Not CoverxPercentTextBox.Focused Then LastCoverX = RecoverSetting(CoverxPercentTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_TargetIChargeDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_CoverxPercentTextBox()
        Try
            ' The percentage is stored as Last, while the register keeps an IBAT code.
            LastCoverX = CommitSetting(CoverxPercentTextBox, CoverXKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_CoverxPercentTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_MaxFloatTimeTextBox()
        Try
            ' Stores hours; the register holds seconds.
            LastFloatTime = CommitSetting(MaxFloatTimeTextBox, FloattimeKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_MaxFloatTimeTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_MaxChargeTimeTextBox()
        Try
            LastMaxChargeTime = CommitSetting(MaxChargeTimeTextBox, MaxChargeTimeKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_MaxChargeTimeTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VabsorbDeltaTextBox()
        Try
            ' VABSORB_DELTA has a six-bit mask, so this takes the read-modify-write path and the
            ' register's other bits keep their value.
            LastAbsorbDelta = CommitSetting(VabsorbDeltaTextBox, AbsorbDeltaKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VabsorbDeltaTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VequalizeDeltaDecimalTextBox()
        Try
            ' Same six-bit merge into VEQUALIZE_DELTA.
            LastEqualizeDelta = CommitSetting(VequalizeDeltaDecimalTextBox, EqualizeDeltaKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VequalizeDeltaDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_EqualizeTimeDecimalTextBox()
        Try
            LastEqualizeTime = CommitSetting(EqualizeTimeDecimalTextBox, EqualizeTimeKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_EqualizeTimeDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_LiFePO4RechargeTextBox()
        Try
            ' Stores the per-cell threshold in volts.
            LastLiFePO4RechargeThreshold = CommitSetting(LiFePO4RechargeTextBox, LiFePO4RechargeKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_LiFePO4RechargeTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The JEITA regions: each writes its bits of the packed register and redraws the JEITA plot.
    ''' </summary>
    Private Sub Update_VfloatJeita2DecimalTextBox()
        Try
            LastJEITA2Vfloat = CommitSetting(VfloatJeita2DecimalTextBox, VfloatJeita2KnobUpdate)
            ' The JEITA plot is redrawn only after the commit returns. An exception in the commit
            ' skips the redraw and is logged.
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VfloatJeita2DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VfloatJeita3DecimalTextBox()
        Try
            LastJEITA3Vfloat = CommitSetting(VfloatJeita3DecimalTextBox, VfloatJeita3KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VfloatJeita3DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VfloatJeita4DecimalTextBox()
        Try
            LastJEITA4Vfloat = CommitSetting(VfloatJeita4DecimalTextBox, VfloatJeita4KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VfloatJeita4DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VfloatJeita5DecimalTextBox()
        Try
            LastJEITA5Vfloat = CommitSetting(VfloatJeita5DecimalTextBox, VfloatJeita5KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VfloatJeita5DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VfloatJeita6DecimalTextBox()
        Try
            LastJEITA6Vfloat = CommitSetting(VfloatJeita6DecimalTextBox, VfloatJeita6KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VfloatJeita6DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IchargeJeita2DecimalTextBox()
        Try
            ' The current regions follow the voltage ones: commit into the packed ICHARGE
            ' register, then redraw.
            LastJEITA2Icharge = CommitSetting(IchargeJeita2DecimalTextBox, IchargeJeita2KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IchargeJeita2DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IchargeJeita3DecimalTextBox()
        Try
            LastJEITA3Icharge = CommitSetting(IchargeJeita3DecimalTextBox, IchargeJeita3KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IchargeJeita3DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IchargeJeita4DecimalTextBox()
        Try
            LastJEITA4Icharge = CommitSetting(IchargeJeita4DecimalTextBox, IchargeJeita4KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IchargeJeita4DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IchargeJeita5DecimalTextBox()
        Try
            LastJEITA5Icharge = CommitSetting(IchargeJeita5DecimalTextBox, IchargeJeita5KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IchargeJeita5DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IchargeJeita6DecimalTextBox()
        Try
            LastJEITA6Icharge = CommitSetting(IchargeJeita6DecimalTextBox, IchargeJeita6KnobUpdate)
            PlotJEITASet()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IchargeJeita6DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VinUVCLDecimalTextBox()
        Try
            ' The value depends on UVCLDivider, so a changed Ruvcl rescales what the same code
            ' shows.
            LastVinUVCLSetting = CommitSetting(VinUVCLDecimalTextBox, VinUVCLSettingKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VinUVCLDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_InputCurrentLimitDecimalTextBox()
        Try
            ' Amperes through IinLimitstep, which depends on Riin.
            LastIinLimit = CommitSetting(InputCurrentLimitDecimalTextBox, InputCurrentLimitKnobUpdate)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_InputCurrentLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Riin (mOhm) scales the input current limit and the IIN alert limit, shown again from the board.
    ''' </summary>
    Private Sub Update_RiinTextBox()
        Try
            ' No knob flag is passed, because the resistor box has no knob.
            LastRiinValue = CommitSetting(RiinTextBox)
            ' The box is in mOhm and Riin in ohms: 10 mOhm gives 0.01.
            Riin = LastRiinValue / 1000D
            ' With Riin 0.01, IinLimitstep = 0.0005 / 0.01 = 0.05 A per input limit code.
            IinLimitstep = 0.0005D / Riin
            ' The IIN alert maximum follows the same Riin.
            IinHighMax = OnePointTwoVFullsns / Riin
            ' Runs after Riin and its step are set, so SettingFieldOf uses the new scale. The
            ' board's codes stay; only the amperes they show change.
            LastIinLimit = RecoverSetting(InputCurrentLimitDecimalTextBox)
            LastIinHiAlertLimit = RecoverSetting(IinHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_RiinTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rich (mOhm) scales the charge currents (target, C/x, JEITA), the IBAT and BSR alert limits
    ''' and the BSR limit maximum; they are shown again from the board.
    ''' </summary>
    Private Sub Update_RichargeTextBox()
        Try
            LastRichValue = CommitSetting(RichargeTextBox)
            ' 5 mOhm gives 0.005 ohm.
            Rich = LastRichValue / 1000D
            ' With Rich 0.005, 0.001 / 0.005 = 0.2 A per charge current code.
            IbatChargestep = 0.001D / Rich
            IbatLowMax = OnePointTwoVFullsns / Rich
            ' With Rich 0.005, lithium and 4 cells: 65535 * 0.005 / 500 * 1000 * 4 = 2621.4 mOhm
            ' for the top BSR code.
            BSRHighMax = 65535D * Rich / If(Chemistry = PbAcid, 750D, 500D) * 1000D * CellCount
            ' The target current comes before C/x, because the C/x scale reads LastTargetIcharge.
            LastTargetIcharge = RecoverSetting(TargetIChargeDecimalTextBox)
            LastCoverX = RecoverSetting(CoverxPercentTextBox)
            LastIbatLoAlertLimit = RecoverSetting(IbatLoAlertLimitDecimalTextBox)
            LastBSRHiAlertLimit = RecoverSetting(BSRHiAlertLimitDecimalTextBox)
            ' Shows the new maximum for the pack and per cell.
            ShowBSRLimitMax()
            ' The JEITA currents scale with Rich too; lead-acid boards skip the JEITA tab here.
            If Chemistry <> PbAcid Then
                RecoverJEITASettingsTab()
                PlotJEITASet()
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_RichargeTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rt (kOhm) sets the switching frequency; no reading or setting here depends on it.
    ''' </summary>
    Private Sub Update_RtTextBox()
        Try
            LastRtValue = CommitSetting(RtTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_RtTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The UVCL divider (kOhm) scales the VIN UVCL setting, shown again from the board.
    ''' </summary>
    Private Sub Update_RuvcltopTextBox()
        Try
            LastRuvcltopValue = CommitSetting(RuvcltopTextBox)
            ' The box value is the divider resistor in kOhm and goes straight into RuvclTop.
            RuvclTop = LastRuvcltopValue
            ' The ratio of the whole divider to its bottom leg: 100 and 10 kOhm give 11.
            UVCLDivider = (RuvclTop + RuvclBottom) / RuvclBottom
            ' Reread, so the UVCL volts reflect the new divider.
            LastVinUVCLSetting = RecoverSetting(VinUVCLDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_RuvcltopTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_RuvclbottomTextBox()
        Try
            LastRuvclBottomValue = CommitSetting(RuvclbottomTextBox)
            RuvclBottom = LastRuvclBottomValue
            ' The same ratio, built with the new bottom resistor.
            UVCLDivider = (RuvclTop + RuvclBottom) / RuvclBottom
            LastVinUVCLSetting = RecoverSetting(VinUVCLDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_RuvclbottomTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VbatLoAlertLimitDecimalTextBox()
        Try
            ' Limits have no knobs, so no flag is passed.
            LastVBatLoAlertLimit = CommitSetting(VbatLoAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VbatLoAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VbatHiAlertLimitDecimalTextBox()
        Try
            LastVbatHiAlertLimit = CommitSetting(VbatHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VbatHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VinLoAlertLimitDecimalTextBox()
        Try
            LastVinLoAlertLimit = CommitSetting(VinLoAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VinLoAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VinHiAlertLimitDecimalTextBox()
        Try
            LastVinHiAlertLimit = CommitSetting(VinHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VinHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VsysLoAlertLimitDecimalTextBox()
        Try
            LastVsysLoAlertLimit = CommitSetting(VsysLoAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VsysLoAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_VsysHiAlertLimitDecimalTextBox()
        Try
            LastVsysHiAlertLimit = CommitSetting(VsysHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_VsysHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IinHiAlertLimitDecimalTextBox()
        Try
            LastIinHiAlertLimit = CommitSetting(IinHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IinHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_IbatLoAlertLimitDecimalTextBox()
        Try
            LastIbatLoAlertLimit = CommitSetting(IbatLoAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_IbatLoAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_DieTempHiAlertLimitDecimalTextBox()
        Try
            ' The committed value is in degrees C, taken from the inverted die temperature line.
            LastdieTempHiAlertLimit = CommitSetting(DieTempHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_DieTempHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_BSRHiAlertLimitDecimalTextBox()
        Try
            LastBSRHiAlertLimit = CommitSetting(BSRHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_BSRHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_NTCRatioHiAlertLimitDecimalTextBox()
        Try
            ' A raw ratio code, equal to its value.
            LastNTCRatioHiAlertLimit = CommitSetting(NTCRatioHiAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_NTCRatioHiAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_NTCRatioLoAlertLimitDecimalTextBox()
        Try
            LastNTCRatioLoAlertLimit = CommitSetting(NTCRatioLoAlertLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_NTCRatioLoAlertLimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the coulomb counter's prescale factor (register 12); QWizard's Finish calls it.
    ''' </summary>
    Public Sub Update_QPrescaleDecimalTextBox()
        Try
            ' CodeOf kept the count within 0..65535, so CUShort cannot overflow.
            LastPrescaleValue = CUShort(CommitSetting(QPrescaleDecimalTextBox))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_QPrescaleDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_Q0LimitDecimalTextBox()
        Try
            ' The same conversion for the low count limit.
            LastQ0LimitValue = CUShort(CommitSetting(Q0LimitDecimalTextBox))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_Q0LimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_Q100LimitDecimalTextBox()
        Try
            LastQ100LimitValue = CUShort(CommitSetting(Q100LimitDecimalTextBox))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_Q100LimitDecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The 0 % mark (a count below the 100 % mark); the percentage and gas gauge follow it.
    ''' </summary>
    Private Sub Update_Q0DecimalTextBox()
        Try
            ' Stores the 0 % mark, then passes the present QCOUNT back to UpdateCouloumbCounter so
            ' the percentage and gauge are recomputed against the new mark.
            LastQ0Value = CUShort(CommitSetting(Q0DecimalTextBox))
            UpdateCouloumbCounter(GetURegister(QCOUNT))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_Q0DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_Q100DecimalTextBox()
        Try
            ' The same for the 100 % mark.
            LastQ100Value = CUShort(CommitSetting(Q100DecimalTextBox))
            UpdateCouloumbCounter(GetURegister(QCOUNT))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_Q100DecimalTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets QCOUNT to the typed state of charge between the 0 % and 100 % marks.
    ''' </summary>
    Private Sub Update_QPercentTextBox()
        Try
            ' The percentage, clamped to 0..100 and rounded to 0.1.
            Dim Percent As Decimal = CommitSetting(QPercentTextBox)
            ' Linear between the marks: with Q0 1000 and Q100 5000, 25 % gives 1000 + 25 * 4000 /
            ' 100 = 2000. CDec makes the span a Decimal subtraction.
            Dim Count As Decimal = LastQ0Value + Percent * (CDec(LastQ100Value) - LastQ0Value) / 100D
            ' Math.Round on a Decimal rounds halves to even, so 2000.5 gives 2000. The clamp keeps
            ' the count within UShort range.
            UpdateCouloumbCounter(CUShort(Max(0D, Min(65535D, Round(Count)))))
            ' The box then shows LastQPercent, which this routine does not assign, rather than the
            ' typed figure.
            QPercentTextBox.Text = LastQPercent.ToString("F1")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Update_QPercentTextBox': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

#Region "Recover routines"
    ''' <summary>
    ''' System settings tab: the board parts and the VIN UVCL and input current limit settings.
    ''' </summary>
    Private Sub RecoverGUIConfigurationTab()
        Try
            ' Riin and Rich are held in ohms and shown in mOhm. ShowSettingValue rounds them to
            ' 0.1 and clamps them to their ranges, and what it shows becomes the new Last.
            LastRiinValue = ShowSettingValue(RiinTextBox, Riin * 1000D)
            LastRichValue = ShowSettingValue(RichargeTextBox, Rich * 1000D)
            ' Rt is kept only as LastRtValue, so it is shown through itself.
            LastRtValue = ShowSettingValue(RtTextBox, LastRtValue)
            LastRuvcltopValue = ShowSettingValue(RuvcltopTextBox, RuvclTop)
            LastRuvclBottomValue = ShowSettingValue(RuvclbottomTextBox, RuvclBottom)
            ' The register settings come after the resistors. Their scales use the Riin and UVCL
            ' divider already held in the fields.
            LastVinUVCLSetting = RecoverSetting(VinUVCLDecimalTextBox)
            LastIinLimit = RecoverSetting(InputCurrentLimitDecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RecoverGUIConfigurationTab': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Charge settings tab: every setting and the charger's enable and suspend bits. The charge
    ''' current goes first, since C/x is shown as a share of it.
    ''' </summary>
    Private Sub RecoverChargeSettingsTab()
        Try
            ' Each call rereads its register and updates the box, the hex box and the knob.
            LastTargetVfloat = RecoverSetting(TargetVfloatDecimalTextBox)
            LastTargetIcharge = RecoverSetting(TargetIChargeDecimalTextBox)
            LastCoverX = RecoverSetting(CoverxPercentTextBox)
            LastFloatTime = RecoverSetting(MaxFloatTimeTextBox)
            LastMaxChargeTime = RecoverSetting(MaxChargeTimeTextBox)
            LastAbsorbDelta = RecoverSetting(VabsorbDeltaTextBox)
            LastAbsorbTime = RecoverSetting(MaxAbsorbTimeTextBox)
            LastEqualizeDelta = RecoverSetting(VequalizeDeltaDecimalTextBox)
            LastEqualizeTime = RecoverSetting(EqualizeTimeDecimalTextBox)
            LastLiFePO4RechargeThreshold = RecoverSetting(LiFePO4RechargeTextBox)

            ' CHARGER_CONFIG_BITS is read once and tested against three masks. The suspend bit
            ' lives in CONFIG_BITS instead.
            Dim ChargerConfig As UShort = GetURegister(CHARGER_CONFIG_BITS)
            ENJeitaCheckBox.Checked = (ChargerConfig And ENJEITA) <> 0
            ENPbAcidTempcompCheckBox.Checked = (ChargerConfig And ENPbTempComp) <> 0
            EnCoverxterminationCheckBox.Checked = (ChargerConfig And ENCoverx) <> 0
            SuspendChargerCheckBox.Checked = (GetURegister(CONFIG_BITS) And SuspendCharger) <> 0
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RecoverChargeSettingsTab': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' System settings tab: the measurement system choice follows CONFIG_BITS' force bit (forced
    ''' on shows "On when reading"); otherwise the user's choice stays, "On when reading" at first.
    ''' </summary>
    Private Sub RecoverSystemSettingsTab()
        Try
            ' Or evaluates both sides. SelectedIndex below 0 means nothing is chosen yet, and
            ' either condition leads to index 0.
            If (GetURegister(CONFIG_BITS) And ForceMeasurementSystemOn) <> 0 Or MeasurementSystemComboBox.SelectedIndex < 0 Then
                MeasurementSystemComboBox.SelectedIndex = 0
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RecoverSystemSettingsTab': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Limits and alerts tab: the twelve limits, the three alert enable registers and the BSR
    ''' limit maximum.
    ''' </summary>
    Private Sub RecoverLimitsandAlertsTab()
        Try
            ' Each limit's scale comes from SettingFieldOf, so these reflect the present Rich,
            ' Riin and chemistry.
            LastVBatLoAlertLimit = RecoverSetting(VbatLoAlertLimitDecimalTextBox)
            LastVbatHiAlertLimit = RecoverSetting(VbatHiAlertLimitDecimalTextBox)
            LastVinLoAlertLimit = RecoverSetting(VinLoAlertLimitDecimalTextBox)
            LastVinHiAlertLimit = RecoverSetting(VinHiAlertLimitDecimalTextBox)
            LastVsysLoAlertLimit = RecoverSetting(VsysLoAlertLimitDecimalTextBox)
            LastVsysHiAlertLimit = RecoverSetting(VsysHiAlertLimitDecimalTextBox)
            LastIinHiAlertLimit = RecoverSetting(IinHiAlertLimitDecimalTextBox)
            LastIbatLoAlertLimit = RecoverSetting(IbatLoAlertLimitDecimalTextBox)
            LastdieTempHiAlertLimit = RecoverSetting(DieTempHiAlertLimitDecimalTextBox)
            LastBSRHiAlertLimit = RecoverSetting(BSRHiAlertLimitDecimalTextBox)
            LastNTCRatioHiAlertLimit = RecoverSetting(NTCRatioHiAlertLimitDecimalTextBox)
            LastNTCRatioLoAlertLimit = RecoverSetting(NTCRatioLoAlertLimitDecimalTextBox)

            ' EN_LIMIT_ALERTS is read once, and each checkbox tests one bit of it.
            Dim LimitEnables As UShort = GetURegister(EN_LIMIT_ALERTS)
            MeasSystemValidCheckBox.Checked = (LimitEnables And meas_sys_valid_alert_mask) <> 0
            VbatLoAlertLimitCheckBox.Checked = (LimitEnables And vbat_lo_alert_mask) <> 0
            VbatHiAlertLimitCheckBox.Checked = (LimitEnables And vbat_hi_alert_mask) <> 0
            VinLoAlertLimitCheckBox.Checked = (LimitEnables And vin_lo_alert_mask) <> 0
            VinHiAlertLimitCheckBox.Checked = (LimitEnables And vin_hi_alert_mask) <> 0
            VsysLoAlertLimitCheckBox.Checked = (LimitEnables And vsys_lo_alert_mask) <> 0
            VsysHiAlertLimitCheckBox.Checked = (LimitEnables And vsys_hi_alert_mask) <> 0
            IinHiAlertLimitCheckBox.Checked = (LimitEnables And iin_hi_alert_mask) <> 0
            IbatLoAlertLimitCheckBox.Checked = (LimitEnables And ibat_lo_alert_mask) <> 0
            DieTempHiAlertLimitCheckBox.Checked = (LimitEnables And dietemp_hi_alert_mask) <> 0
            BSRHiAlertLimitCheckBox.Checked = (LimitEnables And bsr_hi_alert_mask) <> 0
            NTCRatioHiAlertLimitCheckBox.Checked = (LimitEnables And ntc_ratio_hi_alert_mask) <> 0
            NTCRatioLoAlertLimitCheckBox.Checked = (LimitEnables And ntc_ratio_lo_alert_mask) <> 0

            ' Charger state alert enables, one bit per state.
            Dim StateEnables As UShort = GetURegister(EN_CHARGER_STATE_ALERTS)
            BatShortAlertCheckBox.Checked = (StateEnables And rs_shorted_battery) <> 0
            BatteryMissingAlertCheckBox.Checked = (StateEnables And rs_no_bat_fault) <> 0
            MaxChargeTimeAlertCheckBox.Checked = (StateEnables And rs_max_charge_time_fault) <> 0
            CoverxAlertEnableCheckBox.Checked = (StateEnables And rs_c_over_x_term) <> 0
            TimerTermAlertCheckBox.Checked = (StateEnables And rs_timer_term) <> 0
            NTCPauseCheckBox.Checked = (StateEnables And rs_thermistor_pause) <> 0
            CCCVAlertCheckBox.Checked = (StateEnables And rs_cccv_charge) <> 0
            PrechargeAlertCheckBox.Checked = (StateEnables And rs_precondition_charge) <> 0
            ChargerSuspAlertCheckBox.Checked = (StateEnables And rs_charger_suspended) <> 0
            AbsorbChargeAlertCheckBox.Checked = (StateEnables And rs_absorb_charge) <> 0
            EqualizeChargeAlertCheckBox.Checked = (StateEnables And rs_equalize_charge) <> 0

            ' Charge status alert enables for UVCL, input limit, CC and CV.
            Dim StatusEnables As UShort = GetURegister(EN_CHARGE_STATUS_ALERTS)
            UVCLActiveAlertCheckBox.Checked = (StatusEnables And cs_at_vin_uvcl) <> 0
            IinLimitAlertCheckBox.Checked = (StatusEnables And cs_at_iin_ilim) <> 0
            CCAlertCheckBox.Checked = (StatusEnables And cs_constant_current) <> 0
            CVAlertCheckBox.Checked = (StatusEnables And cs_constant_voltage) <> 0

            ' Refreshes the BSR maximum display along with the limit.
            ShowBSRLimitMax()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RecoverLimitsandAlertsTab': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The largest BSR limit, for the pack and per cell (mOhm).
    ''' </summary>
    Private Sub ShowBSRLimitMax()
        ' BSRHighMax is in pack mOhm, shown to one decimal.
        BSRTextBox.Text = BSRHighMax.ToString("F1")
        ' The per-cell figure needs at least one cell. With CellCount 0 the per-cell box keeps its
        ' former text rather than dividing by zero.
        If CellCount > 0 Then CellBSRTextBox.Text = (BSRHighMax / CellCount).ToString("F1")
    End Sub

    ''' <summary>
    ''' JEITA tab: the thresholds T1..T6 (NTC ratio codes) as degrees C, and the packed charge
    ''' voltage and current of regions 2..6.
    ''' </summary>
    Private Sub RecoverJEITASettingsTab()
        Try
            ' Three parallel arrays indexed 0..5 for T1..T6, so their orders must match.
            Dim Registers() As String = {JEITA_T1, JEITA_T2, JEITA_T3, JEITA_T4, JEITA_T5, JEITA_T6}
            Dim TBoxes() As TextBox = {JEITAT1DecimalTextBox, JEITAT2DecimalTextBox, JEITAT3DecimalTextBox, JEITAT4DecimalTextBox, JEITAT5DecimalTextBox, JEITAT6DecimalTextBox}
            Dim HexBoxes() As TextBox = {JEITAT1HexTextBox, JEITAT2HexTextBox, JEITAT3HexTextBox, JEITAT4HexTextBox, JEITAT5HexTextBox, JEITAT6HexTextBox}
            ' A threshold that gives no finite temperature leaves its entry at 0.
            Dim Temps(5) As Integer
            For n As Integer = 0 To 5
                Dim Code As UShort = GetURegister(Registers(n))
                ' The raw threshold code goes to the hex box whatever the temperature result.
                HexBoxes(n).Text = Code.ToString("X4")
                ' r = Rntc/(Rntc + Rbias), and the curve fit (Rntc/Rbias)^(-c) = a + b*T
                Dim Ratio As Double = Code / CDbl(OnePointTwoVFullScale)
                ' Inverts the fit: T = ((r / (1 - r)) ^ (-c) - a) / b. At r = 0.5 this is (1 - a)
                ' / b whatever c is.
                Dim Degrees As Double = ((Ratio / (1 - Ratio)) ^ (-CDbl(c)) - CDbl(a)) / CDbl(b)
                ' Codes at or past full scale make 1 - r zero or negative, and a zero code gives a
                ' zero base. These can end as NaN or infinity, which leaves the box empty.
                If Double.IsNaN(Degrees) Or Double.IsInfinity(Degrees) Then
                    TBoxes(n).Text = ""
                Else
                    TBoxes(n).Text = Degrees.ToString("F1")
                    ' CInt rounds to the nearest whole degree, halves to even, so 24.5 gives 24.
                    Temps(n) = CInt(Degrees)
                End If
            Next
            LastJEITAT1Temp = Temps(0)
            LastJEITAT2Temp = Temps(1)
            LastJEITAT3Temp = Temps(2)
            LastJEITAT4Temp = Temps(3)
            LastJEITAT5Temp = Temps(4)
            LastJEITAT6Temp = Temps(5)

            ' The region voltages and currents come from the packed registers; each RecoverSetting
            ' extracts one field with its mask.
            LastJEITA2Vfloat = RecoverSetting(VfloatJeita2DecimalTextBox)
            LastJEITA3Vfloat = RecoverSetting(VfloatJeita3DecimalTextBox)
            LastJEITA4Vfloat = RecoverSetting(VfloatJeita4DecimalTextBox)
            LastJEITA5Vfloat = RecoverSetting(VfloatJeita5DecimalTextBox)
            LastJEITA6Vfloat = RecoverSetting(VfloatJeita6DecimalTextBox)
            LastJEITA2Icharge = RecoverSetting(IchargeJeita2DecimalTextBox)
            LastJEITA3Icharge = RecoverSetting(IchargeJeita3DecimalTextBox)
            LastJEITA4Icharge = RecoverSetting(IchargeJeita4DecimalTextBox)
            LastJEITA5Icharge = RecoverSetting(IchargeJeita5DecimalTextBox)
            LastJEITA6Icharge = RecoverSetting(IchargeJeita6DecimalTextBox)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RecoverJEITASettingsTab': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

#Region "Layout helpers"
    ' Each setting's text box, Hex box, knob and caption label
    Private ReadOnly Property ChargeControlControls As Control()
        Get
            ' Returns a new array on each read. The helpers treat every item alike, so the order
            ' only helps readers.
            Return New Control() {TargetVfloatDecimalTextBox, TargetVfloatHexTextBox, TargetVfloatKnobControl, Label1,
                                  TargetIChargeDecimalTextBox, TargetIChargeHexTextBox, TargetIChargeKnobControl, Label2}
        End Get
    End Property

    ' The C/x column has no caption: EnCoverxterminationCheckBox names it, and the setups show and enable that checkbox themselves
    Private ReadOnly Property CoverxControls As Control()
        Get
            Return New Control() {CoverxPercentTextBox, CoverxHexTextBox, CoverxKnobControl}
        End Get
    End Property

    Private ReadOnly Property MaxCVTimeControls As Control()
        Get
            Return New Control() {MaxFloatTimeTextBox, MaxFloatTimeHexTextBox, MaxFloatTimeKnobControl, Label3}
        End Get
    End Property

    Private ReadOnly Property MaxChargeTimeControls As Control()
        Get
            Return New Control() {MaxChargeTimeTextBox, MaxChargeTimeHexTextBox, MaxChargeTimeKnobControl, Label4}
        End Get
    End Property

    Private ReadOnly Property AbsorptionControls As Control()
        Get
            Return New Control() {VabsorbDeltaTextBox, VabsorbDeltaHexTextBox, VabsorbDeltaKnobControl, Label5,
                                  MaxAbsorbTimeTextBox, MaxAbsorbTimeHexTextBox, MaxAbsorbTimeKnobControl, Label6}
        End Get
    End Property

    Private ReadOnly Property EqualizationControls As Control()
        Get
            Return New Control() {VequalizeDeltaDecimalTextBox, VequalizeDeltaHexTextBox, VequalizeDeltaKnobControl, Label7,
                                  EqualizeTimeDecimalTextBox, EqualizeTimeHexTextBox, EqualizeTimeKnobControl, Label8}
        End Get
    End Property

    Private ReadOnly Property LiFePO4RechargeControls As Control()
        Get
            Return New Control() {LiFePO4RechargeTextBox, LiFePO4RechargeHexTextBox, LiFePO4RechargeKnobControl, Label9}
        End Get
    End Property

    Private ReadOnly Property JEITAControls As Control()
        Get
            Return New Control() {VfloatJeita2DecimalTextBox, VfloatJeita2HexTextBox, VfloatJeita2DecimalKnobControl, Label17,
                                  IchargeJeita2DecimalTextBox, IchargeJeita2HexTextBox, IchargeJeita2DecimalKnobControl, Label18,
                                  VfloatJeita3DecimalTextBox, VfloatJeita3HexTextBox, VfloatJeita3DecimalKnobControl, Label19,
                                  IchargeJeita3DecimalTextBox, IchargeJeita3HexTextBox, IchargeJeita3DecimalKnobControl, Label20,
                                  VfloatJeita4DecimalTextBox, VfloatJeita4HexTextBox, VfloatJeita4DecimalKnobControl, Label21,
                                  IchargeJeita4DecimalTextBox, IchargeJeita4HexTextBox, IchargeJeita4DecimalKnobControl, Label22,
                                  VfloatJeita5DecimalTextBox, VfloatJeita5HexTextBox, VfloatJeita5DecimalKnobControl, Label23,
                                  IchargeJeita5DecimalTextBox, IchargeJeita5HexTextBox, IchargeJeita5DecimalKnobControl, Label24,
                                  VfloatJeita6DecimalTextBox, VfloatJeita6HexTextBox, VfloatJeita6DecimalKnobControl, Label25,
                                  IchargeJeita6DecimalTextBox, IchargeJeita6HexTextBox, IchargeJeita6DecimalKnobControl, Label26}
        End Get
    End Property

    ''' <summary>
    ''' Walks the array setting Enabled. An exception stops the walk at that item and is logged,
    ''' leaving the later items as they were.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal Enabled As Boolean, ByVal Items() As Control)
        Try
            For Each Item As Control In Items
                Item.Enabled = Enabled
            Next
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetControlsEnabled': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The same walk for Visible.
    ''' </summary>
    Private Sub SetControlsVisible(ByVal Visible As Boolean, ByVal Items() As Control)
        Try
            For Each Item As Control In Items
                Item.Visible = Visible
            Next
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SetControlsVisible': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The charge voltage and current targets (the JEITA checkbox beside them stays as it is).
    ''' </summary>
    Private Sub EnableChargeControlGroup()
        ' Only the voltage and current target columns change.
        SetControlsEnabled(True, ChargeControlControls)
    End Sub

    Private Sub DisableChargeControlGroup()
        SetControlsEnabled(False, ChargeControlControls)
    End Sub

    ''' <summary>
    ''' The three termination columns: C/x, max CV time and max charge time.
    ''' </summary>
    Private Sub EnableChargeTerminationGroup()
        ' LINQ Concat joins the three column arrays, so the whole termination group changes in one
        ' pass.
        SetControlsEnabled(True, CoverxControls.Concat(MaxCVTimeControls).Concat(MaxChargeTimeControls).ToArray())
    End Sub

    Private Sub DisableChargeTerminationGroup()
        SetControlsEnabled(False, CoverxControls.Concat(MaxCVTimeControls).Concat(MaxChargeTimeControls).ToArray())
    End Sub

    Private Sub EnableAbsorptionGroup()
        SetControlsEnabled(True, AbsorptionControls)
    End Sub

    Private Sub DisableAbsorptionGroup()
        SetControlsEnabled(False, AbsorptionControls)
    End Sub

    Private Sub EnableEqualizationGroup()
        SetControlsEnabled(True, EqualizationControls)
    End Sub

    Private Sub DisableEqualizationGroup()
        SetControlsEnabled(False, EqualizationControls)
    End Sub

    ''' <summary>
    ''' The JEITA tab's region settings (the thresholds are read-only anyway).
    ''' </summary>
    Private Sub EnableJEITA()
        ' Covers the five regions' voltage and current columns.
        SetControlsEnabled(True, JEITAControls)
    End Sub

    Private Sub DisableJEITA()
        SetControlsEnabled(False, JEITAControls)
    End Sub

    Private Sub EnableCoverx()
        SetControlsEnabled(True, CoverxControls)
    End Sub

    Private Sub DisableCoverx()
        SetControlsEnabled(False, CoverxControls)
    End Sub

    Private Sub EnableMaxCVTime()
        SetControlsEnabled(True, MaxCVTimeControls)
    End Sub

    Private Sub DisableMaxCVTime()
        SetControlsEnabled(False, MaxCVTimeControls)
    End Sub

    Private Sub EnableMaxChargeTime()
        SetControlsEnabled(True, MaxChargeTimeControls)
    End Sub

    Private Sub DisableMaxChargeTime()
        SetControlsEnabled(False, MaxChargeTimeControls)
    End Sub

    Private Sub EnableLiFePO4Recharge()
        SetControlsEnabled(True, LiFePO4RechargeControls)
    End Sub

    Private Sub DisableLiFePO4Recharge()
        SetControlsEnabled(False, LiFePO4RechargeControls)
    End Sub

    ''' <summary>
    ''' The visibility helpers use the same arrays as the enable helpers, so a hidden column keeps
    ''' its enabled state.
    ''' </summary>
    Private Sub CoverxVisible()
        SetControlsVisible(True, CoverxControls)
    End Sub

    Private Sub CoverxInvisible()
        SetControlsVisible(False, CoverxControls)
    End Sub

    Private Sub MaxCVTimeVisible()
        SetControlsVisible(True, MaxCVTimeControls)
    End Sub

    Private Sub MaxCVTimeInvisible()
        SetControlsVisible(False, MaxCVTimeControls)
    End Sub

    Private Sub MaxChargeTimeVisible()
        SetControlsVisible(True, MaxChargeTimeControls)
    End Sub

    Private Sub MaxChargeTimeInvisible()
        SetControlsVisible(False, MaxChargeTimeControls)
    End Sub

    Private Sub LiFePO4RechargeVisible()
        SetControlsVisible(True, LiFePO4RechargeControls)
    End Sub

    Private Sub LiFePO4RechargeInvisible()
        SetControlsVisible(False, LiFePO4RechargeControls)
    End Sub

    ''' <summary>
    ''' Moves the max CV time column to the C/x column's place (for the narrow termination box);
    ''' a second call leaves it there.
    ''' </summary>
    Private Sub ShiftMaxCVTTime()
        Try
            ' Moves the column only from its home place. MaxCVTimeShift 0 means unshifted, so a
            ' second call does not move it again.
            If MaxCVTimeShift = 0 Then
                ' The signed distance between the columns: C/x at Left 20 and max CV time at 140
                ' gives -120, moving the column 120 pixels left.
                MaxCVTimeShift = CoverxPercentTextBox.Left - MaxFloatTimeTextBox.Left
                For Each Item As Control In MaxCVTimeControls
                    ' Every control in the column moves by the same amount, keeping label, knob
                    ' and boxes aligned.
                    Item.Left += MaxCVTimeShift
                Next
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'ShiftMaxCVTTime': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Puts the max CV time column back in its own place.
    ''' </summary>
    Private Sub UnshiftMaxCVTTime()
        Try
            For Each Item As Control In MaxCVTimeControls
                ' Subtracting the stored distance undoes the shift exactly. When the column is
                ' unshifted the distance is 0 and nothing moves.
                Item.Left -= MaxCVTimeShift
            Next
            ' Reset, so the next ShiftMaxCVTTime measures and moves again.
            MaxCVTimeShift = 0
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'UnshiftMaxCVTTime': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

End Class
