' Shows tasks in a list view with Arabic status names and opens a task's edit form on
' double-click. On load the columns are reset in a fixed order and fillTaks fills the rows. Each
' column header's Tag names the data column it shows, so header order decides which field lands in
' which cell. The public OrderedByDate flag switches the next fill to a one-week, newest-first
' view and is cleared after each fill. Selecting a row writes its task id to the shared intTaskID,
' which Properties also sets along with strEditCase.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Public Class UserControlHomeTasksListTasks_Ar

    Public OrderedByDate As Boolean

    Private objEx As New UnhandledExceptionRegister.cls_Exception

    Private Sub UserControlHomeTasksListTasks_Ar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstvTask.Items.Clear()
        lstvTask.Columns.Clear()
        ' Order matters because fillTaks reads the Tags of columns 1 to 5 by index, and index 3
        ' must name the status id field.
        lstvTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.Task_Subject, Me.Task_DueDate, Me.Task_StatusID, Me.Task_ModifiedDate, Me.Task_CompletedDate})
        fillTaks(lstvTask)
    End Sub

    Private Sub lstvTask_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvTask.DoubleClick
        Try
            ' SelectedItems(0) throws when nothing is selected, and the empty catch turns that
            ' into no action; rows whose Tag is 0 or less are skipped.
            If lstvTask.SelectedItems(0).Tag > 0 Then
                Properties()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lstvTask_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstvTask.SelectedIndexChanged
        Try
            If lstvTask.SelectedItems(0).Tag > 0 Then
                ' intTaskID keeps the last selected id even after the selection clears.
                intTaskID = lstvTask.SelectedItems(0).Tag
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub fillTaks(ByVal lstView As ListView)
        Try
            lstView.Items.Clear()
            Dim dtAll As New DataTable
            Dim dt As New DataTable
            Dim dtWhereDate As New DataTable
            dtAll = getAllTaks()
            If Not dtAll Is Nothing Then
                Dim dvSortTask As DataView = dtAll.DefaultView
                If Not OrderedByDate Then
                    dvSortTask.Sort = "Task_StartDate ASC "
                Else
                    dvSortTask.Sort = "Task_StartDate desc "
                End If
                dtWhereDate = dvSortTask.ToTable

                Dim dtFromView As Date = Date.Today.AddDays(-7)

                If OrderedByDate Then

                    Dim Rows() As DataRow
                    ' DataTable.Select reads #...# date literals as month/day/year, so invariant
                    ' formatting keeps the filter working under any UI culture. The window runs
                    ' from after midnight seven days back up to midnight today.
                    Rows = dtWhereDate.Select("Task_StartDate > #" & dtFromView.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and Task_StartDate <= #" & Date.Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#")

                    ' The matched rows only decide whether anything falls in the window. The shown
                    ' rows come from getTasksByOneWeek, and nothing is listed when the window is
                    ' empty.
                    If Rows.Length = 0 Then
                        dt = Nothing
                    Else
                        dt = getTasksByOneWeek(dtFromView)
                    End If

                Else
                    dt = dtWhereDate


                End If

                If Not dt Is Nothing Then
                    For r As Integer = 0 To dt.Rows.Count - 1

                        ' Each item starts with an empty first cell. Subitems follow in the order
                        ' of columns 1 to 5, then the task id.
                        lstView.Items.Add("", 1)
                        Dim i As Integer = lstView.Items.Count - 1

                        Dim strCol1 As String = lstView.Columns(1).Tag
                        Dim strCol2 As String = lstView.Columns(2).Tag
                        Dim strCol3 As String = lstView.Columns(3).Tag
                        Dim strCol4 As String = lstView.Columns(4).Tag
                        Dim strCol5 As String = lstView.Columns(5).Tag

                        Dim dtStatus As DataTable
                        Dim Status_Name As String = ""
                        dtStatus = getTaskStatesByID(dt.Rows(r).Item(strCol3))
                        If Not dtStatus Is Nothing Then
                            ' Only the first status row is used; when the lookup returns Nothing
                            ' the status cell stays empty.
                            Status_Name = dtStatus.Rows(0).Item("Status_NameAr")
                        End If

                        lstView.Items(i).SubItems.Add("" & dt.Rows(r).Item(strCol1))
                        lstView.Items(i).SubItems.Add("" & dt.Rows(r).Item(strCol2))

                        lstView.Items(i).SubItems.Add(Status_Name & "")

                        lstView.Items(i).SubItems.Add("" & dt.Rows(r).Item(strCol4))

                        ' The fifth column's value is shown only when the status id equals 3;
                        ' otherwise an empty subitem keeps the following cells aligned.
                        If dt.Rows(r).Item(strCol3) = 3 Then
                            lstView.Items(i).SubItems.Add("" & dt.Rows(r).Item(strCol5))
                        Else
                            lstView.Items(i).SubItems.Add("")
                        End If

                        lstView.Items(i).SubItems.Add(dt.Rows(r).Item("Task_ID"))

                        lstView.Items(i).ImageIndex = 0
                        lstView.Items(i).StateImageIndex = 0
                        ' Tag carries Task_ID so selection and double-click get the id without
                        ' reading cell text.
                        lstView.Items(i).Tag = dt.Rows(r).Item("Task_ID")
                    Next
                End If

                If lstView.Items.Count > 0 Then
                    lstView.Items(0).Selected = True
                End If

                ' Reset here and in the catch, so a caller must set OrderedByDate again before
                ' each one-week fill.
                OrderedByDate = False
            End If

        Catch ex As Exception
            OrderedByDate = False
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub

    Private Sub Properties()
        Try

            ' Both shared values are set before the form is created, so anything reading them
            ' during its construction sees edit mode and this task's id.
            strEditCase = "Edit"
            intTaskID = lstvTask.SelectedItems(0).Tag
            Dim frmProperties As New AlbeTia.frmCreateNewTasks(intTaskID)
            frmProperties.Show()

        Catch excp As Exception
            objEx.DoMyExceptionEvent("1:" & excp.Message)
        End Try
    End Sub

End Class
