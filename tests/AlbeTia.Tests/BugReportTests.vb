Imports System.IO

Public Class BugReportTests

    <Test>
    Public Sub ASecondErrorOfTheDayIsAddedToTheBugsReport()
        Dim strReport As String = Global.AlbeTia.My.MyProject.Application.Info.DirectoryPath & "/Bugs Report/" & Now.Day & "-" & Now.Month & "-" & Now.Year & ".xml"
        If File.Exists(strReport) Then File.Delete(strReport)
        objUnhandledExceptionRegister.UnhandledExceptionWrite(New InvalidOperationException("first error"))
        objUnhandledExceptionRegister.UnhandledExceptionWrite(New ArgumentException("second error"))

        Dim dsReport As New DataSet
        dsReport.ReadXml(strReport)
        Assert.AreEqual({"first error", "second error"}, dsReport.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("bug_message")).ToArray())
        Assert.AreEqual("second error" & vbNewLine & vbNewLine, Global.AlbeTia.My.MyProject.Forms.frmBugReport.txtDetails.Text)
    End Sub

    <Test>
    Public Sub AnExceptionNoFormHandlesIsReportedInTheBugReportForm()
        Dim arrResults() As Object = RunInProgram(AddressOf ForceUnhandledException, "shown", "open")
        StringAssert.StartsWith("forced" & vbNewLine, arrResults(0))
        Assert.AreEqual(1, arrResults(1), "the program goes on after the report's OK")
    End Sub

    Private Shared Sub ForceUnhandledException()
        Dim frmOpen As Form = Application.OpenForms(0)
        frmOpen.BeginInvoke(New MethodInvoker(Sub()
                                                  Dim tmrFault As New Timer With {.Interval = 10, .Enabled = True}
                                                  AddHandler tmrFault.Tick, Sub()
                                                                                tmrFault.Stop()
                                                                                Throw New ApplicationException("forced")
                                                                            End Sub
                                              End Sub))
        For intWait As Integer = 1 To 300
            Threading.Thread.Sleep(100)
            Dim frmReport As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "frmBugReport")
            If frmReport IsNot Nothing AndAlso frmReport.IsHandleCreated AndAlso frmReport.Visible Then
                ' Read once the shown form holds its text box.
                Dim strShown As Object = frmReport.Invoke(New Func(Of String)(Function() frmReport.Controls("txtDetails")?.Text))
                If strShown Is Nothing Then Continue For
                AppDomain.CurrentDomain.SetData("shown", strShown)
                frmReport.BeginInvoke(New MethodInvoker(AddressOf frmReport.Close))
                Threading.Thread.Sleep(2000)
                AppDomain.CurrentDomain.SetData("open", Application.OpenForms.Count)
                Exit For
            End If
        Next
    End Sub

End Class
