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

End Class
