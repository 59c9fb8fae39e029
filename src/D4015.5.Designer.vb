Partial Class D4015
    Inherits System.Windows.Forms.Form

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
End Class
