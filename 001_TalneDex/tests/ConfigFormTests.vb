Imports System.Reflection

''' <summary>
''' xUnit builds one Service for the whole class and a new ConfigFormTests for each test, so all
''' tests share one running service and its printed lines but each starts from reset settings; the
''' mails from NewMail keep each test's lines apart.
''' </summary>
Public Class ConfigFormTests
    Implements IClassFixture(Of ConfigFormTests.Service), IDisposable

    Public Class Service
        Inherits StubService
        Public Sub New()
            ' The tests rely on ConfigForm's calls reaching this port, as the service lines they
            ' wait for show; Start returns only once the service is listening.
            Start("8732")
        End Sub
    End Class

    Private ReadOnly Stub As Service
    ''' <summary>
    ''' Holds every window that Open showed, so that Dispose can release it; Show leaves a window
    ''' open after the test ends.
    ''' </summary>
    Private ReadOnly Opened As New List(Of Form)

    Public Sub New(ByVal Stub As Service)
        Me.Stub = Stub
        ' This runs before the test creates its first ConfigForm.
        WindowsFormsSynchronizationContext.AutoInstall = False 'as the program's start does
        ' My.Settings.Default is one shared object, so each test starts from default values and
        ' leaves nothing behind for the next test.
        Saved.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Opened.ForEach(Sub(f) f.Dispose())
        Saved.Reset()
    End Sub

    Private Shared ReadOnly Property Saved As Global.TalneDex.My.MySettings
        Get
            Return Global.TalneDex.My.MySettings.Default
        End Get
    End Property

    Private Function Open() As Global.TalneDex.ConfigForm
        Dim Config As New Global.TalneDex.ConfigForm
        Opened.Add(Config)
        ' Show is used rather than ShowDialog, so the test keeps control and drives the window's
        ' controls directly.
        Config.Show()
        Return Config
    End Function

    ' Runs what the user does and closes each message box that it opens; returns their texts.
    Private Shared Function Boxes(ByVal Act As Action) As String()
        Dim Shown As New List(Of String)
        ' A forms timer ticks on the UI thread, even inside the modal loop of a message box, so it
        ' can close a box while PerformClick is still waiting on it.
        Dim Closer As New Timer With {.Interval = 100}
        AddHandler Closer.Tick, Sub()
                                    ' ToList copies OpenForms first, because closing a box removes
                                    ' it from that collection during the loop.
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        ' Only forms with a non-public msgbox_text field count as
                                        ' boxes; the ConfigForm windows have no such field and
                                        ' stay open.
                                        Dim Text As FieldInfo = Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        If Text IsNot Nothing Then Shown.Add(CStr(Text.GetValue(Box))) : Box.Close()
                                    Next
                                End Sub
        Closer.Start()
        Act()
        ' The timer is disposed as soon as Act returns, so a box opened after that is neither
        ' closed nor counted.
        Closer.Dispose()
        Return Shown.ToArray()
    End Function

    Private Shared Function ClickOk(ByVal Config As Global.TalneDex.ConfigForm, ByVal Mail As String, ByVal PW As String) As String()
        Config.txtEmail.Text = Mail
        Config.txtPW.Text = PW
        ' Returns the texts of the boxes the click showed; an empty array means that no box
        ' appeared, for example when input is refused with only lblError set.
        Return Boxes(AddressOf Config.btnOk.PerformClick)
    End Function

    Private Shared Sub ClickLink(ByVal Link As LinkLabel)
        ' Calls the protected OnLinkClicked with the label's first link, which raises LinkClicked
        ' as a real click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    Private Shared Function NewMail() As String
        ' Ten hex digits of a new GUID give a fresh address on each call, so the service creates a
        ' new user and the lines it prints for this test are unique.
        Return "u" & Guid.NewGuid().ToString("N").Substring(0, 10) & "@test.com"
    End Function

    ' Registers a new user through the window, then forgets what it saved.
    Private Function Register() As String
        Dim Mail As String = NewMail()
        ClickOk(Open(), Mail, "secret1")
        ' Waiting for the creation line before Reset makes sure the service holds the user before
        ' the settings that the window saved are dropped.
        Stub.WaitFor("AuthenticateUser " & Mail & ": UserCreatedSuccesfully")
        Saved.Reset()
        Return Mail
    End Function

    <Fact>
    Public Sub OkRefusesBadInputBeforeTheServiceIsCalled()
        Dim Config = Open()
        For Each Entry As String() In {
            New String() {"", "secret1", "Please provide your email address"},
            New String() {"me@test", "secret1", "Invalid email address"},
            New String() {"me@test.com", "12345", "Password must be contain at least 6 charcters"},
            New String() {"me@test.com", "12345678901", "Password must not exceed 10 charcters"}}
            ' Each entry holds an email, a password and the error expected in lblError; the empty
            ' result shows that no box was shown for that input.
            Assert.Empty(ClickOk(Config, Entry(0), Entry(1)))
            Assert.Equal(Entry(2), Config.lblError.Text)
        Next
        ' With both hour lists at index 5, the start and end hours are equal, so the click must be
        ' refused even though the credentials are valid.
        Config.cmbStart.SelectedIndex = 5
        Config.cmbEnd.SelectedIndex = 5
        Assert.Empty(ClickOk(Config, "me@test.com", "secret1"))
        Assert.Equal("End hour must be later then the starting hour", Config.lblError.Text)
        Assert.Equal("", Saved.email)
    End Sub

    <Fact>
    Public Sub RegisterConfirmsSavesAndSendsThePreferences()
        Dim Mail As String = NewMail()
        Dim Config = Open()
        Assert.Equal({"A confirmation email has been sent to " & Mail & vbNewLine & vbNewLine & "The registration process will complete after your approval"}, ClickOk(Config, Mail, "secret1"))
        Assert.Equal(DialogResult.OK, Config.DialogResult)
        ' This is the line sent when the preference lists were left untouched.
        Stub.WaitFor("preferences kept: mail=" & Mail & " interval=1 StartTime=00:00 EndTime=23:00 analizeProcesses=false")
        Saved.Reload()
        ' sz holds the password as SecurityMethods.Encrypt returns it, minus its first four
        ' characters; the same call made here gives the same string, so the two can be compared.
        Assert.Equal({Mail, "00:00", "23:00", Global.TalneDex.TalneDex.Secutiry.SecurityMethods.Encrypt("secret1", "YOUR_ENCRYPTION_KEY").Remove(0, 4)}, {Saved.email, Saved.startTime, Saved.endTime, Saved.sz})
        ' SendInterval is saved as 2, while the service was sent interval=1.
        Assert.Equal(2, Saved.SendInterval)
    End Sub

    <Fact>
    Public Sub SignInWithTheRightPasswordSavesWithoutABox()
        Dim Mail As String = Register()
        Assert.Empty(ClickOk(Open(), Mail, "secret1"))
        Stub.WaitFor("AuthenticateUser " & Mail & ": UserAuthenticated")
        Saved.Reload()
        Assert.Equal(Mail, Saved.email)
    End Sub

    <Fact>
    Public Sub SignInRefusedOrUnreachableSavesNothing()
        Dim Mail As String = Register()
        Assert.Equal({"Incorrect password"}, ClickOk(Open(), Mail, "wrong12"))
        Stub.WaitFor("AuthenticateUser " & Mail & ": PasswordIncorrect")
        ' With the service stopped, the next sign-in must report that the server is unreachable.
        Stub.Stop()
        Try
            Assert.Equal({"Unable to connect to server"}, ClickOk(Open(), NewMail(), "secret1"))
        Finally
            ' Finally restarts the service even if the assertion fails, because later tests share
            ' it; Start also clears the printed lines, and the new process begins with no users.
            Stub.Start("8732")
        End Try
        Saved.Reload()
        Assert.Equal("", Saved.email)
    End Sub

    <Fact>
    Public Sub PreferencesChosenInThePanelAreSavedAndSent()
        Dim Mail As String = Register()
        Dim Config = Open()
        ' Opening the panel through its link makes the preference controls that follow available.
        ClickLink(Config.LinkLabel1)
        Assert.True(Config.Panel1.Visible)
        Config.cmbStart.SelectedIndex = 8
        Config.cmbEnd.SelectedIndex = 18
        Config.chkSunday.Checked = False
        Config.chkSaturday.Checked = False
        Config.chkProcesses.Checked = True
        ' Index 3 of cmbReportInterval arrives as SendInterval=4, both in the service line and in
        ' the saved settings.
        Config.cmbReportInterval.SelectedIndex = 3
        Assert.Empty(ClickOk(Config, Mail, "secret1"))
        Stub.WaitFor("preferences kept: mail=" & Mail & " interval=1 StartTime=08:00 EndTime=18:00 analizeProcesses=true CheckEnabled=true OnSunday=false OnMonday=true OnTuesday=true OnWednsday=true OnThursday=true OnFriday=true OnSaturday=false SendInterval=4")
        Saved.Reload()
        Assert.Equal({"08:00", "18:00"}, {Saved.startTime, Saved.endTime})
        Assert.Equal({False, True, False, True}, {Saved.OnSunday, Saved.OnMonday, Saved.OnSaturday, Saved.AnalizeProcesses})
        Assert.Equal(4, Saved.SendInterval)
    End Sub

    <Fact>
    Public Sub ReopenedWindowShowsTheSavedEmailAndInterval()
        ' The settings are saved before Open, so the new window loads them as it would for a
        ' returning user.
        Saved.email = "me@test.com"
        Saved.SendInterval = 4
        Saved.Save()
        Dim Config = Open()
        Assert.Equal("me@test.com", Config.txtEmail.Text)
        Assert.False(Config.txtEmail.Enabled)
        Assert.False(Config.txtPW.Visible)
        Assert.False(Config.chkExistingUser.Visible)
        ' A saved SendInterval of 4 maps back to index 3, the reverse of the mapping in
        ' PreferencesChosenInThePanelAreSavedAndSent.
        Assert.Equal(3, Config.cmbReportInterval.SelectedIndex)
    End Sub

    <Fact>
    Public Sub PasswordReminderAnswersForKnownUnknownAndInvalidEmails()
        Dim Mail As String = Register()
        Dim Config = Open()
        ' Checking chkExistingUser is what makes the reminder link visible.
        Config.chkExistingUser.Checked = True
        Assert.True(Config.lnkForgotPW.Visible)
        Config.txtEmail.Text = Mail
        Assert.Equal({"Password sent to your mail successfully"}, Boxes(Sub() ClickLink(Config.lnkForgotPW)))
        Config.txtEmail.Text = NewMail()
        Assert.Equal({"This emaill address is not registered in the system"}, Boxes(Sub() ClickLink(Config.lnkForgotPW)))
        ' A malformed address is refused by the window itself, with no box shown and only lblError
        ' set.
        Config.txtEmail.Text = "me@test"
        Assert.Empty(Boxes(Sub() ClickLink(Config.lnkForgotPW)))
        Assert.Equal("Email address is invalid", Config.lblError.Text)
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindowAndSavesNothing()
        Dim Config = Open()
        Config.txtEmail.Text = NewMail()
        Config.txtPW.Text = "secret1"
        ' Even with a mail and a password filled in, Cancel must hide the window with
        ' DialogResult.Cancel and save nothing.
        Config.btnCancel.PerformClick()
        Assert.Equal(DialogResult.Cancel, Config.DialogResult)
        Assert.False(Config.Visible)
        Saved.Reload()
        Assert.Equal("", Saved.email)
    End Sub
End Class
