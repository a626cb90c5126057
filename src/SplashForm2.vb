''' <summary>
''' Shows version and credit labels, then starts a timer whose first tick opens the mail settings
''' form and closes this splash.
''' </summary>
Public Class SplashForm2

  Private Sub SplashForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    VersionLabel.Text = "Ver. " & Mid(Application.ProductVersion, 1, Application.ProductVersion.Length - 2)
    LblCreatedBy.Text = "Created By Torratix"
    DisplayTimer.Start()
  End Sub

  Private Sub DisplayTimer_Tick(sender As Object, e As EventArgs) Handles DisplayTimer.Tick
    ' Stopping first makes the handoff run once.
    DisplayTimer.Stop()
    MailSettingsForm.Show()
    Me.Close()
  End Sub

End Class
