Partial Class D4015
    Inherits System.Windows.Forms.Form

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
End Class
