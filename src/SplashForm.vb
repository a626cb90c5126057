''' <summary>
''' Shows a topmost splash screen whose timer is held off at Load and started only once the form is
''' displayed; the first tick or a click on the picture stops the timer, opens SplashForm2 and
''' closes this form.
''' </summary>
Public Class SplashForm

    Private Sub SplashForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.TopMost = True
        CloseTimer.Enabled = True
    End Sub

    Private Sub CloseTimer_Tick(sender As Object, e As EventArgs) Handles CloseTimer.Tick
        CloseTimer.Stop()                       'Timer with event action
        SplashForm2.Show()
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        CloseTimer.Stop()
        SplashForm2.Show()
        Me.Close()
    End Sub

    Private Sub SplashForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CloseTimer.Stop()
    End Sub
End Class
