Public Class ExamBarTests

    <Test>
    Public Sub TheBarStartsCorrectsAndRecordsEachPartThenEndsTheExam()
        Dim arrResults() As Object = RunInProgram(AddressOf TakeTwoWordParts, "afterFirst", "mark", "reports", "unfinished", "bar")
        Assert.AreEqual("2 / 2", arrResults(0), "the second part is on the bar")
        Assert.AreEqual(20.0 / 2, arrResults(1), "part 4's mark for its open document, over the exam's two parts")
        Assert.AreEqual(8 + 6, arrResults(2), "a report row for each sub-question of parts 1 and 4")
        Assert.AreEqual(1, arrResults(3), "part 1 was recorded as finished")
        StringAssert.StartsWith("علامتك: 10 / 70", arrResults(4))
    End Sub

    ''' <summary>Runs in the program: a candidate takes two Word parts through the bar.</summary>
    Private Shared Sub TakeTwoWordParts()
        Dim frmStart As New frmLogin
        frmStart.Show()
        frmStart.txtCode.Text = "B1"
        frmStart.btnOK.PerformClick()
        objGlobalExam = New Exam(8, "") With {.EXAM_PARTS_NO = 2}
        GlobalSetCurrentExam()
        Dim objData As New GetSDFData
        objData.InsertExamHistory(objGlobalCandidate.CAN_ID, Now, 0, 45, 8, 1, False)
        objData.InsertExamHistory(objGlobalCandidate.CAN_ID, Now, 0, 45, 8, 4, False)
        Dim frmBar As frmExams = Global.AlbeTia.My.MyProject.Forms.frmExams
        frmBar.Show()
        frmBar.FinishPart()
        AppDomain.CurrentDomain.SetData("afterFirst", frmBar.lblPartNumber.Text)
        AppDomain.CurrentDomain.SetData("unfinished", objData.GetDataUnfinished(objGlobalCandidate.CAN_ID, 8).Rows.Count)
        ' The candidate opens part 4's document, as its StartPart leaves that to them.
        objWordApplication.Documents.Open(strArabicFolderPath & "\عالم التقنية.docx")
        frmBar.FinishPart()
        AppDomain.CurrentDomain.SetData("mark", objGlobalCandidate.Can_Mark)
        AppDomain.CurrentDomain.SetData("reports", tblGlobalQuestionReport.Rows.Count)
        AppDomain.CurrentDomain.SetData("bar", frmBar.lblPartNumber.Text)
    End Sub

End Class
