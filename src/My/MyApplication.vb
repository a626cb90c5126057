Namespace My
    ' Les événements suivants sont disponibles pour MyApplication :
    ' Startup : Déclenché quand l'application démarre, avant la création du formulaire de démarrage.
    ' Shutdown : déclenché après la fermeture de tous les formulaires d'application. Cet événement n'est pas déclenché si l'application se termine anormalement.
    ' UnhandledException : déclenché si l'application rencontre une exception non gérée.
    ' StartupNextInstance : déclenché quand vous lancez une application à instance unique et que l'application est déjà active. 
    ' NetworkAvailabilityChanged : déclenché quand la connexion réseau est connectée ou déconnectée.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' A second launch goes to the instance already running instead of opening another
            ' window.
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' The application keeps running while any form is open, not just the main form.
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            ' The splash is the main form. It closes itself after MailSettingsForm is shown, and
            ' MailSettingsForm keeps the application alive.
            Me.MainForm = My.Forms.SplashForm2
        End Sub

    End Class
End Namespace
