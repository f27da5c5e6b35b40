Namespace My

    Partial Friend Class MyApplication

        ' An exception no form handles is written to the bugs report and shown in frmBugReport; then the
        ' program goes on, as the exam bar holds the candidate's exam.
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            objUnhandledExceptionRegister.UnhandledExceptionWrite(e.Exception)
            frmBugReport.ShowDialog()
            e.ExitApplication = False
        End Sub

    End Class
End Namespace
