' Shows a list of tasks from OutlookDB in a ListView and opens the selected task for editing. On
' load the columns are rebuilt and fillTaks reads all tasks, sorts them by start date and adds one
' row per task, with the Task_ID kept in each item's Tag. Selecting a row copies that ID into the
' shared intTaskID. Double-clicking a row sets strEditCase and the same ID before opening
' frmCreateNewTasks_En.
Imports System.Windows.Forms

Public Class UserControlHomeTasksListTasks_Simple_En
    ''' <summary>
    ''' When True, the next fill sorts newest first and shows only the last week's tasks. fillTaks
    ''' sets it back to False afterward, so it affects a single fill.
    ''' </summary>
    Public OrderedByDate As Boolean
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    Private Sub UserControlHomeTasksListTasks_Simple_En_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lstvTask.Items.Clear()
        Me.lstvTask.Columns.Clear()
        lstvTask.Columns.AddRange(New ColumnHeader() {ColumnHeader1, Task_Subject, Task_DueDate})

        fillTaks(Me.lstvTask)
    End Sub

    Private Sub lstvTask_DoubleClick(sender As Object, e As EventArgs) Handles lstvTask.DoubleClick
        Try
            ' SelectedItems(0) throws when nothing is selected, and the empty Catch swallows that,
            ' so the form does not open.
            If lstvTask.SelectedItems(0).Tag > 0 Then
                properties()

            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub lstvTask_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstvTask.SelectedIndexChanged
        Try
            ' This event also fires while the selection is being cleared. Then the throw is
            ' swallowed and intTaskID keeps its previous value.
            If lstvTask.SelectedItems(0).Tag > 0 Then

                intTaskID = lstvTask.SelectedItems(0).Tag
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub fillTaks(lstView As ListView)
        Try
            lstView.Items.Clear()
            Dim dt_Tasks As New DataTable
            Dim dtSearch As New DataTable
            Dim dtDateSearch As New DataTable

            dt_Tasks = OutlookDB.GetAllTaks
            If dt_Tasks IsNot Nothing Then
                Dim dv As DataView = dt_Tasks.DefaultView
                If OrderedByDate = False Then

                    dv.Sort = "Task_StartDate ASC "
                Else
                    dv.Sort = "Task_StartDate desc "
                End If

                dtSearch = dv.ToTable

                ' The window starts after today minus 7 days and ends on today. A task that
                ' started exactly 7 days ago is excluded, and one that started today is included.
                Dim dueDate As Date = Date.Today.AddDays(-7)

                If OrderedByDate = True Then
                    If dtSearch.Select("Task_StartDate > #" & dueDate.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and Task_StartDate <= #" & Date.Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#").Length = 0 Then
                        dtDateSearch = Nothing

                    Else
                        ' The rows come from a new query, so the sort applied above is not used in
                        ' this case.
                        dtDateSearch = OutlookDB.getTasksByOneWeek(dueDate)
                    End If
                Else
                    dtDateSearch = dtSearch
                End If


                If dtDateSearch IsNot Nothing Then
                    For d As Integer = 0 To dtDateSearch.Rows.Count - 1
                        lstView.Items.Add("", 1)
                        Dim i As Integer = lstView.Items.Count - 1
                        ' The column Tags hold the data-column names that are read for each row.
                        Dim SubjectColumn As String = lstView.Columns(1).Tag
                        Dim DueDateColumn As String = lstView.Columns(2).Tag
                        lstView.Items(i).SubItems.Add("" & dtDateSearch.Rows(d)(SubjectColumn))
                        lstView.Items(i).SubItems.Add("" & dtDateSearch.Rows(d)(DueDateColumn))
                        lstView.Items(i).SubItems.Add(dtDateSearch.Rows(d)("Task_ID")) 'Task_ID
                        lstView.Items(i).ImageIndex = 0
                        lstView.Items(i).StateImageIndex = 0
                        lstView.Items(i).Tag = dtDateSearch.Rows(d)("Task_ID")
                    Next
                End If
                If lstView.Items.Count > 0 Then
                    lstView.Items(0).Selected = True
                End If
                OrderedByDate = False
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub


    Private Sub properties()
        Try
            ' strEditCase and intTaskID are shared state that is set before the edit form opens.
            strEditCase = "Edit"
            intTaskID = lstvTask.SelectedItems(0).Tag
            Dim objFrmCreateTasks As New frmCreateNewTasks_En(intTaskID)
            objFrmCreateTasks.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" + ex.Message)

        End Try
    End Sub


End Class
