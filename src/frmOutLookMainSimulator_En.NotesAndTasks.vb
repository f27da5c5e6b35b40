' Runs the notes, tasks, rules, search-folder, deleted-items and contact-folder actions of the
' main form, and mostly works by swapping list controls in pnlListViewMessages. Each list loader
' disposes the UserControls already in that panel and then adds one new docked list. Task handlers
' act on the task whose ID is in mdlVariables.intTaskID. The view choice is saved through
' OutlookDB.UpdateTasksView, and the delete and complete handlers read it back from the
' opt_Tasks_View option, so they rebuild whichever task list the user last picked.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Windows
Imports System.IO.Compression
Imports System.Security.AccessControl
Imports Ionic.Utils.Zip


Partial Public Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Context menu that cmsHomeTransferRules_Click reads by item position (indexes 0 to 3), so
    ''' reordering its items changes which action runs.
    ''' </summary>
    Friend WithEvents cmsHomeTransferRules As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Clears the panel in two passes: it first disposes any UserControl placed directly in it,
    ''' then finds the table named "tlpControls", disposes the UserControls inside it and disposes
    ''' the table as well. Errors are swallowed, so a failed clear leaves the panel as it was
    ''' without any message.
    ''' </summary>
    Private Sub DeleteUserControlHomeNoteDetailButtons()
        Try
            txtSearch.Visible = True

            For Each ct In pnlListViewMessages.Controls
                If TypeOf ct Is UserControl Then
                    ct.dispose()
                End If
            Next
            For Each ct In pnlListViewMessages.Controls
                If TypeOf ct Is TableLayoutPanel Then
                    If ct.Name = "tlpControls" Then
                        For Each c2 In ct.Controls
                            If TypeOf c2 Is UserControl Then
                                c2.Dispose()
                            End If
                        Next
                        ct.Dispose()
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the panel content with the notes list, passing Ordered through to OrderedByDate so
    ''' the caller decides the date ordering; exceptions are swallowed.
    ''' </summary>
    Public Sub LoadNotesList(Ordered As Boolean)
        Try
            txtSearch.Visible = True
            For Each ct In pnlListViewMessages.Controls
                If TypeOf ct Is UserControl Then
                    ct.dispose()

                End If
            Next

            Dim uc As New UserControlHomeNotesListNotes_En

            uc.OrderedByDate = Ordered
            uc.Dock = DockStyle.Fill

            pnlListViewMessages.Controls.Add(uc)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNewTask_Click(sender As System.Object, e As System.EventArgs)
        Try

            ' Clears the edit mode before opening the form with ID 0, so the task form is not
            ' opened in the edit state of a previous edit.
            mdlVariables.strEditCase = ""
            Dim FormCreateNewTask As New frmCreateNewTasks_En(0)

            FormCreateNewTask.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same dispose-then-add pattern as LoadNotesList, using the full task list
    ''' control.
    ''' </summary>
    Public Sub LoadTasksList(Ordered As Boolean)
        Try
            txtSearch.Visible = True
            For Each ct In pnlListViewMessages.Controls
                If TypeOf ct Is UserControl Then
                    ct.dispose()

                End If
            Next

            Dim uc As New UserControlHomeTasksListTasks_En

            uc.OrderedByDate = Ordered
            uc.Dock = DockStyle.Fill

            pnlListViewMessages.Controls.Add(uc)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does the same as LoadTasksList but adds the simple task list control.
    ''' </summary>
    Public Sub LoadTasksListSimple(Ordered As Boolean)
        Try
            txtSearch.Visible = True
            For Each ct In pnlListViewMessages.Controls
                If TypeOf ct Is UserControl Then
                    ct.dispose()

                End If
            Next

            Dim uc As New UserControlHomeTasksListTasks_Simple_En

            uc.OrderedByDate = Ordered
            uc.Dock = DockStyle.Fill

            pnlListViewMessages.Controls.Add(uc)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnDeleteTask_Click(sender As System.Object, e As System.EventArgs)
        Try

            ' Deletes the current task, clears the detail buttons and then reloads the task list
            ' in the saved view.
            OutlookDB.DeleteTask(mdlVariables.intTaskID)

            DeleteUserControlHomeNoteDetailButtons()

            Dim DefaultView As DataTable
            Dim intView As Integer = -1


            DefaultView = OutlookDB.GetGeneralOptions(0)


            ' Reads only the first options row; if no options table comes back, intView stays -1
            ' and the code falls back to the plain list view.
            If DefaultView IsNot Nothing Then intView = CInt(DefaultView.Rows(0).Item("opt_Tasks_View"))

            If intView <> -1 Then
                ' ListView gives LoadTasksList(False) and ListSimpleView gives the simple list;
                ' any other saved value is treated as the date-ordered list, LoadTasksList(True).
                If intView = OutlookDB.TasksView.ListView Then
                    LoadTasksList(False)
                ElseIf intView = OutlookDB.TasksView.ListSimpleView Then
                    LoadTasksListSimple(False)
                Else
                    LoadTasksList(True)
                End If
            Else
                intView = OutlookDB.TasksView.ListView
                LoadTasksList(False)
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the highlight on each view item, clears the detail buttons and puts back the search
    ''' prompt in the user's language. Then it loads the chosen view and saves it: index 0 gives the
    ''' list, index 1 the simple list and any other index the Last7DaysView, which is the
    ''' date-ordered list. The saved choice is what the delete and complete handlers reload later.
    ''' </summary>
    Private Sub ListViewTasks_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)


        For i As Integer = 0 To ListViewTasks.Items.Count - 1
            ListViewTasks.Items.Item(i).BackColor = Color.Transparent
        Next

        DeleteUserControlHomeNoteDetailButtons()

        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            txtSearch.Text = "البحث في الملاحظات  (Ctrl + E)"
        Else
            txtSearch.Text = "Search Notes (Ctrl +E)"
        End If

        If ListViewTasks.SelectedItems.Count > 0 Then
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
    Private Sub btnCompleteMarkTask_Click(sender As System.Object, e As System.EventArgs)
        Try

            Dim dt As DataTable = OutlookDB.getTaskByTaskID(mdlVariables.intTaskID)

            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                ' Toggles the status: a task that is not completed becomes Completed, and a
                ' completed one is set to status 1. For example, clicking twice on an open task
                ' leaves it at status 1.
                If dt.Rows(0).Item("Task_StatusID") <> OutlookDB.TaskStatus.Completed Then
                    OutlookDB.UpdateTaskStatus(mdlVariables.intTaskID, OutlookDB.TaskStatus.Completed)
                Else
                    OutlookDB.UpdateTaskStatus(mdlVariables.intTaskID, 1)
                End If

                DeleteUserControlHomeNoteDetailButtons()

                Dim DefaultView As DataTable
                DefaultView = OutlookDB.GetGeneralOptions(0)

                ' Unlike the delete handler, a saved view value outside the three known ones
                ' reloads nothing here. If the task row is missing, nothing is updated or
                ' reloaded.
                If DefaultView IsNot Nothing Then

                    If DefaultView.Rows(0).Item("opt_Tasks_View") = OutlookDB.TasksView.ListView Then
                        LoadTasksList(False)
                    ElseIf DefaultView.Rows(0).Item("opt_Tasks_View") = OutlookDB.TasksView.ListSimpleView Then
                        LoadTasksListSimple(False)
                    ElseIf DefaultView.Rows(0).Item("opt_Tasks_View") = OutlookDB.TasksView.Last7DaysView Then
                        LoadTasksList(True)
                    End If

                Else

                    LoadTasksList(False)

                End If

            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub


    Private Sub cmsHomeTransferRules_Click(sender As Object, e As EventArgs)
        Try
            ' Acts only when items 0 and 1 are not selected. Item 2 opens the create-rule form
            ' without blocking, and item 3 opens the rules form as a modal dialog.
            If cmsHomeTransferRules.Items(0).Selected = False Then
                If cmsHomeTransferRules.Items(1).Selected = False Then
                    If cmsHomeTransferRules.Items(2).Selected = True Then
                        frmCreateRule.Show()
                    ElseIf cmsHomeTransferRules.Items(3).Selected = True Then

                        frmMessageRules.ShowDialog()

                    End If

                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" & ex.Message)
        End Try
    End Sub

    Private Sub btnNewFolderSearch_Click(sender As System.Object, e As System.EventArgs)
        ' The dialog is modal, so LoadFolders runs only after it closes and the folder list then
        ' includes any search folder just created.
        frmOutlookSearchFolder.ShowDialog()

        LoadFolders(True)

    End Sub
    Private Sub tsMailEmptyItems_Click(sender As System.Object, e As System.EventArgs)
        Dim intIndex As Integer

        Try

            ' Works only when the current folder ID is 7 and the user confirms. Each listed
            ' message is deleted by the ID in its Tag, with the True flag. intIndex ends as the
            ' index of the last item, for example 4 for five items. If the folder is not 7 or the
            ' user declines, intIndex stays 0, and the list and buttons are still refreshed.
            If mdlVariables.intMessageFolder = 7 Then

                If EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey("key_deleted_items", EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = DialogResult.Yes Then

                    For Each Item As ListViewItem In lstViewMessages.Items
                        intIndex = Item.Index

                        Dim intOldMsgFolderID As Integer = CInt(Item.Tag)

                        OutlookDB.DeleteMsg(CInt(Item.Tag), True)

                    Next
                End If
            End If

            FillMessages(mdlVariables.intMessageFolder, intIndex)

            checkToOpen()
            CreateToolsCalendarEmailsButtons()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("42:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Commits the pending rename or create when the folder-name box loses focus, provided the name
    ''' is not blank and a tree node is selected. The selected node's Tag is stored in intNodeID
    ''' first, because RenameFolder and CreateNewFolder run after it. The tree is then reloaded,
    ''' reselected, expanded and the addresses refilled.
    ''' </summary>
    Private Sub txtContactFolderName_LostFocus(sender As Object, e As System.EventArgs)
        Try
            If txtContactFolderName.Text.Trim.Length > 0 Then
                If trContactsFolders.SelectedNode IsNot Nothing Then
                    Dim SelectedNode2 As New TreeNode
                    mdlVariables.intNodeID = CInt(trContactsFolders.SelectedNode.Tag)
                    SelectedNode2 = trContactsFolders.SelectedNode
                    If SelectedFolderOperation = "RenameFolder" Then
                        RenameFolder()

                    ElseIf SelectedFolderOperation = "NewFolder" Then

                        CreateNewFolder(trContactsFolders)

                    End If
                    LoadContactsFolders()
                    trContactsFolders.SelectedNode = SelectedNode2

                    trContactsFolders.ExpandAll()

                    fillAddresses()
                End If

            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
        ' These resets run after success, a skipped case or an error, so the box is hidden and a
        ' later focus loss does not repeat the operation.
        Me.txtContactFolderName.Text = ""
        Me.txtContactFolderName.Visible = False
        Me.SelectedFolderOperation = ""
    End Sub

    ''' <summary>
    ''' Mirrors the Win32 list-view item record for interop. Its fields are laid out in declaration
    ''' order, so their order and types must not change.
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

End Class
