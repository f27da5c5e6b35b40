' Code-behind for the simulator's main form that swaps the content of pnlListViewMessages between
' note buttons, task lists and message or contact views, and handles the related buttons and
' menus. Each Load routine first disposes the UserControls already on the panel and then adds a
' fresh docked control. The shared fields intTaskID, intMessageFolder, intNodeID and
' SelectedFolderOperation carry the current selection between handlers. The task view chosen in
' ListViewTasks is saved through OutlookDB.UpdateTasksView. The delete and complete handlers read
' that saved view back so the same list reappears after the database change.
Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' VB structures use sequential layout by default, so the field order here is the memory order
    ''' if the structure is passed to native code.
    ''' </summary>
    Friend Structure LVITEM
        Friend mask As Integer
        Friend iItem As Integer
        Friend subItem As Integer
        Friend state As Integer
        Friend stateMask As Integer
        Friend lpszText As String
        Friend cchTextMax As Integer
        Friend iImage As Integer
        Friend lParam As IntPtr
        Friend iIndent As Integer
    End Structure


    Friend WithEvents cmsHomeTransferRules As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' The grid's row count is half the note count rounded up, so 5 notes give
    ''' CInt(Math.Ceiling(2.5)) = 3 rows. The column count is fixed at 5.
    ''' </summary>
    Public Sub LoadNotesIcons(ByVal bolGetAll As Boolean, Optional ByVal Note As String = "")
        Try

            Dim dtNotes As DataTable

            Dim tlpControls As New TableLayoutPanel

            ' bolGetAll chooses between all notes and a text search on the trimmed search box.
            If bolGetAll = True Then
                dtNotes = OutlookDB.GetAllNotes()
            Else
                dtNotes = OutlookDB.getNotesByText(txtSearch.Text.Trim)
            End If

            Dim intNoteCount As Integer = 0
            intNoteCount = dtNotes.Rows.Count

            Dim intRowsCount As Integer = 0


            intRowsCount = CInt(Math.Ceiling(intNoteCount / 2))


            tlpControls.ColumnCount = 5
            tlpControls.RowCount = intRowsCount
            tlpControls.Dock = DockStyle.Fill
            tlpControls.AutoScroll = True
            tlpControls.Name = "tlpControls"
            ' With RightToLeft on, the table lays out cells from the right-hand side.
            tlpControls.RightToLeft = Windows.Forms.RightToLeft.Yes


            pnlListViewMessages.Dock = DockStyle.Fill
            pnlListViewMessages.Controls.Add(tlpControls)


            Dim ctrHomeNoteDetailsButton As New UserControlHomeNoteDetailsButton_En
            ctrHomeNoteDetailsButton.Dock = DockStyle.Fill

            For Each drNotes As DataRow In dtNotes.Rows
                Dim strNoteText As String = CStr(drNotes.Item("Note_Text"))
                ' Only the date and the ID fall back, to "" and 0, when the column holds DBNull.
                ' The note text is converted directly.
                Dim strNoteDate As String = CStr(IIf(Not IsDBNull(drNotes.Item("Note_StrDate")), drNotes.Item("Note_StrDate"), ""))
                Dim intNoteID As Integer = CInt(IIf(Not IsDBNull(drNotes.Item("Note_ID")), drNotes.Item("Note_ID"), 0))

                ' A new button is created on every pass, and the table places each one in its next
                ' free cell. The label's Tag keeps the note ID for later lookups.
                ctrHomeNoteDetailsButton = New UserControlHomeNoteDetailsButton_En
                tlpControls.Controls.Add(ctrHomeNoteDetailsButton)

                ctrHomeNoteDetailsButton.lblNote.Text = strNoteText
                ctrHomeNoteDetailsButton.lblNote.Tag = intNoteID
                ctrHomeNoteDetailsButton.NoteDate = strNoteDate

            Next

        Catch ex As Exception
            ' Errors are reported with the prefix "3:" so the failing routine can be identified in
            ' the exception event.
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the panel before another view is loaded. Any exception is swallowed, so a failed
    ''' clear never stops the caller.
    ''' </summary>
    Private Sub DeleteUserControlHomeNoteDetailButtons()
        Try

            txtSearch.Visible = True
            For Each ctrUserControl In pnlListViewMessages.Controls
                If TypeOf ctrUserControl Is UserControl Then
                    ctrUserControl.dispose()
                End If
            Next

            ' This second pass removes the table that LoadNotesIcons names "tlpControls", together
            ' with the note buttons inside it.
            For Each ctrTableLayoutPanel In pnlListViewMessages.Controls
                If TypeOf ctrTableLayoutPanel Is TableLayoutPanel Then
                    If ctrTableLayoutPanel.Name = "tlpControls" Then

                        For Each ctrUserControlButton In ctrTableLayoutPanel.Controls
                            If TypeOf ctrUserControlButton Is UserControl Then
                                ctrUserControlButton.Dispose()
                            End If
                        Next
                        ctrTableLayoutPanel.Dispose()
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ordered is passed straight to OrderedByDate on the new notes list control.
    ''' </summary>
    Public Sub LoadNotesList(ByVal Ordered As Boolean)
        Try

            txtSearch.Visible = True
            ' Disposes the previous view, since every list loaded here is a UserControl.
            For Each ctrUserControl In pnlListViewMessages.Controls
                If TypeOf ctrUserControl Is UserControl Then
                    ctrUserControl.dispose()
                End If
            Next

            Dim ctrl As New UserControlHomeNotesListNotes_Ar
            ctrl.OrderedByDate = Ordered
            ctrl.Dock = DockStyle.Fill
            pnlListViewMessages.Controls.Add(ctrl)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNewTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' An empty strEditCase, together with a Nothing argument, opens the task form for a
            ' new task rather than an edit.
            strEditCase = ""
            Dim frmCreateNewTasks As New frmCreateNewTasks(Nothing)
            frmCreateNewTasks.Show()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ordered = True gives the date-ordered list that the stored Last7DaysView setting maps to.
    ''' </summary>
    Public Sub LoadTasksList(ByVal Ordered As Boolean)
        Try

            txtSearch.Visible = True
            For Each ctrUserControl In pnlListViewMessages.Controls
                If TypeOf ctrUserControl Is UserControl Then
                    ctrUserControl.dispose()
                End If
            Next

            Dim ctrl As New UserControlHomeTasksListTasks_Ar
            ctrl.OrderedByDate = Ordered
            ctrl.Dock = DockStyle.Fill
            pnlListViewMessages.Controls.Add(ctrl)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub LoadTasksListSimple(ByVal Ordered As Boolean)
        Try

            txtSearch.Visible = True
            For Each ctrUserControl In pnlListViewMessages.Controls
                If TypeOf ctrUserControl Is UserControl Then
                    ctrUserControl.dispose()
                End If
            Next

            Dim ctrl As New UserControlHomeTasksListTasks_Simple_Ar
            ctrl.OrderedByDate = Ordered
            ctrl.Dock = DockStyle.Fill
            pnlListViewMessages.Controls.Add(ctrl)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDeleteTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' intTaskID holds the task currently selected elsewhere on the form.
            OutlookDB.DeleteTask(intTaskID)

            DeleteUserControlHomeNoteDetailButtons()
            ' Reads option row 0 so the view the user last chose is rebuilt after the delete.
            Dim dtTasksView As DataTable = OutlookDB.GetGeneralOptions(0)
            Dim intTasksView As Integer = -1

            If dtTasksView IsNot Nothing Then
                intTasksView = CInt(dtTasksView.Rows(0).Item("opt_Tasks_View"))
            End If
            ' Any stored value other than ListView or ListSimpleView loads the date-ordered list.
            ' If no options table is returned, the plain list is loaded.
            If intTasksView <> -1 Then


                If intTasksView = OutlookDB.TasksView.ListView Then
                    LoadTasksList(False)

                ElseIf intTasksView = OutlookDB.TasksView.ListSimpleView Then
                    LoadTasksListSimple(False)
                Else
                    LoadTasksList(True)
                End If
            Else
                intTasksView = OutlookDB.TasksView.ListView

                LoadTasksList(False)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub

    Private Sub ListViewTasks_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Every item's background is reset before the selected view is loaded.
        For i = 0 To ListViewTasks.Items.Count - 1
            ListViewTasks.Items.Item(i).BackColor = Color.Transparent
        Next

        DeleteUserControlHomeNoteDetailButtons()


        ' Puts back the search hint in the user's language.
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            txtSearch.Text = "البحث في الملاحظات  (Ctrl + E)"
        Else
            txtSearch.Text = "Search Notes (Ctrl +E)"
        End If

        If ListViewTasks.SelectedItems.Count > 0 Then

            ' Item 0 selects the plain list, item 1 the simple list, and any other index the
            ' date-ordered list. Each choice is also saved, so the delete and complete handlers
            ' can restore it.
            If ListViewTasks.SelectedItems(0).Index = 0 Then
                LoadTasksList(False)
                OutlookDB.UpdateTasksView(OutlookDB.TasksView.ListView)
            ElseIf ListViewTasks.SelectedItems(0).Index = 1 Then

                LoadTasksListSimple(False)
                OutlookDB.UpdateTasksView(OutlookDB.TasksView.ListSimpleView)
            Else
                LoadTasksList(True)
                OutlookDB.UpdateTasksView(OutlookDB.TasksView.Last7DaysView)
            End If

        End If

    End Sub

    Private Sub btnCompleteMarkTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim dtTaskDetails As DataTable = OutlookDB.getTaskByTaskID(intTaskID)

            ' Returns early when the task no longer exists.
            If dtTaskDetails Is Nothing OrElse dtTaskDetails.Rows.Count = 0 Then Exit Sub

            ' Toggles the task: anything not Completed becomes Completed, and a completed task is
            ' set back to status 1.
            If dtTaskDetails.Rows(0).Item("Task_StatusID") <> OutlookDB.TaskStatus.Completed Then
                OutlookDB.UpdateTaskStatus(intTaskID, OutlookDB.TaskStatus.Completed)
            Else
                OutlookDB.UpdateTaskStatus(intTaskID, 1)
            End If

            DeleteUserControlHomeNoteDetailButtons()

            Dim dtTaskView As DataTable = OutlookDB.GetGeneralOptions(0)

            ' A stored view that matches none of the three leaves the panel empty after the clear.
            ' When no options table is returned, the plain list is loaded.
            If dtTaskView IsNot Nothing Then
                If dtTaskView.Rows(0).Item("opt_Tasks_View") = OutlookDB.TasksView.ListView Then
                    LoadTasksList(False)
                ElseIf dtTaskView.Rows(0).Item("opt_Tasks_View") = OutlookDB.TasksView.ListSimpleView Then
                    LoadTasksListSimple(False)
                ElseIf dtTaskView.Rows(0).Item("opt_Tasks_View") = OutlookDB.TasksView.Last7DaysView Then
                    LoadTasksList(True)
                End If
            Else
                LoadTasksList(False)

            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub

    Private Sub cmsHomeTransferRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The code checks which item is highlighted at the moment of the click. Only items 2
            ' and 3 open a form: the first non-modally, the second as a modal dialog.
            If cmsHomeTransferRules.Items.Item(0).Selected = True Then

            ElseIf cmsHomeTransferRules.Items.Item(1).Selected = True Then

            ElseIf cmsHomeTransferRules.Items.Item(2).Selected = True Then

                frmCreateRule.Show()

            ElseIf cmsHomeTransferRules.Items.Item(3).Selected = True Then

                frmMessageRules.ShowDialog()

            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" & ex.Message)
        End Try
    End Sub

    Private Sub btnNewFolderSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ShowDialog blocks until the search-folder form closes, so the folder reload sees any
        ' changes made there.
        frmOutlookSearchFolder.ShowDialog()
        LoadFolders(True)
    End Sub

    Private Sub tsMailEmptyItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMailEmptyItems.Click
        Try

            Dim ind As Integer
            ' Deletion runs only when intMessageFolder equals 7 and the user confirms.
            If intMessageFolder = 7 Then

                Dim msgD As DialogResult
                msgD = EVVENIXMessage.Show(objGlobalKeys.GetKey("key_deleted_items", EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message")

                If msgD = Windows.Forms.DialogResult.Yes Then
                    ' Every item in the list is deleted by the ID in its Tag, passing True. The
                    ' selected index is kept in ind for the refresh.
                    For Each itm As ListViewItem In lstViewMessages.Items
                        If lstViewMessages.SelectedItems.Count > 0 Then
                            ind = lstViewMessages.SelectedItems(0).Index
                            Dim intDeletedMSgID As Integer = CInt(lstViewMessages.SelectedItems(0).Tag)
                        End If
                        OutlookDB.DeleteMsg(CInt(itm.Tag), True)
                    Next
                End If
            End If

            ' The refresh runs whether or not anything was deleted. ind stays 0 when nothing was
            ' selected.
            FillMessages(intMessageFolder, ind)
            checkToOpen()
            CreateToolsCalendarEmailsButtons()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("42:" & ex.Message)
        End Try
    End Sub

    Private Sub txtContactFolderName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactFolderName.LostFocus
        Try
            ' Commits the pending folder edit only when the text is not blank and a folder node is
            ' selected.
            If txtContactFolderName.Text.Trim.Length > 0 AndAlso Me.trContactsFolders.SelectedNode IsNot Nothing Then


                Dim TempNode As New TreeNode
                ' Stores the selected node's Tag in the shared intNodeID field before either
                ' folder routine runs.
                intNodeID = CInt(Me.trContactsFolders.SelectedNode.Tag)
                TempNode = Me.trContactsFolders.SelectedNode


                If SelectedFolderOperation = "RenameFolder" Then
                    RenameFolder()
                ElseIf SelectedFolderOperation = "NewFolder" Then
                    CreateNewFolder(Me.trContactsFolders)
                End If

                ' The tree and the address list are reloaded, and the previously selected node
                ' object is reassigned and expanded.
                Call LoadContactsFolders()
                Me.trContactsFolders.SelectedNode = TempNode
                Me.trContactsFolders.ExpandAll()
                Call fillAddresses()

            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
        ' This cleanup sits outside the Try block, so the edit box is hidden and the operation
        ' cleared on every exit, including blank text and errors.
        Me.txtContactFolderName.Text = ""
        Me.txtContactFolderName.Visible = False
        SelectedFolderOperation = ""


    End Sub


End Class
