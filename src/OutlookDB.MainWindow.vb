''' <summary>
''' More of OutlookDB: what the dialogs of the Outlook main window save (appointments, tasks, contact folders and groups).
''' </summary>
Partial Public Class OutlookDB

#Region "Appointments"
    Public Shared Function getOneAppointment(intAppointmentID As Integer) As DataTable
        Return Sel("SELECT * FROM appointments WHERE app_ID = ?", intAppointmentID)
    End Function

    Public Shared Function NewAppointment(strSubject As String, strLocation As String, dtStart As Date, dtEnd As Date, strStartTime As String, strEndTime As String) As Boolean
        Return Exec("INSERT INTO appointments (app_Subject, app_Location, app_StartDate, app_EndDate, app_StartTime, app_EndTime) VALUES (?, ?, ?, ?, ?, ?)",
                    strSubject, strLocation, dtStart.Date, dtEnd.Date, strStartTime, strEndTime)
    End Function

    Public Shared Function UpdateAppointment(intAppointmentID As Integer, strSubject As String, strLocation As String, dtStart As Date, dtEnd As Date, strStartTime As String, strEndTime As String) As Boolean
        Return Exec("UPDATE appointments SET app_Subject = ?, app_Location = ?, app_StartDate = ?, app_EndDate = ?, app_StartTime = ?, app_EndTime = ? WHERE app_ID = ?",
                    strSubject, strLocation, dtStart.Date, dtEnd.Date, strStartTime, strEndTime, intAppointmentID)
    End Function

    Public Shared Function DeleteAppointment(intAppointmentID As Integer) As Boolean
        Return Exec("DELETE FROM appointments WHERE app_ID = ?", intAppointmentID)
    End Function
#End Region

#Region "Tasks"
    Public Shared Function NewTask(strSubject As String, dtStart As Date, dtDue As Date, intStatusID As Integer) As Boolean
        Return Exec("INSERT INTO tasks (Task_Subject, Task_StartDate, Task_DueDate, Task_StatusID, Task_ModifiedDate, Task_CompletedDate) VALUES (?, ?, ?, ?, ?, ?)",
                    strSubject, dtStart.Date, dtDue.Date, intStatusID, Now, If(intStatusID = TaskStatus.Completed, CObj(Now), Nothing))
    End Function

    Public Shared Function UpdateTask(intTaskID As Integer, strSubject As String, dtStart As Date, dtDue As Date, intStatusID As Integer) As Boolean
        Return Exec("UPDATE tasks SET Task_Subject = ?, Task_StartDate = ?, Task_DueDate = ?, Task_StatusID = ?, Task_ModifiedDate = ?, Task_CompletedDate = ? WHERE Task_ID = ?",
                    strSubject, dtStart.Date, dtDue.Date, intStatusID, Now, If(intStatusID = TaskStatus.Completed, CObj(Now), Nothing), intTaskID)
    End Function
#End Region

#Region "Contact folders and groups"
    Public Shared Function InsertContactFolder(strName As String, intParentID As Integer) As Boolean
        Return Exec("INSERT INTO cfolders (fld_name, fld_parent_id) VALUES (?, ?)", strName, intParentID)
    End Function

    ''' <summary>Returns the new group's ID.</summary>
    Public Shared Function NewGroup(strName As String, intFolderID As Integer) As Integer
        Exec("INSERT INTO cgroups (grp_name, grp_fld_id) VALUES (?, ?)", strName, intFolderID)
        Return Sel("SELECT MAX(grp_id) FROM cgroups").Rows(0)(0)
    End Function

    Public Shared Function RenameGroup(intGroupID As Integer, strName As String) As Boolean
        Return Exec("UPDATE cgroups SET grp_name = ? WHERE grp_id = ?", strName, intGroupID)
    End Function
#End Region

End Class
