' Edits, stores and tests an SMTP account for the mail client. On load, each saved setting is read
' from My.Settings and decrypted through NetworkHelper's encryptor into the text boxes and the
' connection-type list. On close, after a yes/no prompt, the same boxes are trimmed, encrypted
' with the same provider and password and written back, so load and save must pair each box with
' the same setting. The send button works from the boxes as they stand, not from the saved
' settings: it checks them one by one and sends a fixed HTML test message through EASendMail, with
' both buttons disabled while it runs.
Option Infer On

Imports KellermanSoftware.NetEncryptionLibrary
Imports EASendMail

''' <summary>
''' One form holds the whole account: its boxes are the only copy of the settings while it is open.
''' </summary>
Public Class MailSettingsForm

    Friend _savedToName, _savedFromName As String
    Friend _savedPasswordVisible As Boolean
    Friend _savedFromAddress As String
    Friend _savedServerAddress As String
    Friend _savedPort As Integer

    Friend _savedUsername As String
    Friend _savedPassword As String
    Friend _savedConnectionType As String
    Friend _savedSubject As String
    Friend _savedBody As String
    Friend _savedCharset As String
    Friend _savedSender As String
    Friend _savedRecipient As String

    Friend _isLoaded As Boolean = False

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub MailSettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label3.Text = "version " + Mid(Application.ProductVersion, 1, Application.ProductVersion.Length - 2)
        ' The item order fixes the indexes 0 Auto Detect, 1 SSL, 2 TLS, 3 Direct, and the saved
        ' connection type is one of these indexes.
        ComboBox1.Text = "Auto Detect"
        ComboBox1.Items.Add("Auto Detect")
        ComboBox1.Items.Add("SSL")
        ComboBox1.Items.Add("TLS")
        ComboBox1.Items.Add("Direct")
        CheckBox1.Checked = False
        TextBox4.PasswordChar = "*"

        ' All decryptions share one Try, so the first one that throws leaves every later box
        ' unfilled. The empty Catch then hides the error, and the list keeps "Auto Detect".
        Try
            TextBox1.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.ToName)
            AccountEmailTextBox.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.FromName)
            DisplayNameTextBox.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.FromAddress)
            ServerTextBox.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.ServerAddress)
            TextBox3.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.Port)
            TextBox2.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.Username)
            TextBox4.Text = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.Password)
            ' The decrypted string is turned into an Integer index implicitly. "-1" clears the
            ' selection, and a value outside -1..3 throws and is swallowed.
            ComboBox1.SelectedIndex = NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, My.Settings.ConnecitonType)
        Catch
        End Try
        Application.DoEvents()
        EnableButtons()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub MailSettingsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The prompt runs on every close, whatever closed the form.
        NetworkHelper.MsgBoxAnswer = MsgBox("Do you want save setting account ? ? ?", vbYesNo + vbQuestion, "Mail Client")
        ' Only Yes writes settings. The close is never cancelled, so No discards any edits.
        If NetworkHelper.MsgBoxAnswer = MsgBoxResult.Yes Then
            My.Settings.ToName = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, TextBox1.Text.Trim())
            My.Settings.FromName = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, AccountEmailTextBox.Text.Trim())
            My.Settings.FromAddress = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, DisplayNameTextBox.Text.Trim())
            My.Settings.ServerAddress = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, ServerTextBox.Text.Trim())
            My.Settings.Port = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, TextBox3.Text.Trim())
            My.Settings.Username = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, TextBox2.Text.Trim())
            My.Settings.Password = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, TextBox4.Text)
            ' The index is stored, not the item text; it is -1 when nothing is selected.
            My.Settings.ConnecitonType = NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, ComboBox1.SelectedIndex)
            My.Settings.Save()
        End If
    End Sub


    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click

        ' Every path out of this method, including each validation exit and the Catch, calls
        ' EnableButtons again, so the buttons never stay disabled.
        DisableButtons()
        Try
            Dim oMail As New SmtpMail("TryIt")

            Dim oSmtp As New SmtpClient

            ' Set receiver information.
            Dim addressText As String
            oMail.To.Clear()
            oMail.Cc.Clear()
            oMail.Bcc.Clear()
            addressText = TextBox1.Text.Trim()
            If Not addressText = String.Empty Then
                oMail.To.Add(New MailAddress(addressText))
            Else
                EnableButtons()
                NetworkHelper.MsgBoxAnswer = MsgBox("Please Your Mail Account !", vbExclamation, "Mail Client")
                Exit Sub
            End If

            ' Set sender
            If AccountEmailTextBox.Text.Trim() <> String.Empty And DisplayNameTextBox.Text.Trim() <> String.Empty Then
                ' Builds the "Name<account>" form from the two boxes. Both must be non-empty after
                ' trimming, or the account message is shown.
                addressText = DisplayNameTextBox.Text.Trim() + "<" + AccountEmailTextBox.Text.Trim() + ">"
                oMail.From = New MailAddress(addressText)
            Else
                EnableButtons()
                NetworkHelper.MsgBoxAnswer = MsgBox("Please Your Mail Account !", vbExclamation, "Mail Client")
                Exit Sub
            End If

            ' Set email subject
            Dim dateText = FormatDateTime(Now(), DateFormat.LongDate)
            Dim timeText = FormatDateTime(Now(), DateFormat.LongTime)
            ' The current long date and time go into the subject in the machine's regional format.
            oMail.Subject = "SMTP Setting Email: " + dateText + " " + timeText

            ' Set email body
            oMail.HtmlBody = "<h2>Trylt!</h2>"

            oMail.Charset = "UTF-8"

            Dim oServer = New SmtpServer(ServerTextBox.Text.Trim())

            ' Matches on the list's Text, not its SelectedIndex, so text typed into the box counts
            ' too. Any other text, including empty, stops here with the connection-type message.
            If ComboBox1.Text.Trim = "Plain" Then
                oServer.ConnectType = SmtpConnectType.ConnectNormal
            ElseIf ComboBox1.Text.Trim = "SSL" Then
                oServer.ConnectType = SmtpConnectType.ConnectDirectSSL
            ElseIf ComboBox1.Text.Trim = "Auto Detect" Then
                oServer.ConnectType = SmtpConnectType.ConnectSSLAuto
            ElseIf ComboBox1.Text.Trim = "TLS" Then
                oServer.ConnectType = SmtpConnectType.ConnectSTARTTLS
            ElseIf ComboBox1.Text.Trim = "Direct" Then
                oServer.ConnectType = SmtpConnectType.ConnectTryTLS
            Else
                EnableButtons()
                NetworkHelper.MsgBoxAnswer = MsgBox("Please Select Connection Type !", vbExclamation, "Mail Client")
                Exit Sub
            End If
            If Not TextBox3.Text.Trim() = String.Empty Then
                ' The trimmed text is converted implicitly to the Integer Port. Non-numeric text,
                ' such as "25a", throws and ends in the Catch as a failed send.
                oServer.Port = TextBox3.Text.Trim()
            Else
                EnableButtons()
                NetworkHelper.MsgBoxAnswer = MsgBox("Please Input Port Number !", vbExclamation, "Mail Client")
                Exit Sub
            End If

            If Not TextBox2.Text.Trim() = String.Empty Then
                oServer.User = TextBox2.Text.Trim()
            Else
                EnableButtons()
                NetworkHelper.MsgBoxAnswer = MsgBox("Please Your User Name !", vbExclamation, "Mail Client")
                Exit Sub
            End If
            If Not TextBox4.Text = String.Empty Then
                ' The password is not trimmed, so leading or trailing spaces are sent and saved as
                ' typed.
                oServer.Password = TextBox4.Text
            Else
                EnableButtons()
                NetworkHelper.MsgBoxAnswer = MsgBox("Please Your Password !", vbExclamation, "Mail Client")
                Exit Sub
            End If

            ' Send email
            oSmtp.SendMail(oServer, oMail)
            EnableButtons()
            NetworkHelper.MsgBoxAnswer = MsgBox("Success ! Please Check You Mail Client ", vbInformation, "Mail Client")

        Catch ex As Exception
            ' Any exception from building the addresses, the port conversion or SendMail lands
            ' here and gets the same message, with no detail from ex.
            EnableButtons()
            NetworkHelper.MsgBoxAnswer = MsgBox("Sending Failed ! Please Check You Account Setting ", vbExclamation, "Mail Client")
        End Try

    End Sub

    Sub DisableButtons()

        Button1.Enabled = False 'Povolit tlačítku Ukonči My? False
        SendButton.Enabled = False 'Povolit tlačítku Zpracuj My? False
        ' DoEvents lets the disabled state paint before the blocking SendMail call, which runs on
        ' the UI thread.
        Application.DoEvents()

    End Sub

    Sub EnableButtons()

        Button1.Enabled = True 'Povolit tlačítku Ukonči My? True
        SendButton.Enabled = True 'Povolit tlačítku Zpracuj My? True
        Application.DoEvents()

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            ' Setting the mask character to Nothing (the null char) shows the text in clear;
            ' unchecking restores the asterisk mask.
            TextBox4.PasswordChar = Nothing
        Else
            TextBox4.PasswordChar = "*"
        End If

    End Sub

    Private Sub ELBERENTechnology_Click(sender As Object, e As EventArgs) Handles Label8.Click
        ' Opens the default AboutBox1 instance modelessly, so repeated clicks show the same form
        ' instance.
        My.Forms.AboutBox1.Show()
    End Sub
End Class
