' Wizard dialog that collects a battery capacity in mAh and an estimated state of charge, then
' writes coulomb-counter settings into its owning MDI sibling form. On load it finds that sibling
' by name, copies the sibling's last committed text for both fields and the checkbox, and stops
' and resets the sibling's counter. Finish converts the two fields into a prescale and a starting
' count, writes them with fixed low and high limits, and restarts the counter; Cancel clears the
' initialized flag and switches the counter off. Each text box has its own handler set: a KeyPress
' character filter, KeyDown stepping with arrow and page keys, and an Update routine run on Enter
' or Leave that clamps and formats the text, then saves it back to the sibling so bad input can
' revert to it. Every handler catches its own exceptions and logs them only when the sibling's
' logging flag is on.
Imports System.ComponentModel
Public Class QWizard

    ''' <summary>
    ''' Low limit written at Finish: 16384, which is the count the state-of-charge formula gives for
    ''' 0%.
    ''' </summary>
    Const Q0CountInit As Integer = &H4000
    ''' <summary>
    ''' Base for the high limit; Finish adds &amp;H4000 to give 49152, the count the formula gives
    ''' for 100%, so the two limits sit 32768 apart, matching the SoC scale.
    ''' </summary>
    Const Q100CountInit As Integer = &H8000

    ''' <summary>
    ''' Owning sibling form, found in Load; every later handler reads and writes its state, and each
    ''' catch block reads its logging flag.
    ''' </summary>
    Dim Bossform As D4015

    Private Sub QWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim WindowIndex As Integer = 0
            ' Scans the parent's MDI children for the one named by the fixed prefix plus
            ' everything after the first comma in this form's name; Exit For leaves WindowIndex on
            ' that child.
            For WindowIndex = 0 To Me.MdiParent.MdiChildren.Length - 1
                If Me.MdiParent.MdiChildren(WindowIndex).Name.Equals("LTC4015," & Me.Name.Substring(Me.Name.IndexOf(",") + 1, Me.Name.Length - (Me.Name.IndexOf(",") + 1))) Then
                    Exit For
                End If
            Next
            Bossform = DirectCast(Me.MdiParent.MdiChildren(WindowIndex), D4015)
            ' Fields start from the sibling's last committed text, so reopening the wizard shows
            ' the previous entries.
            BatterymAHrTextBox.Text = Bossform.OldBatterymAHrtextbox
            BatterySoCTextBox.Text = Bossform.OldEstimatedSoCtextbox
            DynamicallyAdjustCheckBox.Checked = Bossform.OldDynamicallyAdjustcheckbox

            ' The counter is stopped and reset while the wizard is open; only Finish restarts it.
            Bossform.StopCoulombCounter()
            Bossform.ResetCoulombCounter()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'QWizard_Load': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Wizard1_FinishButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard1.FinishButtonClick
        Try
            ' Converts mAh to ampere-seconds: 2000 mAh gives 2000 / 1000 * 3600 = 7200.
            ' Convert.ToDecimal accepts grouped text such as 2,000.00, which is the form
            ' Update_BatterymAHrTextBox writes.
            Dim UserAhr As Decimal = Convert.ToDecimal(BatterymAHrTextBox.Text) / 1000D * 3600D
            ' Scales that charge by the constant and by the sibling's Rich value over 32768; the
            ' mixed arithmetic runs in Double, and ToUInt16 rounds to the nearest integer. A
            ' result outside 0 to 65535 throws OverflowException into the catch, so nothing below
            ' runs and the wizard stays open.
            Dim PrescaleInt As UInt16 = Convert.ToUInt16(UserAhr * 8333.333333333334 * (Bossform.Rich / 32768D))
            ' Maps 0-100% onto 16384-49152: 50% gives 0.5 * 32768 + 16384 = 32768, 0% gives
            ' Q0CountInit, and 100% gives the high limit set below.
            Dim QDesiredValue As UInt16 = Convert.ToUInt16((Convert.ToDecimal(BatterySoCTextBox.Text) / 100D * 32768D) + 16384D)

            ' The prescale is stored both as the sibling's last value and in its text box before
            ' Update_QPrescaleDecimalTextBox is called.
            Bossform.LastPrescaleValue = PrescaleInt
            Bossform.QPrescaleDecimalTextBox.Text = PrescaleInt.ToString
            Bossform.Update_QPrescaleDecimalTextBox()

            Bossform.LastQ0Value = Q0CountInit
            Bossform.Q0DecimalTextBox.Text = Q0CountInit.ToString

            Bossform.LastQ100Value = Q100CountInit + &H4000
            Bossform.Q100DecimalTextBox.Text = (Q100CountInit + &H4000).ToString

            ' The starting count is written only after the prescale and both limits are in place.
            Bossform.UpdateCouloumbCounter(QDesiredValue)

            ' One checkbox drives both limit enables, and its state is saved back so the next Load
            ' can restore it.
            Bossform.Q100EnableCheckBox.Checked = DynamicallyAdjustCheckBox.Checked
            Bossform.Q0EnableCheckBox.Checked = DynamicallyAdjustCheckBox.Checked
            Bossform.OldDynamicallyAdjustcheckbox = DynamicallyAdjustCheckBox.Checked
            ' The counter restarts only after the limits, count and enables are set; the
            ' initialized flag and the panel enable follow the restart.
            Bossform.RecoverCoulombLimits()
            Bossform.StartCoulombCounter()
            Bossform.CoulombCounterInitialized = True
            Bossform.superTabControlPanel18.Enabled = True
            Me.Close()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'Wizard1_FinishButtonClick': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Wizard1_CancelButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard1.CancelButtonClick
        Try
            ' Cancel leaves the counter stopped from Load, clears the initialized flag and turns
            ' the sibling's switch off.
            Bossform.CoulombCounterInitialized = False
            Bossform.QOnOffswitch.Value = False
            Bossform.superTabControlPanel4.Enabled = True
            Me.Close()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'Wizard1_CancelButtonClick': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub WizardPage2_AfterPageDisplayed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardPage2.AfterPageDisplayed
        Try
            ' Focusing the box fires its GotFocus handler, which selects the whole value.
            BatterymAHrTextBox.Focus()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'WizardPage2_AfterPageDisplayed': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub BatterymAHrTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatterymAHrTextBox.Click
        Try
            ' A click with no selection selects from the caret to the end: with the caret at 2 in
            ' 1,000.00, it selects the 6 characters 000.00.
            If BatterymAHrTextBox.SelectionLength = 0 Then
                BatterymAHrTextBox.Select(BatterymAHrTextBox.SelectionStart, BatterymAHrTextBox.TextLength - BatterymAHrTextBox.SelectionStart)
            End If
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterymAHrTextBox_Click': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub


    Private Sub BatterymAHrTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatterymAHrTextBox.GotFocus
        Try
            BatterymAHrTextBox.SelectAll()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterymAHrTextBox_GotFocus': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys step by 1000 mAh and page keys by 10000; End jumps to 15000000 and Home to 0, the
    ''' same limits Update_BatterymAHrTextBox clamps to, and Enter commits. Stepped text stays
    ''' unformatted until Enter or Leave.
    ''' </summary>
    Private Sub BatterymAHrTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BatterymAHrTextBox.KeyDown
        Try
            Dim Change As Integer = 0
            Dim entertext As Boolean = False
            Dim temp As Integer = 0

            Select Case e.KeyCode
                Case Keys.Up
                    Change = 1000
                    e.Handled = True
                Case Keys.Down
                    Change = -1000
                    e.Handled = True
                Case Keys.PageUp
                    Change = 10000
                    e.Handled = True
                Case Keys.PageDown
                    Change = -10000
                    e.Handled = True
                Case Keys.End
                    ' End and Home parse with the default integer style, so committed text such as
                    ' 2,000.00 fails here; the box is then set straight to the limit, and the zero
                    ' change below leaves it there.
                    If (Integer.TryParse(BatterymAHrTextBox.Text, temp) = True) Then
                        Change = (15000000 - temp)
                    Else
                        Change = 0
                        BatterymAHrTextBox.Text = "15000000"
                    End If
                    e.Handled = True
                Case Keys.Home
                    If (Integer.TryParse(BatterymAHrTextBox.Text, temp) = True) Then
                        Change = (0 - temp)
                    Else
                        Change = 0
                        BatterymAHrTextBox.Text = "0"
                    End If
                    e.Handled = True
                ' Ctrl+V replaces the whole text with the clipboard; e.Handled stays False, so the
                ' step logic below is skipped.
                Case Keys.V
                    If (e.Control = True) Then
                        BatterymAHrTextBox.SelectAll()
                        BatterymAHrTextBox.Paste()
                    End If

                Case Keys.Enter
                    Change = 0
                    e.Handled = True
                    entertext = True
            End Select

            If e.Handled Then
                ' Unparsable text reverts to the last committed value; committed text such as
                ' "2,000.00" parses as 2000.
                If (Integer.TryParse(BatterymAHrTextBox.Text, Globalization.NumberStyles.Number, Nothing, temp) <> True) Then
                    BatterymAHrTextBox.Text = Bossform.OldBatterymAHrtextbox
                Else
                    ' A step that would go negative is dropped and the text stays as it was: 500
                    ' with Down gives -500, so 500 remains. There is no upper check here; values
                    ' over the maximum are clamped on commit.
                    If ((Change + temp) >= 0) Then
                        Change += temp
                        BatterymAHrTextBox.Text = Change.ToString()
                    End If
                End If
            End If

            ' Enter commits through the same routine that Leave uses.
            If (entertext = True) Then
                Update_BatterymAHrTextBox()
                entertext = False
            End If

        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterymAHrTextBox_KeyDown': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub BatterymAHrTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BatterymAHrTextBox.KeyPress
        Try
            Dim allowed As String = ChrW(Keys.Back) & "0123456789"
            ' Only Backspace and digits get through, so no sign, separator or decimal point can
            ' be typed.
            If (allowed.IndexOf(e.KeyChar) = -1) Then
                e.Handled = True
            End If
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterymAHrTextBox_KeyPress': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub BatterymAHrTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatterymAHrTextBox.Leave
        Try
            Dim result As Integer = 0
            ' Leave parses with the default integer style, so formatted text such as 2,000.00
            ' fails and is replaced by the sibling's stored copy of the last commit before
            ' reformatting.
            If (Integer.TryParse(BatterymAHrTextBox.Text, result) <> True) Then
                BatterymAHrTextBox.Text = Bossform.OldBatterymAHrtextbox
            End If
            Update_BatterymAHrTextBox()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterymAHrTextBox_Leave': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_BatterymAHrTextBox()
        Try
            ' Clamps to 0..15000000 and formats with the current culture's N pattern (group
            ' separators, two decimals): 20000000 becomes 15,000,000.00 in an English culture. If
            ' CInt cannot convert the text, the catch runs before anything is saved.
            BatterymAHrTextBox.Text = Math.Max((Math.Min(CInt(BatterymAHrTextBox.Text), 15000000)), 0).ToString("N")
            ' The saved copy is what later bad input reverts to and what the next Load restores.
            Bossform.OldBatterymAHrtextbox = BatterymAHrTextBox.Text
            BatterymAHrTextBox.SelectionLength = 0
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'Update_BatterymAHrTextBox': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ' ********************* SoC Text BOX

#Region "SoC Text BOX"

    Private Sub BatterySoCTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatterySoCTextBox.Click
        Try
            ' Same caret-to-end selection as the mAh box.
            If BatterySoCTextBox.SelectionLength = 0 Then
                BatterySoCTextBox.Select(BatterySoCTextBox.SelectionStart, BatterySoCTextBox.TextLength - BatterySoCTextBox.SelectionStart)
            End If
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterySoCTextBox_Click': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub


    Private Sub BatterySoCTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatterySoCTextBox.GotFocus
        Try
            BatterySoCTextBox.SelectAll()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterySoCTextBox_GotFocus': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the mAh handler in percent: arrow keys step by 1 and page keys by 10, End goes to
    ''' 100 and Home to 0, and results show one decimal.
    ''' </summary>
    Private Sub BatterySoCTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BatterySoCTextBox.KeyDown
        Try
            Dim Change As Decimal = 0
            Dim entertext As Boolean = False
            Dim temp As Decimal = 0

            Select Case e.KeyCode
                Case Keys.Up
                    Change = 1
                    e.Handled = True
                Case Keys.Down
                    Change = -1
                    e.Handled = True
                Case Keys.PageUp
                    Change = 10
                    e.Handled = True
                Case Keys.PageDown
                    Change = -10
                    e.Handled = True
                Case Keys.End
                    ' Decimal.TryParse accepts the committed one-decimal text, so End from 40.0
                    ' gives a change of 60.0 and a result of 100.0.
                    If (Decimal.TryParse(BatterySoCTextBox.Text, temp) = True) Then
                        Change = 100 - temp
                    Else
                        Change = 0
                        BatterySoCTextBox.Text = "100.0"
                    End If
                    e.Handled = True
                Case Keys.Home
                    If (Decimal.TryParse(BatterySoCTextBox.Text, temp)) Then
                        Change = -temp
                    Else
                        Change = 0
                        BatterySoCTextBox.Text = "0.0"
                    End If
                    e.Handled = True
                Case Keys.V
                    If (e.Control = True) Then
                        BatterySoCTextBox.SelectAll()
                        BatterySoCTextBox.Paste()
                    End If

                Case Keys.Enter
                    Change = 0
                    e.Handled = True
                    entertext = True
            End Select

            If e.Handled Then
                If (Decimal.TryParse(BatterySoCTextBox.Text, temp) <> True) Then
                    BatterySoCTextBox.Text = Bossform.OldEstimatedSoCtextbox
                Else
                    ' Only the lower bound is checked here: 95.0 with PageUp shows 105.0 until
                    ' Enter or Leave clamps it to 100.0.
                    If ((Change + temp) >= 0) Then
                        Change += temp
                        BatterySoCTextBox.Text = Math.Round(Change, 1).ToString("F1")
                    End If
                End If
            End If

            If (entertext = True) Then
                Update_BatterySoCTextBox()
                entertext = False
            End If

        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterySoCTextBox_KeyDown': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub BatterySoCTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BatterySoCTextBox.KeyPress
        Try

            Dim allowed As String = ChrW(Keys.Back) & "0123456789."
            ' after a decimal don't allow another decimal
            If (BatterySoCTextBox.Text.IndexOf(".") <> -1) Then
                allowed = ChrW(Keys.Back) & "0123456789"
            End If

            If (allowed.IndexOf(e.KeyChar) = -1) Then
                e.Handled = True
            End If
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterySoCTextBox_KeyPress': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub BatterySoCTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatterySoCTextBox.Leave
        Try

            Dim result As Decimal = 0
            ' Unparsable text falls back to the sibling's last committed SoC before clamping.
            If (Decimal.TryParse(BatterySoCTextBox.Text, result) <> True) Then
                BatterySoCTextBox.Text = Bossform.OldEstimatedSoCtextbox
            End If
            Update_BatterySoCTextBox()
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'BatterySoCTextBox_Leave': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub

    Private Sub Update_BatterySoCTextBox()
        Try
            ' Clamps to 0..100 and rounds to one decimal: 45.67 becomes 45.7, and 120 becomes
            ' 100.0.
            BatterySoCTextBox.Text = Math.Round(Math.Max((Math.Min(CDec(BatterySoCTextBox.Text), 100.0)), 0.0), 1).ToString("F1")
            ' The saved copy is what later bad input reverts to and what the next Load restores.
            Bossform.OldEstimatedSoCtextbox = BatterySoCTextBox.Text
            BatterySoCTextBox.SelectionLength = 0
        Catch ex As Exception
            If Bossform.logging Then
                Dim Msg As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                Bossform.MyLog.WriteLog("From 'Update_BatterySoCTextBox': " & Msg, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
#End Region

End Class
