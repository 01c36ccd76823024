Namespace My
    ' The WindowsForms My template's application: it starts with the terms window until they are agreed to.
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            If My.Settings.agree Then
                Me.MainForm = Global.Z2U.frmMain
            Else
                Me.MainForm = Global.Z2U.frmTNC
            End If
        End Sub
    End Class
End Namespace
