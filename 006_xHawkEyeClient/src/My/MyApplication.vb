Namespace My
    ''' <summary>
    ''' The program starts on the login window. The login closes itself and then shows the main window
    ''' (LoginAction), so the main window takes over as the program's main form when the login closes;
    ''' the program ends when the main window closes, or with the login if it never showed the main window.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.xHawkEyeClient.objfrmLogin
            AddHandler Me.MainForm.FormClosed, AddressOf LoginClosed
        End Sub

        Private Sub LoginClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
            Dim oMain As System.Windows.Forms.Form = Global.xHawkEyeClient.g_objMDIMain
            Me.MainForm = oMain
            System.Threading.SynchronizationContext.Current.Post(Sub(o) If Not oMain.Visible Then System.Windows.Forms.Application.ExitThread(), Nothing)
        End Sub
    End Class
End Namespace
