Public Class frmLogin

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbLanguage.SelectedIndex = 0
        cmbLevel.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim enmLanguage As Language = If(cmbLanguage.SelectedIndex = 1, Language.English, Language.Arabic)
        If txtCode.Text.Trim = "" Then
            EVVENIXMessage.Show(objGlobalKeys.GetKey("key_empty_code", CType(enmLanguage, EVVENIXLanguage)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterParent, False, "Message")
            Exit Sub
        End If
        objGlobalCenter = New Center()
        objGlobalCandidate = New Candidate(txtCode.Text.Trim, txtPassword.Text, enmLanguage, If(cmbLevel.SelectedIndex = 1, Level.Advanced, Level.Beginner))
        ' A new session starts with none of the parts an earlier, unfinished session left.
        Call New GetSDFData().ClearTestedParts(objGlobalCandidate.CAN_ID)
        NewQuestionReport()
        frmExamList.Show()
        Me.Hide()
    End Sub

    ''' <summary>An empty question report for a new session.</summary>
    Friend Shared Sub NewQuestionReport()
        tblGlobalQuestionReport = New DataTable
        tblGlobalQuestionReport.Columns.Add("rep_sub_ques_id", GetType(Long))
        tblGlobalQuestionReport.Columns.Add("rep_answer", GetType(Boolean))
        tblGlobalQuestionReport.Columns.Add("rep_ques_report", GetType(String))
        tblGlobalQuestionReport.Columns.Add("rep_part_id", GetType(Integer))
        tblGlobalQuestionReport.Columns.Add("rep_part_number", GetType(String))
        tblGlobalQuestionReport.Columns.Add("rep_ques_id", GetType(String))
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
