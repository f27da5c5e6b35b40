''' <summary>
''' Lists tasks in a ListView and opens the chosen one for editing. On load the columns are re-added
''' in a fixed order, then fillTaks loads all tasks, sorts them by start date and adds one row per
''' task, taking field names from the column Tags. Setting OrderedByDate to True beforehand makes
''' one fill sort descending and keep only the past week; fillTaks resets the flag afterwards.
''' Selecting a row copies its Tag into intTaskID, and a double-click opens the edit form for that
''' task.
''' </summary>
Public Class UserControlHomeTasksListTasks_En
    Public OrderedByDate As Boolean
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    Private Sub UserControlHomeTasksListTasks_En_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lstvTask.Items.Clear()
        lstvTask.Columns.Clear()
        ' fillTaks finds field names by column position, reading the Tags of columns 1 to 5, so
        ' this order decides which field lands in which column.
        lstvTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.Task_Subject, Me.Task_DueDate, Me.Task_StatusID, Me.Task_ModifiedDate, Me.Task_CompletedDate})
        fillTaks(lstvTask)
    End Sub

    Private Sub lstvTask_DoubleClick(sender As Object, e As System.EventArgs) Handles lstvTask.DoubleClick
        Try

            ' With nothing selected, SelectedItems(0) throws and the empty Catch swallows it, so a
            ' double-click on empty space does nothing.
            If lstvTask.SelectedItems(0).Tag > 0 Then
                properties()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lstvTask_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstvTask.SelectedIndexChanged
        Try
            ' A click that clears the selection throws here and is ignored, so intTaskID keeps the
            ' previous task.
            If lstvTask.SelectedItems(0).Tag > 0 Then
                intTaskID = lstvTask.SelectedItems(0).Tag
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Any exception ends the fill and is reported, keeping the rows added so far.
    ''' </summary>
    Public Sub fillTaks(ByVal lstView As ListView)
        Try

            lstView.Items.Clear()
            Dim dtbAllTasks As New DataTable
            Dim dtbResult As New DataTable
            Dim dtbSortedTasks As New DataTable
            dtbAllTasks = getAllTaks()
            If dtbAllTasks IsNot Nothing Then
                Dim dv As DataView = dtbAllTasks.DefaultView
                If OrderedByDate = False Then
                    dv.Sort = "Task_StartDate ASC "
                Else
                    dv.Sort = "Task_StartDate desc "
                End If
                dtbSortedTasks = dv.ToTable
                Dim dtmOneWeek As Date = CType(Date.Today.AddDays(-7), Date)
                If OrderedByDate = True Then
                    ' The dates are written as invariant MM/dd/yyyy literals so the filter parses
                    ' the same under any culture. With today the 10th, midnight on the 3rd is
                    ' excluded and midnight on the 10th is included. This only tests that a match
                    ' exists, and the rows listed then come from getTasksByOneWeek.
                    If dtbSortedTasks.Select("Task_StartDate > #" & dtmOneWeek.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and Task_StartDate <= #" & Date.Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#").Length = 0 Then
                        dtbResult = Nothing
                    Else
                        dtbResult = getTasksByOneWeek(dtmOneWeek)
                    End If
                Else
                    dtbResult = dtbSortedTasks
                End If

                If dtbResult IsNot Nothing Then
                    For ctr As Integer = 0 To dtbResult.Rows.Count - 1
                        lstView.Items.Add("", 1)
                        Dim intItemCount As Integer = lstView.Items.Count - 1
                        ' A column Tag that names no field in the result throws and ends the fill.
                        Dim strTaskIDField As String = lstView.Columns.Item(1).Tag
                        Dim strTaskSubjectField As String = lstView.Columns.Item(2).Tag
                        Dim strTaskStatusField As String = lstView.Columns.Item(3).Tag
                        Dim strTaskModifiedDateField As String = lstView.Columns.Item(4).Tag
                        Dim strTaskCompletedDateField As String = lstView.Columns.Item(5).Tag

                        Dim dtbTaskState As DataTable
                        Dim strTaskStatus As String = ""
                        ' Only the first returned row's Status_Name is used, and a Nothing result
                        ' leaves the status cell blank.
                        dtbTaskState = getTaskStatesByID(dtbResult.Rows(ctr).Item(strTaskStatusField))
                        If dtbTaskState IsNot Nothing Then
                            strTaskStatus = dtbTaskState.Rows(0).Item("Status_Name")
                        End If

                        lstView.Items(intItemCount).SubItems.Add("" & dtbResult.Rows(ctr).Item(strTaskIDField))
                        lstView.Items(intItemCount).SubItems.Add("" & dtbResult.Rows(ctr).Item(strTaskSubjectField))

                        lstView.Items(intItemCount).SubItems.Add(strTaskStatus & "")
                        lstView.Items(intItemCount).SubItems.Add("" & dtbResult.Rows(ctr).Item(strTaskModifiedDateField))
                        ' Any status other than 3 gets an empty cell, which keeps the later
                        ' subitems in their columns.
                        If dtbResult.Rows(ctr).Item(strTaskStatusField) = 3 Then
                            lstView.Items(intItemCount).SubItems.Add("" & dtbResult.Rows(ctr).Item(strTaskCompletedDateField))
                        Else
                            lstView.Items(intItemCount).SubItems.Add("")
                        End If

                        ' This subitem has no column of its own; the selection handlers read the
                        ' Tag set below.
                        lstView.Items(intItemCount).SubItems.Add(dtbResult.Rows(ctr).Item("Task_ID"))
                        lstView.Items(intItemCount).ImageIndex = 0
                        lstView.Items(intItemCount).StateImageIndex = 0
                        lstView.Items(intItemCount).Tag = dtbResult.Rows(ctr).Item("Task_ID")
                    Next
                End If
                If lstView.Items.Count > 0 Then
                    ' Selecting the first row raises SelectedIndexChanged, which sets intTaskID to
                    ' that task.
                    lstView.Items(0).Selected = True
                End If
                ' Skipped when getAllTaks returns Nothing or something throws, so the descending
                ' week view stays requested for the next fill.
                OrderedByDate = False
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try

    End Sub
    Private Sub properties()
        Try
            ' strEditCase and intTaskID are set before the form is created, and the form opens
            ' non-modally; a failure is reported with a "1:" prefix.
            strEditCase = "Edit"
            intTaskID = lstvTask.SelectedItems(0).Tag
            Dim frm As New frmCreateNewTasks_En(intTaskID)
            frm.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

End Class
