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

End Class
