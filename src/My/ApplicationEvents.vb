Namespace My

    Partial Friend Class MyApplication

        ' An exception no form handles is written to the bugs report and shown in frmBugReport.
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            objUnhandledExceptionRegister.UnhandledExceptionWrite(e.Exception)
            frmBugReport.ShowDialog()
        End Sub

    End Class
End Namespace
