Imports System.Net
Imports netDumbster.smtp

''' <summary>One test a job, through the program's own windows, then the rules the send rests on.</summary>
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every window is
    ''' closed between tests. CloseAll answers No to the main window's save question, so no test's
    ''' fields get saved.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' The server listens on loopback at a random free port. Each test passes that port into
    ''' OpenFilled, so tests that run one after another never share a fixed port.
    ''' </summary>
    Private Shared Function StartServer() As SimpleSmtpServer
        Return Configuration.Configure().WithAddress(IPAddress.Loopback).WithRandomPort().Build()
    End Function

    ''' <summary>Opens the main window as the program does and fills it as its labels ask.</summary>
    Private Shared Function OpenFilled(ByVal port As Integer) As MailSettingsForm
        ' My.Forms gives the program's default instance, and after it is disposed the next access
        ' builds a fresh one. The prompts in the Theory below show that TextBox3 holds the port,
        ' TextBox2 the user name and TextBox4 the password.
        Dim form = My.Forms.MailSettingsForm
        form.Show()
        form.TextBox1.Text = "to@example.test"
        form.AccountEmailTextBox.Text = "me@example.test"
        form.DisplayNameTextBox.Text = "Me"
        form.ServerTextBox.Text = "127.0.0.1"
        form.TextBox3.Text = port.ToString()
        form.TextBox2.Text = "user"
        form.TextBox4.Text = "secret"
        form.ComboBox1.Text = "Auto Detect"
        Return form
    End Function

    ''' <summary>
    ''' The order matches the form fields in OpenFilled, so arrays compare position by position.
    ''' FromName holds the account address and FromAddress the display name, as
    ''' LoadFillsFieldsFromEncryptedSettings shows.
    ''' </summary>
    Private Shared Function SavedSettings() As String()
        Dim s = My.Settings
        Return {s.ToName, s.FromName, s.FromAddress, s.ServerAddress, s.Port, s.Username, s.Password, s.ConnecitonType}
    End Function

    <Fact>
    Public Sub StartShowsSplashThenMainWindow()
        ' SplashForm2 closes itself, and then Single requires exactly one main window to be open.
        Dim splash = My.Forms.SplashForm2
        splash.Show()
        Assert.Equal("Ver. 1.0", splash.VersionLabel.Text)
        PumpUntil(Function() splash.IsDisposed)
        Assert.True(Application.OpenForms.OfType(Of MailSettingsForm)().Single().Visible)
    End Sub

    <Fact>
    Public Sub OlderSplashStaysUpUntilItsTimerThenOpensSplashForm2()
        ' The older splash must still be visible right after Show, before its timer runs. Once it
        ' disposes itself, exactly one SplashForm2 must be open.
        Dim splash = My.Forms.SplashForm
        splash.Show()
        Assert.True(splash.Visible)
        PumpUntil(Function() splash.IsDisposed)
        Assert.True(Application.OpenForms.OfType(Of SplashForm2)().Single().Visible)
    End Sub

    <Fact>
    Public Sub LoadFillsFieldsFromEncryptedSettings()
        Dim s = My.Settings
        s.ToName = Encrypt("to@example.test")
        s.FromName = Encrypt("me@example.test")
        s.FromAddress = Encrypt("Me")
        s.ServerAddress = Encrypt("smtp.example.test")
        s.Port = Encrypt("587")
        s.Username = Encrypt("user")
        s.Password = Encrypt("secret")
        ' The connection type is stored as a list index, so "2" shows as "TLS" in ComboBox1.
        s.ConnecitonType = Encrypt("2")
        Dim form = My.Forms.MailSettingsForm
        form.Show()
        Assert.Equal({"to@example.test", "me@example.test", "Me", "smtp.example.test", "587", "user", "secret", "TLS"},
                     {form.TextBox1.Text, form.AccountEmailTextBox.Text, form.DisplayNameTextBox.Text, form.ServerTextBox.Text, form.TextBox3.Text, form.TextBox2.Text, form.TextBox4.Text, form.ComboBox1.Text})
    End Sub

    <Fact>
    Public Sub SaveAccountSettingAnsweredYesStoresEveryFieldEncrypted()
        Dim form = OpenFilled(2525)
        ' Setting SelectedIndex to 1 replaces the "Auto Detect" text, so the saved ConnecitonType
        ' must decrypt to "1", the index and not the text.
        form.ComboBox1.SelectedIndex = 1
        ' Answer must come before Press, because the message box is modal and Press does not
        ' return until the Ui timer clicks the box's button.
        Answer("Yes")
        Press(form, "Save Account Setting")
        PumpUntil(Function() form.IsDisposed)
        Assert.Equal({"Do you want save setting account ? ? ?"}, Messages)
        Dim saved = SavedSettings()
        ' Each of the eight values must carry the marker that EncryptString puts first, and must
        ' decrypt back to the text entered in OpenFilled.
        Assert.All(saved, Sub(value) Assert.StartsWith("0xAA", value))
        Assert.Equal({"to@example.test", "me@example.test", "Me", "127.0.0.1", "2525", "user", "secret", "1"}, saved.Select(AddressOf Decrypt))
    End Sub

    <Fact>
    Public Sub SaveAccountSettingAnsweredNoLeavesSettingsUnchanged()
        ' A stored non-default value makes "before" worth comparing, and answering No must leave
        ' all eight settings as they were.
        My.Settings.ToName = Encrypt("old@example.test")
        Dim before = SavedSettings()
        Dim form = OpenFilled(2525)
        Answer("No")
        Press(form, "Save Account Setting")
        PumpUntil(Function() form.IsDisposed)
        Assert.Equal(before, SavedSettings())
    End Sub

    <Fact>
    Public Sub SendTestEmailDeliversOneMail()
        Using server = StartServer()
            Dim form = OpenFilled(server.Configuration.Port)
            Answer("OK")
            Press(form, "Send Test Email")
            ' The box is answered from inside the modal loop, so by the time Press returns, the
            ' server has already received the mail.
            Assert.Equal({"Success ! Please Check You Mail Client "}, Messages)
            Dim mail = server.ReceivedEmail.Single()
            Assert.Equal("to@example.test", mail.ToAddresses.Single().Address)
            ' The From header joins DisplayNameTextBox and AccountEmailTextBox as "Name
            ' <address>".
            Assert.Equal("Me <me@example.test>", mail.Headers("From"))
            Assert.StartsWith("SMTP Setting Email: ", mail.Subject)
            Assert.Contains("Content-Type: text/html", mail.Data)
            Assert.Contains("<h2>Trylt!</h2>", mail.Data)
        End Using
    End Sub

    <Fact>
    Public Sub ShowPassShowsAndMasksThePassword()
        Dim form = My.Forms.MailSettingsForm
        form.Show()
        form.CheckBox1.Checked = True
        ' ChrW(0) as PasswordChar means the text is shown, and unchecking the box masks it again
        ' with '*'.
        Assert.Equal(ChrW(0), form.TextBox4.PasswordChar)
        form.CheckBox1.Checked = False
        Assert.Equal("*"c, form.TextBox4.PasswordChar)
    End Sub

    <Fact>
    Public Sub CreditLabelOpensAboutBox()
        Dim form = My.Forms.MailSettingsForm
        form.Show()
        Dim credit = form.Controls.OfType(Of Label)().Single(Function(l) l.Text = "ELBEREN Z ZaldaTor")
        ' A Label has no PerformClick, so the protected Control.OnClick is invoked through
        ' reflection to raise its Click event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(credit, {EventArgs.Empty})
        Assert.True(Application.OpenForms.OfType(Of AboutBox1)().Single().Visible)
    End Sub

    <Fact>
    Public Sub Utf8EncodeThenDecodeKeepsAccentedLetters()
        ' The round trip must keep both accented letters and address punctuation unchanged.
        Assert.Equal("Café crème à Zürich", NetworkHelper.DecodeUtf8(NetworkHelper.EncodeUtf8("Café crème à Zürich")))
        Assert.Equal("o'neil_1@example.test", NetworkHelper.DecodeUtf8(NetworkHelper.EncodeUtf8("o'neil_1@example.test")))
    End Sub

    <Fact>
    Public Sub DecryptIfEncryptedDecryptsOnlyMarkedText()
        ' Only text carrying the encryption marker is decrypted. Plain text and the empty string
        ' come back as they were.
        Assert.Equal("secret", NetworkHelper.DecryptIfEncrypted(Encrypt("secret")))
        Assert.Equal("plain", NetworkHelper.DecryptIfEncrypted("plain"))
        Assert.Equal("", NetworkHelper.DecryptIfEncrypted(""))
    End Sub

    <Theory>
    <InlineData("TextBox1", "", "Please Your Mail Account !")>
    <InlineData("AccountEmailTextBox", "", "Please Your Mail Account !")>
    <InlineData("DisplayNameTextBox", "", "Please Your Mail Account !")>
    <InlineData("ComboBox1", "Bogus", "Please Select Connection Type !")>
    <InlineData("TextBox3", "", "Please Input Port Number !")>
    <InlineData("TextBox2", "", "Please Your User Name !")>
    <InlineData("TextBox4", "", "Please Your Password !")>
    Public Sub MissingFieldStopsWithItsPromptAndSendsNothing(ByVal field As String, ByVal value As String, ByVal prompt As String)
        Using server = StartServer()
            Dim form = OpenFilled(server.Configuration.Port)
            ' Controls(field) finds a control by Name among the form's direct children only.
            ' ComboBox1 gets text that is not in its list rather than an empty value.
            form.Controls(field).Text = value
            Answer("OK")
            Press(form, "Send Test Email")
            Assert.Equal({prompt}, Messages)
            Assert.Equal(0, server.ReceivedEmailCount)
            ' After a refused send, both buttons must be enabled again, there must be exactly one
            ' prompt, and no mail may reach the server.
            Assert.True(form.Button1.Enabled And form.SendButton.Enabled)
        End Using
    End Sub

    ''' <summary>SSL and TLS need encryption the local server does not offer; a stopped server's port is closed.</summary>
    <Theory>
    <InlineData("SSL", False)>
    <InlineData("TLS", False)>
    <InlineData("Auto Detect", True)>
    Public Sub FailedSendSaysSendingFailed(ByVal connectionType As String, ByVal stopServer As Boolean)
        Using server = StartServer()
            Dim form = OpenFilled(server.Configuration.Port)
            form.ComboBox1.Text = connectionType
            ' The port is read from a running server and then closed, so the Auto Detect case
            ' fails at connect time.
            If stopServer Then server.Stop()
            Answer("OK")
            Press(form, "Send Test Email")
            Assert.Equal({"Sending Failed ! Please Check You Account Setting "}, Messages)
            Assert.Equal(0, server.ReceivedEmailCount)
            Assert.True(form.Button1.Enabled And form.SendButton.Enabled)
        End Using
    End Sub
End Class
