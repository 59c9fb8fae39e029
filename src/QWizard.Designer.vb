<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QWizard
    Inherits System.Windows.Forms.Form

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QWizard))
        Me.Wizard1 = New DevComponents.DotNetBar.Wizard()
        Me.WizardPage1 = New DevComponents.DotNetBar.WizardPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WizardPage2 = New DevComponents.DotNetBar.WizardPage()
        Me.BatterySoCTextBox = New System.Windows.Forms.TextBox()
        Me.BatterymAHrTextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DynamicallyAdjustCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Wizard1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        Me.WizardPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Wizard1
        '
        Me.Wizard1.BackButtonTabIndex = 6
        Me.Wizard1.BackButtonWidth = 56
        Me.Wizard1.CancelButtonTabIndex = 5
        Me.Wizard1.CancelButtonText = "Cancel"
        Me.Wizard1.CancelButtonWidth = 56
        Me.Wizard1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.FinishButtonTabIndex = 3
        Me.Wizard1.FinishButtonWidth = 56
        Me.Wizard1.FooterHeight = 37
        '
        '
        '
        Me.Wizard1.FooterStyle.BackColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BackColorGradientAngle = 90
        Me.Wizard1.FooterStyle.BorderBottomWidth = 1
        Me.Wizard1.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderLeftWidth = 1
        Me.Wizard1.FooterStyle.BorderRightWidth = 1
        Me.Wizard1.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Wizard1.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderTopWidth = 1
        Me.Wizard1.FooterStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Wizard1.HeaderCaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.HeaderDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.HeaderDescriptionIndent = 12
        Me.Wizard1.HeaderHeight = 49
        Me.Wizard1.HeaderImageSize = New System.Drawing.Size(36, 39)
        '
        '
        '
        Me.Wizard1.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Wizard1.HeaderStyle.BackColorGradientAngle = 90
        Me.Wizard1.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Wizard1.HeaderStyle.BorderBottomWidth = 1
        Me.Wizard1.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.HeaderStyle.BorderLeftWidth = 1
        Me.Wizard1.HeaderStyle.BorderRightWidth = 1
        Me.Wizard1.HeaderStyle.BorderTopWidth = 1
        Me.Wizard1.HeaderStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Wizard1.HeaderTitleIndent = 12
        Me.Wizard1.HelpButtonTabIndex = 7
        Me.Wizard1.HelpButtonWidth = 56
        Me.Wizard1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.NextButtonWidth = 56
        Me.Wizard1.Size = New System.Drawing.Size(610, 410)
        Me.Wizard1.TabIndex = 6
        Me.Wizard1.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPage1, Me.WizardPage2})
        '
        'WizardPage1
        '
        Me.WizardPage1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage1.BackColor = System.Drawing.Color.White
        Me.WizardPage1.Controls.Add(Me.Label1)
        Me.WizardPage1.Controls.Add(Me.Label2)
        Me.WizardPage1.Controls.Add(Me.Label3)
        Me.WizardPage1.InteriorPage = False
        Me.WizardPage1.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(610, 373)
        '
        '
        '
        Me.WizardPage1.Style.BackColor = System.Drawing.Color.White
        Me.WizardPage1.Style.BackgroundImage = CType(resources.GetObject("WizardPage1.Style.BackgroundImage"), System.Drawing.Image)
        Me.WizardPage1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopLeft
        Me.WizardPage1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPage1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.Label1.Location = New System.Drawing.Point(158, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(442, 54)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to the coulomb counter configuration wizard"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(158, 81)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(442, 266)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(158, 347)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "To continue, click Next."
        '
        'WizardPage2
        '
        Me.WizardPage2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WizardPage2.AntiAlias = False
        Me.WizardPage2.Controls.Add(Me.BatterySoCTextBox)
        Me.WizardPage2.Controls.Add(Me.BatterymAHrTextBox)
        Me.WizardPage2.Controls.Add(Me.Label8)
        Me.WizardPage2.Controls.Add(Me.DynamicallyAdjustCheckBox)
        Me.WizardPage2.Controls.Add(Me.Label6)
        Me.WizardPage2.Controls.Add(Me.Label7)
        Me.WizardPage2.Controls.Add(Me.Label5)
        Me.WizardPage2.Controls.Add(Me.Label4)
        Me.WizardPage2.InteriorPage = False
        Me.WizardPage2.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(610, 373)
        '
        '
        '
        Me.WizardPage2.Style.BackColor = System.Drawing.Color.White
        Me.WizardPage2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPage2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPage2.TabIndex = 8
        '
        'BatterySoCTextBox
        '
        Me.BatterySoCTextBox.Location = New System.Drawing.Point(338, 76)
        Me.BatterySoCTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BatterySoCTextBox.MaxLength = 5
        Me.BatterySoCTextBox.Name = "BatterySoCTextBox"
        Me.BatterySoCTextBox.Size = New System.Drawing.Size(37, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.BatterySoCTextBox, New DevComponents.DotNetBar.SuperTooltipInfo("Estimated State of Charge (Soc) of the battery", "Editable", "The estimated current State of Charge (SoC) of the battery.", My.Resources.Resources.Linear_Logo_Only_Transparent_Small, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.BatterySoCTextBox.TabIndex = 1
        Me.BatterySoCTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BatterymAHrTextBox
        '
        Me.BatterymAHrTextBox.Location = New System.Drawing.Point(338, 38)
        Me.BatterymAHrTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BatterymAHrTextBox.MaxLength = 8
        Me.BatterymAHrTextBox.Name = "BatterymAHrTextBox"
        Me.BatterymAHrTextBox.Size = New System.Drawing.Size(54, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.BatterymAHrTextBox, New DevComponents.DotNetBar.SuperTooltipInfo("Nameplate capacity of the battery", "Editable", "The rated capacity of the battery, as shown on the nameplate." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "↑ + 1Ahr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "↓ - 1Ahr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P" & _
                "ageUp +10Ahr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PageDn - 10Ahr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "End 10,000Ahr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Home 0Ahr", My.Resources.Resources.Linear_Logo_Only_Transparent_Small, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.BatterymAHrTextBox.TabIndex = 0
        Me.BatterymAHrTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(152, 112)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Enable dynamic capacity calibration?"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DynamicallyAdjustCheckBox
        '
        Me.DynamicallyAdjustCheckBox.AutoSize = True
        Me.DynamicallyAdjustCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.DynamicallyAdjustCheckBox.Location = New System.Drawing.Point(338, 113)
        Me.DynamicallyAdjustCheckBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DynamicallyAdjustCheckBox.Name = "DynamicallyAdjustCheckBox"
        Me.DynamicallyAdjustCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.SuperTooltip1.SetSuperTooltip(Me.DynamicallyAdjustCheckBox, New DevComponents.DotNetBar.SuperTooltipInfo("Enable dynamic calibration of the coulomb counter", "Checkable", "This will dynamically adjust the 0% and 100% coulomb counter values as you char" & _
                    "ge and discharge the battery.", My.Resources.Resources.Linear_Logo_Only_Transparent_Small, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.DynamicallyAdjustCheckBox.TabIndex = 2
        Me.DynamicallyAdjustCheckBox.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(374, 78)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(3, 76)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(327, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "What is the current estimated State of Charge (SoC) of your battery?"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(391, 41)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "mAhr.  Maximum = 15,000A/hr"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(110, 38)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(223, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "What is the capacity of your battery in mAhrs?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'QWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 410)
        Me.Controls.Add(Me.Wizard1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "QWizard"
        Me.Wizard1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wizard1 As DevComponents.DotNetBar.Wizard
    Friend WithEvents WizardPage1 As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WizardPage2 As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DynamicallyAdjustCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BatterymAHrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BatterySoCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
End Class
