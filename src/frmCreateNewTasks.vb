''' <summary>
''' A task: a new one (ID 0) or task intTaskID: its subject, start and due dates and status (taskstatus 1 to 5, in
''' the candidate's language). Saving reloads the task list the Outlook window shows.
''' </summary>
Public Class frmCreateNewTasks

    Private ReadOnly intTaskID As Integer

    Public Sub New(ByVal intTaskID As Integer)
        InitializeComponent()
        ShowInCandidateLanguage(Me)
        Me.intTaskID = intTaskID
        For intStatusID As Integer = 1 To 5
            cmbStatus.Items.Add(OutlookDB.getTaskStatesByID(intStatusID).Rows(0)(If(IsArabicCandidate(), "Status_NameAr", "Status_Name")))
        Next
        cmbStatus.SelectedIndex = 0
        Dim tblTask As DataTable = OutlookDB.getTaskByTaskID(intTaskID)
        If tblTask IsNot Nothing AndAlso tblTask.Rows.Count = 1 Then
            With tblTask.Rows(0)
                txtSubject.Text = "" & .Item("Task_Subject")
                If Not IsDBNull(.Item("Task_StartDate")) Then dtpStart.Value = .Item("Task_StartDate")
                If Not IsDBNull(.Item("Task_DueDate")) Then dtpDue.Value = .Item("Task_DueDate")
                cmbStatus.SelectedIndex = .Item("Task_StatusID") - 1
            End With
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If intTaskID > 0 Then
            OutlookDB.UpdateTask(intTaskID, txtSubject.Text, dtpStart.Value, dtpDue.Value, cmbStatus.SelectedIndex + 1)
        Else
            OutlookDB.NewTask(txtSubject.Text, dtpStart.Value, dtpDue.Value, cmbStatus.SelectedIndex + 1)
        End If
        ReloadOutlookTaskLists()
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
