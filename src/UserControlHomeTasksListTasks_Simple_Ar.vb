''' <summary>
''' Lists tasks in a three-column ListView and opens the chosen one for editing. Load re-adds the
''' columns and calls fillTaks, which sorts all tasks by start date, or keeps only the past week in
''' descending order when OrderedByDate is True. It then adds one row per task, showing two fields
''' named by the column Tags. The selected row's Tag becomes intTaskID, and a double-click opens
''' frmCreateNewTasks for it; OrderedByDate is reset after each fill that completes.
''' </summary>
Public Class UserControlHomeTasksListTasks_Simple_Ar
    Public OrderedByDate As Boolean
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    Private Sub UserControlHomeTasksListTasks_Simple_Ar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lstvTask.Items.Clear()
        lstvTask.Columns.Clear()
        ' fillTaks reads only the Tags of columns 1 and 2, so only those positions affect which
        ' fields are shown.
        lstvTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.Task_Subject, Me.Task_DueDate})
        fillTaks(lstvTask)
    End Sub

    Private Sub lstvTask_DoubleClick(sender As Object, e As System.EventArgs) Handles lstvTask.DoubleClick
        Try

            ' An empty selection throws on SelectedItems(0), and the empty Catch turns that into
            ' no action.
            If lstvTask.SelectedItems(0).Tag > 0 Then
                properties()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lstvTask_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstvTask.SelectedIndexChanged
        Try
            If lstvTask.SelectedItems(0).Tag > 0 Then
                intTaskID = lstvTask.SelectedItems(0).Tag
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub fillTaks(ByVal lstView As ListView)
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
                    ' Invariant MM/dd/yyyy literals keep the filter independent of culture. The
                    ' range runs from midnight seven days ago, excluded, to midnight today,
                    ' included. It only tests for a match, and the rows listed come from
                    ' getTasksByOneWeek.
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
                        ' If a Tag names no field in the result, the lookup throws and the fill
                        ' ends with the rows added so far.
                        Dim strTaskIDField As String = lstView.Columns.Item(1).Tag
                        Dim strTaskSubjectField As String = lstView.Columns.Item(2).Tag


                        lstView.Items(intItemCount).SubItems.Add("" & dtbResult.Rows(ctr).Item(strTaskIDField))
                        lstView.Items(intItemCount).SubItems.Add("" & dtbResult.Rows(ctr).Item(strTaskSubjectField))

                        ' Task_ID goes into a subitem beyond the three columns and into the Tag,
                        ' which the selection and double-click handlers read.
                        lstView.Items(intItemCount).SubItems.Add(dtbResult.Rows(ctr).Item("Task_ID"))
                        lstView.Items(intItemCount).ImageIndex = 0
                        lstView.Items(intItemCount).StateImageIndex = 0
                        lstView.Items(intItemCount).Tag = dtbResult.Rows(ctr).Item("Task_ID")
                    Next
                End If
                If lstView.Items.Count > 0 Then
                    ' This raises SelectedIndexChanged, so intTaskID is set to the first task.
                    lstView.Items(0).Selected = True
                End If
                ' Skipped when getAllTaks returns Nothing or something throws, which leaves the
                ' week view requested.
                OrderedByDate = False
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try

    End Sub
    Private Sub properties()
        Try
            strEditCase = "Edit"
            intTaskID = lstvTask.SelectedItems(0).Tag
            ' The form opens non-modally after strEditCase is set to "Edit"; errors are reported
            ' with a "1:" prefix.
            Dim frm As New frmCreateNewTasks(intTaskID)
            frm.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

End Class
