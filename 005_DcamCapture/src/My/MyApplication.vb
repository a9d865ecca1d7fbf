Namespace My
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ' The default Form1 instance becomes the startup form.
            Me.MainForm = Global.DcamCapture.Form1
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            System.Windows.Forms.MessageBox.Show(e.Exception.Message)
            ' Clearing ExitApplication keeps the application running after the message box,
            ' instead of closing on the uncaught exception.
            e.ExitApplication = False
        End Sub

    End Class
End Namespace
