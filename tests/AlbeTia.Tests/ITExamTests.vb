Public Class ITExamTests

    <Test>
    Public Sub TheMarkIsTheShareOfCorrectAnswers()
        objGlobalCandidate = New Candidate("IT1", "", Language.English, Level.Beginner)
        objGlobalExam = New Exam(4, "")
        Dim tblAll As DataTable = New GetSDFData().GetEVVENIXITExamQuestions(Language.English, 100)
        Dim frmExam As New frmITExam
        frmExam.Show()
        For intQuestion As Integer = 1 To 5
            Dim strCorrect As String = tblAll.Select("teiq_question = '" & frmExam.lblQuestion.Text.Replace("'", "''") & "'")(0)("teiq_correctAnswer").ToString().Trim()
            Dim rdoChoice As RadioButton = {frmExam.rdoA, frmExam.rdoB, frmExam.rdoC, frmExam.rdoD}.First(Function(r) (r.Tag = strCorrect) = (intQuestion <= 3))
            rdoChoice.PerformClick()
            If intQuestion < 5 Then frmExam.btnNext.PerformClick()
        Next
        frmExam.btnPrevious.PerformClick()
        Assert.AreEqual(1, {frmExam.rdoA, frmExam.rdoB, frmExam.rdoC, frmExam.rdoD}.Count(Function(r) r.Checked), "a choice is kept when going back")

        frmExam.FinishExam()
        Assert.AreEqual(60, objGlobalCandidate.Can_Mark)
        StringAssert.StartsWith("Your mark: 60 / 70", frmExam.lblResult.Text)
        frmExam.Close()
    End Sub

End Class
