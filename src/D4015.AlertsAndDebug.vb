Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    ' The last address that parsed; the e-mails go to it and an invalid entry reverts to it
    Dim LastEmailAddress As String = ""
    ' The board's quick start guide, kept beside the program (not shipped)
    Private Const QuickStartGuide As String = "DC2039A Quick Start Guide.pdf"

#Region "Alerts and e-mail"
    ''' <summary>
    ''' Clears the listed alerts, the board's three alert registers and the last-seen vectors, so
    ''' an alert that comes back is listed again.
    ''' </summary>
    Private Sub SMBAlertClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SMBAlertClearButton.Click
        Try
            SMBAlertListComboBox.Items.Clear()
            SMBAlertListComboBox.Text = ""
            SetRegister(LIMIT_ALERTS, 0)
            SetRegister(CHARGER_STATE_ALERTS, 0)
            SetRegister(CHARGER_STATUS_ALERTS, 0)
            LimitAlertVector = 0
            StateAlertVector = 0
            StatusAlertVector = 0
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'SMBAlertClearButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends one message to LastEmailAddress. Host, port and sender come from the program's config
    ''' file (system.net/mailSettings/smtp). Throws when the message cannot be sent.
    ''' </summary>
    Private Sub SendEmail(ByVal Subject As String, ByVal Body As String)
        Using Message As New System.Net.Mail.MailMessage()
            Message.To.Add(LastEmailAddress)
            Message.Subject = Subject
            Message.Body = Body
            Using Client As New System.Net.Mail.SmtpClient()
                Client.Send(Message)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' E-mails one new alert (called by setSMBalert); a failure is logged and the poll goes on.
    ''' </summary>
    Private Sub EmailAlert(ByVal Alert As String)
        Try
            SendEmail("DC2039A " & SerialNumber & " alert: " & Alert, Date.Now.ToString("G") & "  DC2039A demo board " & SerialNumber & " raised the alert: " & Alert)
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'EmailAlert': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub emailTestButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles emailTestButton.Click
        Try
            SendEmail("DC2039A " & SerialNumber & " test message", Date.Now.ToString("G") & "  Test message from the DC2039A demo board program, board " & SerialNumber & ".")
        Catch ex As Exception
            MessageBox.Show("Could not send the test e-mail to '" & LastEmailAddress & "': " & ex.Message, "E-mail", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If logging Then
                MyLog.WriteLog("From 'emailTestButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub emailAddressTextBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles emailAddressTextBox.Click, emailAddressTextBox.Enter
        Try
            emailAddressTextBox.SelectAll()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'emailAddressTextBox_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub emailAddressTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles emailAddressTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                Update_emailAddressTextBox()
                emailAddressTextBox.SelectAll()
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'emailAddressTextBox_KeyDown': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub emailAddressTextBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles emailAddressTextBox.Leave
        Update_emailAddressTextBox()
    End Sub

    ''' <summary>
    ''' Keeps the address when MailAddress can parse it, else puts the last valid one back.
    ''' </summary>
    Private Sub Update_emailAddressTextBox()
        Try
            LastEmailAddress = New System.Net.Mail.MailAddress(emailAddressTextBox.Text.Trim).Address
        Catch ex As Exception
            ' Not an address (FormatException, or ArgumentException when empty): revert below
        End Try
        emailAddressTextBox.Text = LastEmailAddress
    End Sub
#End Region

#Region "BSR snapshot"
    ''' <summary>
    ''' Starts a battery series resistance measurement; Timer2 waits for the board to finish it.
    ''' </summary>
    Private Sub BSRSnapshotButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSRSnapshotButton.Click
        Try
            SetRegister(CONFIG_BITS, GetURegister(CONFIG_BITS) Or RunBSR)
            ReadingBSR = True
            Timer2.Start()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'BSRSnapshotButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Once the board clears RunBSR, lists the BSR per cell and for the pack in mOhm (per cell =
    ''' code x Rich/500 for lithium, /750 for lead-acid). In dummy mode DummyBSRTextBox gives the
    ''' per-cell mOhm.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        Try
            If (GetURegister(CONFIG_BITS) And RunBSR) = 0 Then
                Timer2.Stop()
                Dim CellBSR As Decimal
                If EnableDummyCheckBox.Checked Then
                    CellBSR = CDec(DummyBSRTextBox.Text)
                Else
                    CellBSR = CDec(GetURegister(BSR)) * Rich / If(Chemistry = PbAcid, 750D, 500D) * 1000D
                End If
                BSRReadcomboBox.Items.Add(Date.Now.ToString("T") & "  " & CellBSR.ToString("F1") & " mΩ/cell, " & (CellBSR * CellCount).ToString("F1") & " mΩ pack")
                BSRReadcomboBox.SelectedIndex = BSRReadcomboBox.Items.Count - 1
                ReadingBSR = False
            End If
        Catch ex As Exception
            Timer2.Stop()
            ReadingBSR = False
            If logging Then
                MyLog.WriteLog("From 'Timer2_Tick': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

#Region "Debug tab"
    ''' <summary>
    ''' Enter in a dummy value box: CHEM_CELLS reconfigures the window, the others refresh the
    ''' dashboard at once with one background pass.
    ''' </summary>
    Private Sub DummyTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DummyBSRTextBox.KeyDown, DummyCHEMCELLTextBox.KeyDown,
            DummyDieTempTextBox.KeyDown, DummyIbatTextBox.KeyDown, DummyIinLimitTextBox.KeyDown, DummyIinTextBox.KeyDown, DummyStateTextBox.KeyDown,
            DummyStatusTextBox.KeyDown, DummySystemStatusTextBox.KeyDown, DummyUVCLTextBox.KeyDown, DummyVbatTextBox.KeyDown, DummyVfloatTextBox.KeyDown,
            DummyVinTextBox.KeyDown, DummyVsysTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                If sender Is DummyCHEMCELLTextBox Then
                    ConfigureSystem()
                ElseIf Not BackgroundWorker1.IsBusy Then
                    BackgroundWorker1.RunWorkerAsync()
                End If
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'DummyTextBox_KeyDown': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' RadioButton1..9 pick the chemistry (LiIonProg..PbAcidProg), RadioButton10..19 the cells
    ''' (1..9, 12); their sum goes to DummyCHEMCELLTextBox and the window is reconfigured.
    ''' </summary>
    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.Click, RadioButton2.Click, RadioButton3.Click,
            RadioButton4.Click, RadioButton5.Click, RadioButton6.Click, RadioButton7.Click, RadioButton8.Click, RadioButton9.Click,
            RadioButton10.Click, RadioButton11.Click, RadioButton12.Click, RadioButton13.Click, RadioButton14.Click, RadioButton15.Click,
            RadioButton16.Click, RadioButton17.Click, RadioButton18.Click, RadioButton19.Click
        Try
            Dim Chemistries() As RadioButton = {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5, RadioButton6, RadioButton7, RadioButton8, RadioButton9}
            Dim ChemistryCodes() As UShort = {LiIonProg, LiIon42V, LiIon41V, LiIon40V, LiFePO4Prog, LiFePO4Fast, LiFePO4Std, PbAcidFixed, PbAcidProg}
            Dim Cells() As RadioButton = {RadioButton10, RadioButton11, RadioButton12, RadioButton13, RadioButton14, RadioButton15, RadioButton16, RadioButton17, RadioButton18, RadioButton19}
            Dim CellCounts() As Integer = {1, 2, 3, 4, 5, 6, 7, 8, 9, 12}
            Dim Index As Integer = Array.IndexOf(Chemistries, sender)
            If Index >= 0 Then ChemistryOffset = ChemistryCodes(Index)
            Index = Array.IndexOf(Cells, sender)
            If Index >= 0 Then CellCountOffset = CellCounts(Index)
            DummyCHEMCELLTextBox.Text = (ChemistryOffset + CellCountOffset).ToString
            ConfigureSystem()
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'RadioButton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Readregisterbutton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Readregisterbutton.Click
        Try
            Readdatatextbox.Text = GetURegister(Convert.ToByte(Readregistertextbox.Text, 16).ToString("X2")).ToString("X4")
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Readregisterbutton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Writeregisterbutton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Writeregisterbutton.Click
        Try
            SetRegister(Convert.ToByte(Writeregistertextbox.Text, 16).ToString("X2"), Convert.ToUInt16(Writedatatextbox.Text, 16))
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'Writeregisterbutton_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The register and data boxes take hex digits and Backspace only.
    ''' </summary>
    Private Sub HexTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Readregistertextbox.KeyPress, Writeregistertextbox.KeyPress, Writedatatextbox.KeyPress
        Try
            If (CStr(ChrW(Keys.Back)) & "0123456789ABCDEFabcdef").IndexOf(e.KeyChar) = -1 Then e.Handled = True
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'HexTextBox_KeyPress': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub DegreeDecimalTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DegreeDecimalTextBox.KeyPress
        Try
            If (CStr(ChrW(Keys.Back)) & "0123456789").IndexOf(e.KeyChar) = -1 Then e.Handled = True
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'DegreeDecimalTextBox_KeyPress': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Enter turns the NTC_RATIO code into degrees C by the NTC gauge's curve,
    ''' T = ((r/(1-r))^(-c) - a)/b with r = code/OnePointTwoVFullScale; codes outside 1..full
    ''' scale - 1 give no temperature.
    ''' </summary>
    Private Sub DegreeDecimalTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DegreeDecimalTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim Code As Decimal = CDec(DegreeDecimalTextBox.Text)
                If Code <= 0 Or Code >= OnePointTwoVFullScale Then
                    DegreeCentigradeTextBox.Text = ""
                Else
                    Dim Ratio As Decimal = Code / OnePointTwoVFullScale
                    DegreeCentigradeTextBox.Text = Math.Round(((Ratio / (1 - Ratio)) ^ (-c) - a) / b, 1).ToString("F1")
                End If
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'DegreeDecimalTextBox_KeyDown': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the quick start guide beside the program; ShellExecute returns 32 or less on failure.
    ''' shell32 does not exist outside Windows; the exception is logged.
    ''' </summary>
    Private Sub cmdQSView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdQSView.Click
        Try
            Dim Guide As String = IO.Path.Combine(Application.StartupPath, QuickStartGuide)
            If ShellExecuteA(0, "open", Guide, "", "", 1) <= 32 Then
                MessageBox.Show("Could not open the quick start guide:" & vbCrLf & Guide, "Quick start guide", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            If logging Then
                MyLog.WriteLog("From 'cmdQSView_Click': " & String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace), LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

End Class
