Namespace My
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            ' Settings changed while running, such as the volume the main form writes, are stored
            ' when the application exits.
            Me.SaveMySettingsOnExit = True
            ' Closing the main form ends the run.
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MainForm
        End Sub
    End Class
End Namespace
