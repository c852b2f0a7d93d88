Imports TalneDex.TalneDex
Imports TalneDex.TalneDex.Secutiry
Imports TalneDex.TalneDexNet2Service
Imports System.Threading
Public Class ConfigForm
    ''' <summary>
    ''' Set only by LinkLabel1_LinkClicked and reset on each load. When True, btnOk_Click pushes the
    ''' preferences to the server even for a user who already exists.
    ''' </summary>
    Dim ExtendedSettingsClicked As Boolean
    Private Function ValidateEmail() As Boolean
        If Me.txtEmail.Text.Trim.Length < 4 Then Return False
        If Not Me.txtEmail.Text.Contains("@") Then Return False
        If Not Me.txtEmail.Text.Contains(".") Then Return False
        Try
            ' Split on "." uses the first dot anywhere in the text, so "a@b." fails here because
            ' nothing follows that dot.
            If Me.txtEmail.Text.Split("."c)(1).Trim = "" Or _
               Me.txtEmail.Text.Split("@"c)(1).Trim = "" Then Return False

            Dim StrFirstPart() As String = Me.txtEmail.Text.Split("@"c)
            If StrFirstPart(0).Trim = "" OrElse StrFirstPart(1).Trim = "" Then Return False

            Dim StrSecondPart() As String = Me.txtEmail.Text.Split("@"c)(1).Split("."c)
            If StrSecondPart(0).Trim = "" OrElse StrSecondPart(1).Trim = "" Then Return False
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure: email, then password length 6 to
    ''' 10, then hour range. The failure's message goes to lblError and the dialog stays open. Only
    ''' when all checks pass does the handler contact the server, save settings and possibly push
    ''' preferences.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim ItsOk As Boolean = True
        Dim Msg As String = "Invalid email address"
        If Me.txtEmail.Text.Trim = "" Then
            Msg = "Please provide your email address"
            ItsOk = False
        Else
            ItsOk = ValidateEmail()
        End If
        If Not ItsOk Then
            Me.lblError.Text = Msg
            Exit Sub
        End If
        If Me.txtPW.Text.Length < 6 Then
            Me.lblError.Text = "Password must be contain at least 6 charcters"
            Exit Sub
        End If
        If Me.txtPW.Text.Length > 10 Then
            Me.lblError.Text = "Password must not exceed 10 charcters"
            Exit Sub
        End If
        ' Compares list positions rather than the hour text, so both combos must list hours in the
        ' same ascending order. Equal positions are rejected too.
        If Me.cmbStart.SelectedIndex >= Me.cmbEnd.SelectedIndex Then
            Me.lblError.Text = "End hour must be later then the starting hour"
            Exit Sub
        End If
        Dim Culture As String = ""
        ' The culture name is sent to the server. Two lookups are tried in turn, and "Unknown" is
        ' sent if both throw.
        Try
            Culture = Threading.Thread.CurrentThread.CurrentCulture.ToString
        Catch ex As Exception
            Try
                Culture = Globalization.CultureInfo.CurrentCulture.Name
            Catch ex2 As Exception
                Culture = "Unknown"
            End Try
        End Try
        Dim net As New TalneDexNet2Service.TalneDexNet2ServiceSoapClient
        Dim Scrambled As String = SecurityMethods.Encrypt(Me.txtPW.Text, "YOUR_ENCRYPTION_KEY")
        Dim state As CreationState
        Try
            Dim Result As String = ""
            ' The password and email go through SecurityMethods.Encrypt before sending. The same
            ' scrambled password is reused later for SetPreferences102 and to build the stored
            ' setting.
            state = net.AuthenticateUser(Me.txtEmail.Text, Scrambled, Culture, SecurityMethods.Encrypt(Me.txtEmail.Text, "YOUR_ENCRYPTION_KEY"), Result)
            ' OperationFailed and PasswordIncorrect leave without saving anything. A created or
            ' authenticated user falls through to the save step, as does any other state value.
            Select Case state
                Case CreationState.OperationFailed
                    MsgBox("Unable to register the provided email", MsgBoxStyle.Exclamation)
                    LogEvent("Unable to register with email " & txtEmail.Text, 6, EventLogEntryType.Error)
                    net.Abort()
                    Exit Sub
                Case CreationState.PasswordIncorrect
                    MsgBox("Incorrect password", MsgBoxStyle.Exclamation)
                    net.Abort()
                    Exit Sub
                Case CreationState.UserCreatedSuccesfully
                    LogEvent("User " & txtEmail.Text & " created successfully", 17, EventLogEntryType.Information)
                    MsgBox("A confirmation email has been sent to " & txtEmail.Text & vbNewLine & vbNewLine & "The registration process will complete after your approval", MsgBoxStyle.Information)
                Case CreationState.UserAuthenticated
                    LogEvent("User " & txtEmail.Text & " authenticated", 19, EventLogEntryType.Information)
            End Select
        Catch ex As Exception
            ' If the call throws, the handler aborts the client and exits before any setting is
            ' written, so state has been assigned whenever the code below reads it.
            MsgBox("Unable to connect to server", MsgBoxStyle.Exclamation)
            LogEvent("Unable to store preferences: " & ex.Message, 20, EventLogEntryType.Error)
            net.Abort()
            Exit Sub
        End Try
        Try
            My.Settings.email = Me.txtEmail.Text
            My.Settings.startTime = Me.cmbStart.Text
            My.Settings.endTime = Me.cmbEnd.Text
            My.Settings.OnSunday = Me.chkSunday.Checked
            My.Settings.OnMonday = Me.chkMonday.Checked
            My.Settings.OnTuesday = Me.chkTuesday.Checked
            My.Settings.OnWednsday = Me.chkWednsday.Checked
            My.Settings.OnThursday = Me.chkThursday.Checked
            My.Settings.OnFriday = Me.chkFriday.Checked
            My.Settings.OnSaturday = Me.chkSaturday.Checked
            My.Settings.AnalizeProcesses = Me.chkProcesses.Checked
            ' Reset on every save, whatever the server answered.
            My.Settings.EmailAuthenticated = False
            ' Maps combo positions 0 to 3 to intervals 1 to 4. With nothing selected (-1), the
            ' previous SendInterval stays. ConfigForm_Load applies the reverse mapping.
            Select Case cmbReportInterval.SelectedIndex
                Case 0
                    My.Settings.SendInterval = 1
                Case 1
                    My.Settings.SendInterval = 2
                Case 2
                    My.Settings.SendInterval = 3
                Case 3
                    My.Settings.SendInterval = 4
            End Select
            ' The stored value is the scrambled password minus its first four characters. If it
            ' were shorter than four, Remove throws and the Catch below reports a save failure.
            My.Settings.sz = Scrambled.Remove(0, 4)
            My.Settings.Save()
            ' Marks the preferences as pending for the server push below. If saving throws first,
            ' this flag keeps its earlier value.
            UserChangedPreferences = True
            LogEvent("Config file created with values: " & vbNewLine & _
                    "Email = " & My.Settings.email & _
                    "StartTime = " & My.Settings.startTime & _
                    "EndTime = " & My.Settings.endTime & _
                    "AutoStartWithWindows = " & My.Settings.AutoStartWithWindows, 2, EventLogEntryType.Information)
        Catch ex As Exception
            LogEvent("Unable to save config file: " & ex.Message & vbNewLine & _
                     "Email = " & txtEmail.Text & _
                     "StartTime = " & cmbStart.Text & _
                     "EndTime = " & cmbEnd.Text, 6, EventLogEntryType.Error)
            MsgBox("Unable to save configuration: " & ex.Message & vbNewLine, MsgBoxStyle.Exclamation)
        End Try

        ' Preferences go to the server only when the extended panel was opened or the account was
        ' just created, and only if a pending change is flagged. The flag is cleared and the time
        ' recorded only after a successful call. A failure is only logged, and the dialog still
        ' closes with OK.
        If ExtendedSettingsClicked Or (state = CreationState.UserCreatedSuccesfully) Then
            Try
                If UserChangedPreferences Then
                    net.SetPreferences102(My.Settings.email, Scrambled, 1, My.Settings.startTime, My.Settings.endTime, My.Settings.AnalizeProcesses, True, My.Settings.OnSunday, My.Settings.OnMonday, My.Settings.OnTuesday, My.Settings.OnWednsday, My.Settings.OnThursday, My.Settings.OnFriday, My.Settings.OnSaturday, My.Settings.SendInterval)
                    UserChangedPreferences = False
                    PreferencesUpdatedTime = Now
                End If

            Catch ex As Exception
                LogEvent("Unable to update server config: " & ex.Message, 20, EventLogEntryType.Error)
            End Try
        End If
        ' Each early exit above also aborts the client before leaving.
        net.Abort()
        ' Setting DialogResult on a modal form closes it and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the saved values into the controls and picks the layout. A blank email means
    ''' first-time setup, so the password box, required markers and existing-user box are shown. A
    ''' stored email is locked and the password controls are hidden.
    ''' </summary>
    Private Sub ConfigForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New System.Drawing.Size(763, 250)
        ' Default interval position 1 (SendInterval 2), overridden below when the saved interval
        ' is within 1 to 4.
        Me.cmbReportInterval.SelectedIndex = 1
        Me.txtEmail.Text = My.Settings.email
        Me.cmbStart.Text = My.Settings.startTime
        Me.cmbEnd.Text = My.Settings.endTime
        ' With no saved hours, the range defaults to indexes 0 and 23, which passes the
        ' start-before-end check in btnOk_Click.
        If Me.cmbStart.Text = "" Then Me.cmbStart.SelectedIndex = 0
        If Me.cmbEnd.Text = "" Then Me.cmbEnd.SelectedIndex = 23
        ExtendedSettingsClicked = False
        If Me.txtEmail.Text.Trim = "" Then
            Me.txtEmail.Text = ""
            Me.txtEmail.Enabled = True
            Me.txtPW.Visible = True
            Me.lblReq1.Visible = True
            Me.lblReq2.Visible = True
            Me.lblPW.Visible = True
            Me.chkExistingUser.Visible = True
        Else
            Me.txtEmail.Enabled = False
            Me.txtPW.Visible = False
            Me.lblReq1.Visible = False
            Me.lblReq2.Visible = False
            Me.lblPW.Visible = False
            Me.chkExistingUser.Visible = False
            Me.lnkForgotPW.Visible = False
        End If
        If My.Settings.SendInterval >= 1 And My.Settings.SendInterval <= 4 Then
            Me.cmbReportInterval.SelectedIndex = My.Settings.SendInterval - 1
        End If
        Me.txtEmail.Focus()
    End Sub

    ''' <summary>
    ''' Grows the form to show Panel1 with the schedule and report options, and makes those controls
    ''' reachable with Tab. Setting the flag makes OK send the preferences to the server.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Size = New System.Drawing.Size(763, 511)
        Me.Panel1.Location = New System.Drawing.Point(192, 134)
        Me.Panel1.Visible = True
        Me.LinkLabel1.Visible = False
        Me.LinkLabel1.TabStop = False
        Me.cmbStart.TabStop = True
        Me.cmbEnd.TabStop = True
        Me.chkProcesses.TabStop = True
        Me.cmbReportInterval.TabStop = True
        Me.chkSunday.TabStop = True
        Me.chkMonday.TabStop = True
        Me.chkTuesday.TabStop = True
        Me.chkWednsday.TabStop = True
        Me.chkThursday.TabStop = True
        Me.chkFriday.TabStop = True
        Me.chkSaturday.TabStop = True
        ExtendedSettingsClicked = True
        Me.txtEmail.Focus()
    End Sub

    Private Sub chkExistingUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExistingUser.CheckedChanged
        ' lnkForgotPW is shown only while the existing-user box is checked. Load also hides it
        ' when an email is stored.
        Me.lnkForgotPW.Visible = Me.chkExistingUser.Checked
    End Sub

    Private Sub lnkForgotPW_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkForgotPW.LinkClicked
        ' The address is checked locally first, so no client is created for a malformed email.
        ' Finally aborts the client whether the reminder call returns or throws.
        If ValidateEmail() Then
            Dim net As New TalneDexNet2Service.TalneDexNet2ServiceSoapClient
            Try
                Dim ItsOk As Boolean = net.PWReminder(Me.txtEmail.Text, SecurityMethods.Encrypt(Me.txtEmail.Text, "YOUR_ENCRYPTION_KEY"))
                If ItsOk Then
                    MsgBox("Password sent to your mail successfully", MsgBoxStyle.Information, "Password reminder")
                Else
                    MsgBox("This emaill address is not registered in the system", MsgBoxStyle.Information, "Password reminder")
                End If
            Catch ex As Exception
                MsgBox("Unable to send a password reminder due to a network problem" & vbNewLine & "Try again later", MsgBoxStyle.Critical, "Password reminder")
            Finally
                net.Abort()
            End Try
        Else
            Me.lblError.Text = "Email address is invalid"
        End If

    End Sub

    Private Sub txtPW_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPW.KeyPress
        ' Marking the key as handled stops a typed semicolon from reaching the password box.
        If e.KeyChar.ToString = ";" Then e.Handled = True
    End Sub

End Class
