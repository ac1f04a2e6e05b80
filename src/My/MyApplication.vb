' Shows the message of any exception that no handler caught in an error box, through the
' application framework's UnhandledException event.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show("Boot Animation Creator encountered an error. Error message: " & e.Exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
        End Sub
    End Class
End Namespace
