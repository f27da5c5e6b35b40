''' <summary>
''' The IT exam: the questions of EVVENIX_ExamsITQuestions2013 in the candidate's language, one at a
''' time with their four answers. Finish marks the candidate's choices against the correct answers.
''' </summary>
Public Class frmITExam

    Private tblQuestions As DataTable
    Private arrChoices() As String
    Private intCurrent As Integer = 0

    Private Sub frmITExam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblExamName.Text = If(objGlobalCandidate.CAN_Language = Language.Arabic, objGlobalExam.EXAM_ARABIC_NAME, objGlobalExam.EXAM_ENGLISH_NAME)
        If objGlobalCandidate.CAN_Language = Language.Arabic Then Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        btnFinish.Text = objGlobalKeys.GetKey(11, EVVENIXLanguage.[Nothing])
        tblQuestions = New GetSDFData().GetEVVENIXITExamQuestions(objGlobalCandidate.CAN_Language, objGlobalExam.EXAM_PARTS_NO)
        ReDim arrChoices(tblQuestions.Rows.Count - 1)
        ShowQuestion(0)
    End Sub

    Private Sub ShowQuestion(ByVal intIndex As Integer)
        intCurrent = intIndex
        Dim rowQuestion As DataRow = tblQuestions.Rows(intIndex)
        lblQuestionNumber.Text = (intIndex + 1) & " / " & tblQuestions.Rows.Count
        lblQuestion.Text = rowQuestion("teiq_question").ToString()
        For Each rdoAnswer As RadioButton In {rdoA, rdoB, rdoC, rdoD}
            rdoAnswer.Text = rowQuestion("teiq_answer" & rdoAnswer.Tag).ToString()
            rdoAnswer.Checked = (arrChoices(intIndex) = rdoAnswer.Tag)
        Next
        btnPrevious.Enabled = intIndex > 0
        btnNext.Enabled = intIndex < tblQuestions.Rows.Count - 1
    End Sub

    Private Sub rdoAnswer_Click(sender As Object, e As EventArgs) Handles rdoA.Click, rdoB.Click, rdoC.Click, rdoD.Click
        arrChoices(intCurrent) = CType(sender, RadioButton).Tag
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        ShowQuestion(intCurrent - 1)
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ShowQuestion(intCurrent + 1)
    End Sub

    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        If lblResult.Text <> "" Then End
        If EVVENIXMessage.Show(objGlobalKeys.GetKey(3, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.Yes Then
            FinishExam()
        End If
    End Sub

    ''' <summary>
    ''' Sets the candidate's mark to the share of correct answers out of 100, shows it against the
    ''' pass mark and gives back the task manager. Finish then closes the program.
    ''' </summary>
    Public Sub FinishExam()
        Dim intCorrect As Integer = 0
        For intIndex As Integer = 0 To tblQuestions.Rows.Count - 1
            If arrChoices(intIndex) = tblQuestions.Rows(intIndex)("teiq_correctAnswer").ToString().Trim() Then intCorrect += 1
        Next
        objGlobalCandidate.Can_Mark = intCorrect * 100 / tblQuestions.Rows.Count
        Operations.EnableTskMngr()
        lblResult.Text = objGlobalKeys.GetKey("key_mark", EVVENIXLanguage.[Nothing]) & ": " & Math.Round(objGlobalCandidate.Can_Mark, 2) & " / " & objGlobalExam.EXAM_PASS_MARK & "   " &
            objGlobalKeys.GetKey(If(objGlobalCandidate.Can_Mark >= objGlobalExam.EXAM_PASS_MARK, 16, 17), EVVENIXLanguage.[Nothing]).Replace("####", " ")
        btnFinish.Text = "X"
    End Sub

End Class
