''' <summary>
''' An appointment: a new one (ID 0) on the day the calendar shows, or appointment intAppointmentID, which can be
''' deleted. Building the form shows it. Times read "h:mm AM" ("h:mm ص" for an Arabic candidate), as the calendar
''' places them.
''' </summary>
Public Class frmCreateNewAppointment

    Private ReadOnly intAppointmentID As Integer

    Public Sub New(ByVal intAppointmentID As Integer)
        InitializeComponent()
        ShowInCandidateLanguage(Me)
        Me.intAppointmentID = intAppointmentID
        AddHalfHourTimes(cmbStartTime, cmbEndTime)
        Dim tblAppointment As DataTable = OutlookDB.getOneAppointment(intAppointmentID)
        If tblAppointment IsNot Nothing AndAlso tblAppointment.Rows.Count = 1 Then
            With tblAppointment.Rows(0)
                txtSubject.Text = "" & .Item("app_Subject")
                txtLocation.Text = "" & .Item("app_Location")
                dtpStart.Value = .Item("app_StartDate")
                dtpEnd.Value = .Item("app_EndDate")
                cmbStartTime.Text = "" & .Item("app_StartTime")
                cmbEndTime.Text = "" & .Item("app_EndTime")
            End With
        Else
            btnDelete.Visible = False
            dtpStart.Value = If(nextDate = Nothing, Today, nextDate)
            dtpEnd.Value = dtpStart.Value
            cmbStartTime.SelectedIndex = 16
            cmbEndTime.SelectedIndex = 18
        End If
        Show()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If intAppointmentID > 0 Then
            OutlookDB.UpdateAppointment(intAppointmentID, txtSubject.Text, txtLocation.Text, dtpStart.Value, dtpEnd.Value, cmbStartTime.Text, cmbEndTime.Text)
        Else
            OutlookDB.NewAppointment(txtSubject.Text, txtLocation.Text, dtpStart.Value, dtpEnd.Value, cmbStartTime.Text, cmbEndTime.Text)
        End If
        RedrawOutlookCalendars(dtpStart.Value)
        Close()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        OutlookDB.DeleteAppointment(intAppointmentID)
        RedrawOutlookCalendars(dtpStart.Value)
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
