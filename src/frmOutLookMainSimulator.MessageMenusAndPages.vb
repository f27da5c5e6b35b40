' Handles the context-menu and toolbar actions for the mail folder tree, the favorites tree, the
' contacts folder tree and the message list, mostly by forwarding to existing button or tree
' handlers. Each handler reports exceptions through objEx with its own numeric prefix, except the
' favorites forwarders and the view builders, which swallow them silently. Dialogs get their input
' through shared fields such as intFolderID, strFolderName, intNodeID and intMessageID, which must
' be set before the dialog is shown, and the trees are reloaded after it closes. Follow-up flags
' are written in two places: the flag image in the list view and the database, both driven by
' intFollowUp. Shared methods swap the content area to a calendar or a tasks view through the
' form's default instance.
Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Set to "NewFolder" or "RenameFolder" when an inline name box is placed over a tree; nothing
    ''' in this part reads it back.
    ''' </summary>
    Private SelectedFolderOperation As String

    ''' <summary>
    ''' The mail folder tree is checked before favorites, so a selection in the mail tree wins if
    ''' both trees have one. The same body appears in tsMailProperties_Click, with the same error
    ''' prefix 59.
    ''' </summary>
    Private Sub cmnuItemPropertiesFolder_Click(sender As Object, e As EventArgs)
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                ' The node's Tag holds the folder id, and it is copied into the shared field that
                ' the properties dialog reads once it opens.
                intFolderID = treeViewMailFolders.SelectedNode.Tag
                strFolderName = treeViewMailFolders.SelectedNode.Text
                frmEditProperties.ShowDialog()
                ' The tree is rebuilt after the modal dialog closes, so edits made in the dialog
                ' show up immediately.
                LoadFolders(True)
            ElseIf treeViewMailFavs.SelectedNode IsNot Nothing Then
                intFolderID = treeViewMailFavs.SelectedNode.Tag
                strFolderName = treeViewMailFavs.SelectedNode.Text
                frmEditProperties.ShowDialog()
                LoadFolders(True)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("59:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Both name boxes are cleared first so that text left over from an earlier rename doesn't
    ''' appear in a new folder box. Branch order sets the priority: mail tree, then favorites, then
    ''' contacts.
    ''' </summary>
    Private Sub tsMailNewFolder_Click(sender As Object, e As EventArgs)
        Dim pnt As New Drawing.Point

        txtFolderName.Text = ""
        txtContactFolderName.Text = ""
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                SelectedFolderOperation = "NewFolder"
                Dim x As Integer = treeViewMailFolders.SelectedNode.Bounds.X
                ' Y comes from the mouse cursor converted to tree coordinates, not from the node,
                ' so the box follows where the menu was opened.
                Dim y As Integer = treeViewMailFolders.PointToClient(MousePosition).Y
                pnt.X = x
                ' The box goes 40 pixels below the cursor, aligned with the node's left edge; for
                ' example, a node at X 18 with the cursor at client Y 100 puts the box at (18,
                ' 140).
                pnt.Y = y + 40
                txtFolderName.Location = pnt
                ' Nodes tagged 2 or 12 get no visible name box, so no inline folder can be typed
                ' under them.
                If treeViewMailFolders.SelectedNode.Tag = 2 Or treeViewMailFolders.SelectedNode.Tag = 12 Then
                    txtFolderName.Visible = False
                Else
                    txtFolderName.Visible = True
                End If
            ElseIf treeViewMailFavs.SelectedNode IsNot Nothing Then
                btnNewFolder_Click(sender, e)
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                ' The contacts branch uses the folder dialog instead of an inline box, with
                ' intNodeID passing the parent folder id to it.
                Dim nodCreate As New TreeNode
                intNodeID = trContactsFolders.SelectedNode.Tag
                ' The New TreeNode above is replaced by a reference to the selected node.
                ' LoadContactsFolders detaches that node, but its Tag stays readable, so the new
                ' tree can be searched for the same id afterwards.
                nodCreate = trContactsFolders.SelectedNode
                ' The first contents type is preselected every time before the dialog opens.
                frmFolder.cmbFolderContentsType.SelectedIndex = 0
                frmFolder.ShowDialog()
                LoadContactsFolders()
                ' Reselects the node in the rebuilt tree whose id matches the old selection, then
                ' expands the tree and refreshes the address list.
                trContactsFolders.SelectedNode = getParentNode(nodCreate.Tag)
                trContactsFolders.ExpandAll()
                fillAddresses()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Unlike new folder, the rename box lands exactly at the cursor's Y with no 40 pixel offset,
    ''' so it sits over the node's row. The current name is copied in and fully selected, so the
    ''' first keystroke replaces it.
    ''' </summary>
    Private Sub tsMailRenameFolder_Click(sender As Object, e As EventArgs)
        Dim pnt As New Drawing.Point
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                SelectedFolderOperation = "RenameFolder"
                intFolderID = treeViewMailFolders.SelectedNode.Tag
                txtFolderName.Text = treeViewMailFolders.SelectedNode.Text
                txtFolderName.SelectAll()
                txtFolderName.Focus()
                Dim x As Integer = treeViewMailFolders.SelectedNode.Bounds.X
                Dim y As Integer = treeViewMailFolders.PointToClient(MousePosition).Y
                pnt.X = x
                pnt.Y = y
                txtFolderName.Location = pnt
                If treeViewMailFolders.SelectedNode.Tag = 2 Or treeViewMailFolders.SelectedNode.Tag = 12 Then
                    txtFolderName.Visible = False
                Else
                    txtFolderName.Visible = True
                End If
            Else
                ' The contacts tree uses its own text box and hides it for tags 1 and 2 instead of
                ' 2 and 12. It shares the error prefix 56 with new folder.
                If trContactsFolders.SelectedNode IsNot Nothing Then
                    SelectedFolderOperation = "RenameFolder"
                    intFolderID = trContactsFolders.SelectedNode.Tag
                    txtContactFolderName.Text = trContactsFolders.SelectedNode.Text
                    txtContactFolderName.SelectAll()
                    txtContactFolderName.Focus()
                    Dim x As Integer = trContactsFolders.SelectedNode.Bounds.X
                    Dim y As Integer = trContactsFolders.PointToClient(MousePosition).Y
                    pnt.X = x
                    pnt.Y = y
                    txtContactFolderName.Location = pnt
                    If trContactsFolders.SelectedNode.Tag = 1 Or trContactsFolders.SelectedNode.Tag = 2 Then
                        txtContactFolderName.Visible = False
                    Else
                        txtContactFolderName.Visible = True
                    End If
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try

    End Sub
    Private Sub tsMailDeleteFolder_Click(sender As Object, e As EventArgs)
        Try
            ' Deletion is fully handled by the shared delete procedure, and this handler only adds
            ' its own error prefix.
            btnProcedureDeleteFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("58:" & ex.Message)
        End Try
    End Sub
    Private Sub tsMailProperties_Click(sender As Object, e As EventArgs)
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                intFolderID = treeViewMailFolders.SelectedNode.Tag
                strFolderName = treeViewMailFolders.SelectedNode.Text
                frmEditProperties.ShowDialog()
                LoadFolders(True)
            ElseIf treeViewMailFavs.SelectedNode IsNot Nothing Then
                intFolderID = treeViewMailFavs.SelectedNode.Tag
                strFolderName = treeViewMailFavs.SelectedNode.Text
                frmEditProperties.ShowDialog()
                LoadFolders(True)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("59:" & ex.Message)
        End Try
    End Sub
    Private Sub cmnuItemOpenMessage_Click(sender As Object, e As EventArgs)
        Try
            ' The context menu items from here on reuse the toolbar or list handlers with the same
            ' sender and args. Only the error prefix differs, so behaviour changes belong in the
            ' target handlers.
            lstViewMessages_DoubleClick(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("60:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemPrint_Click(sender As Object, e As EventArgs)
        Try
            frmOutlookPrint.ShowDialog()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("61:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemReplyToSender_Click(sender As Object, e As EventArgs)
        Try
            btnReply_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("62:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemReplyToAll_Click(sender As Object, e As EventArgs)
        Try
            btnReplyAll_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("63:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemForward_Click(sender As Object, e As EventArgs)
        Try
            btnForward_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("64:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemForwardAsAttachment_Click(sender As Object, e As EventArgs)
        Try
            ' Runs only when exactly one message is selected; zero or several selected items do
            ' nothing.
            If lstViewMessages.SelectedItems.Count = 1 Then
                intMessageID = lstViewMessages.SelectedItems(0).Tag
                ' The message id is handed over through the shared intMessageID set just above, so
                ' it must be assigned before the form is built. Show is non-modal, and several
                ' forward windows can be open at once.
                Dim frm As New frmCreateMessageSimulator(eMessageState.Forwared)
                frm.Show()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("65:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemMarkAsRead_Click(sender As Object, e As EventArgs)
        Try
            ' Mark as read and mark as unread call the same handler, so btnUnreadRead_Click alone
            ' decides which state results.
            btnUnreadRead_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("66:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemMarkAsUnread_Click(sender As Object, e As EventArgs)
        Try
            btnUnreadRead_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("67:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemMoveToFolder_Click(sender As Object, e As EventArgs)
        Try
            btnProcedureMoveFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("68:" & ex.Message)
        End Try

    End Sub

    Private Sub cmnuItemCopyToFolder_Click(sender As Object, e As EventArgs)
        Try
            btnProcedureCopyFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("69:" & ex.Message)
        End Try

    End Sub
    Private Sub cmnuItemDeleteMessage_Click(sender As Object, e As EventArgs)
        Try
            btnDelete_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("70:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads which menu item is highlighted rather than using sender; cmsHomeTagsFollowUp_Opened
    ''' sets that highlight from the stored value. Item index maps to an (intFollowUp, image) pair:
    ''' 0 gives (2,6), 1 gives (3,7), 2 gives (4,8), 3 gives (5,8), 4 gives (6,6), 5 gives (7,6),
    ''' and 9 gives (1,3). Items 6 to 8 change nothing.
    ''' </summary>
    Private Sub cmsHomeTagsFollowUp_Click(sender As Object, e As EventArgs)
        Try
            If cmsHomeTagsFollowUp.Items.Item(0).Selected = True Then

                ' intFollowUp must be assigned before FollowUpStatus, because that method reads
                ' the field rather than taking it as an argument.
                intFollowUp = 2
                FollowUpStatus(6)
            ElseIf cmsHomeTagsFollowUp.Items.Item(1).Selected = True Then
                intFollowUp = 3
                FollowUpStatus(7)
            ElseIf cmsHomeTagsFollowUp.Items.Item(2).Selected = True Then
                intFollowUp = 4
                FollowUpStatus(8)
            ElseIf cmsHomeTagsFollowUp.Items.Item(3).Selected = True Then
                intFollowUp = 5
                FollowUpStatus(8)
            ElseIf cmsHomeTagsFollowUp.Items.Item(4).Selected = True Then
                intFollowUp = 6
                FollowUpStatus(6)
            ElseIf cmsHomeTagsFollowUp.Items.Item(5).Selected = True Then

                intFollowUp = 7
                FollowUpStatus(6)

            ElseIf cmsHomeTagsFollowUp.Items.Item(9).Selected = True Then
                intFollowUp = 1

                FollowUpStatus(3)
            End If
            ' Runs after every branch, including when no listed item is highlighted.
            Call CreateToolsCalendarEmailsButtons()


        Catch ex As Exception
            objEx.DoMyExceptionEvent("71:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' With MsgIndex left at -1, every selected row is updated. Any other value only switches to
    ''' the single-row path, where the row comes from the intMessageIndex field and not from the
    ''' argument.
    ''' </summary>
    Public Sub FollowUpStatus(ImageIndex As Integer, Optional MsgIndex As Integer = -1)
        Try
            If MsgIndex = -1 Then
                If lstViewMessages.Items.Count > 0 Then
                    If lstViewMessages.SelectedItems.Count > 0 Then
                        For i As Integer = 0 To lstViewMessages.SelectedItems.Count - 1
                            Dim MsgIndexListView As Integer
                            ' SelectedItems(i).Index turns a position in the selection into the
                            ' absolute row index that the native subitem call needs.
                            MsgIndexListView = lstViewMessages.SelectedItems(i).Index

                            'this will change the image index only
                            Call ListView_SetSubItemImageIndex(lstViewMessages.Handle, MsgIndexListView, lstViewMessages.Columns(2).Index, ImageIndex)

                            'this will update the database
                            OutlookDB.FollowUpMsg(lstViewMessages.SelectedItems(i).Tag, intFollowUp)
                        Next
                    End If
                End If
            Else
                If lstViewMessages.Items.Count > 0 Then
                    Dim MsgIndexListView As Integer = intMessageIndex
                    Call ListView_SetSubItemImageIndex(lstViewMessages.Handle, MsgIndexListView, lstViewMessages.Columns(2).Index, ImageIndex)
                    ' Row intMessageIndex must exist in the list; an out-of-range value throws and
                    ' is reported with prefix 72.
                    OutlookDB.FollowUpMsg(lstViewMessages.Items(intMessageIndex).Tag, intFollowUp)
                End If
            End If


        Catch ex As Exception
            objEx.DoMyExceptionEvent("72:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Highlights the menu item that matches the stored follow-up value when the menu opens, so the
    ''' click handler's Selected checks line up. It reverses the mapping in
    ''' cmsHomeTagsFollowUp_Click, for example FollowUpTomorow highlights item 1. A Tag of 0 stops
    ''' early, and FollowUpClear or a null column leaves nothing highlighted.
    ''' </summary>
    Private Sub cmsHomeTagsFollowUp_Opened(sender As Object, e As EventArgs)
        Try
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim lngMessageID As Integer = lstViewMessages.SelectedItems(0).Tag
                If lngMessageID = 0 Then Exit Sub

                ' Rows(0) assumes the lookup returned a row; an empty table throws and is reported
                ' with prefix 73.
                Dim dts As DataTable = OutlookDB.GetOneMessage(lngMessageID)
                If dts.Rows(0).Item("msgfollowup_ID") IsNot DBNull.Value Then
                    Select Case dts.Rows(0).Item("msgfollowup_ID")
                        Case FollowUpMessage.FollowUpClear

                        Case FollowUpMessage.FollowUpToday
                            cmsHomeTagsFollowUp.Items(0).Select()
                        Case FollowUpMessage.FollowUpTomorow
                            cmsHomeTagsFollowUp.Items(1).Select()
                        Case FollowUpMessage.FollowUpThisWeek
                            cmsHomeTagsFollowUp.Items(2).Select()
                        Case FollowUpMessage.FollowUpNextWeek
                            cmsHomeTagsFollowUp.Items(3).Select()
                        Case FollowUpMessage.FollowUpWithoutDate
                            cmsHomeTagsFollowUp.Items(4).Select()
                        Case FollowUpMessage.FollowUpSpecial
                            cmsHomeTagsFollowUp.Items(5).Select()
                    End Select
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("73:" & ex.Message)
        End Try
    End Sub
    '_______END HOME - TAGS - FOLLOWup______ISDONE_____
    '_________________HOME - Contacts - New contact group
    Private Sub btnHomeContactNewGroup_Click(sender As Object, e As EventArgs)
        ' The new group goes under the selected contact folder, or under folder 2 when nothing is
        ' selected. Show returns at once, so the folder reload runs while the group form is still
        ' open.
        Try
            If trContactsFolders.SelectedNode IsNot Nothing Then
                frmCreateNewContactGroupSimulator.intParentNode = trContactsFolders.SelectedNode.Tag
            Else
                frmCreateNewContactGroupSimulator.intParentNode = 2
            End If
            frmCreateNewContactGroupSimulator.Show()
            LoadContactsFolders()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("74:" & ex.Message)
        End Try

    End Sub
    '_________________END HOME - Contacts - New contact group

    Private Sub treeViewMailFavs_AfterSelect(sender As Object, e As TreeViewEventArgs)
        Try
            ' The favorites handlers below pass their events to the mail folder tree handlers, so
            ' both trees behave alike. Exceptions here are swallowed without reporting.
            treeViewMailFolders_AfterSelect(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub treeViewMailFavs_Click(sender As Object, e As EventArgs)
        Try
            ' Reset before delegating, so the shared click handler sees 0 when the click came from
            ' favorites.
            bolTreeViewMailFolders = 0
            treeViewMailFolders_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub treeViewMailFavs_DragOver(sender As Object, e As DragEventArgs)
        Try
            treeViewMailFolders_DragOver(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub treeViewMailFavs_DragEnter(sender As Object, e As DragEventArgs)
        Try
            treeViewMailFolders_DragEnter(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub treeViewMailFavs_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            treeViewMailFolders_KeyDown(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub treeViewMailFavs_GotFocus(sender As Object, e As EventArgs)
        Try
            treeViewMailFolders_GotFocus(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub treeViewMailFavs_DragDrop(sender As Object, e As DragEventArgs)
        Try
            treeViewMailFolders_DragDrop(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs)

    End Sub

    Public Shared Sub DrawCalender()
        Try
            frmOutLookMainSimulator.txtSearch.Visible = True
            ' The controls are copied to a list with ToList before the loop, because Dispose
            ' removes a control from the panel's collection and would change it during
            ' enumeration. Only UserControl children are disposed, so other panel content stays.
            For Each ctl In frmOutLookMainSimulator.pnlListViewMessages.Controls.Cast(Of Control)().ToList()
                If TypeOf (ctl) Is UserControl Then
                    ctl.dispose()
                End If
            Next
            ' A new calendar is created on every call and docked to fill the panel left by the
            ' disposed user controls.
            Dim ucCalender As New UserControlCalendar
            ucCalender.Dock = System.Windows.Forms.DockStyle.Fill


            frmOutLookMainSimulator.pnlListViewMessages.Controls.Add(ucCalender)
        Catch ex As Exception

        End Try

    End Sub
    Public Shared Sub DrawTasksPage()
        Try
            ' Works on the default form instance because the method is Shared. Every control in
            ' SplitContainer1.Panel1 is hidden, the message layout is hidden, and the tasks
            ' toolbar is moved to the top of the tools panel.
            frmOutLookMainSimulator.tlbTasks.Visible = True
            frmOutLookMainSimulator.txtSearch.Visible = False
            Try
                For Each c In frmOutLookMainSimulator.SplitContainer1.Panel1.Controls
                    If TypeOf c Is Control Then
                        c.visible = False
                    End If
                Next

                frmOutLookMainSimulator.tlpMessageMain.Visible = False
                frmOutLookMainSimulator.tlbTasks.Dock = DockStyle.Top
                ' Adding the toolbar to another panel's Controls removes it from its previous
                ' parent.
                frmOutLookMainSimulator.SplitContainerToolsInboxMessage.Panel1.Controls.Add(frmOutLookMainSimulator.tlbTasks)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the contacts tree from the folder table. Rows with parent id 0 become roots, and
    ''' every other row is added under the node that getParentNode finds for its parent id. For rows
    ''' (id 5, parent 0) and (id 7, parent 5), node 5 is added as a root and 7 under it, so a
    ''' parent's row is read before its child's. Any exception stops the load silently and leaves
    ''' the tree partly built.
    ''' </summary>
    Private Sub LoadContactsFolders()
        Try
            trContactsFolders.Nodes.Clear()
            Dim dtsTasksFolders As DataTable = OutlookDB.getFolders
            For i As Integer = 0 To dtsTasksFolders.Rows.Count - 1
                If dtsTasksFolders.Rows(i).Item("fld_parent_id") = 0 Then
                    Dim sat As New TreeNode
                    sat = trContactsFolders.Nodes.Add(dtsTasksFolders.Rows(i).Item("fld_name"))
                    ' The folder id is kept in Tag, which the rename, new-folder and group
                    ' handlers read back.
                    sat.Tag = dtsTasksFolders.Rows(i).Item("fld_id")
                Else
                    Dim stu As New TreeNode
                    stu = getParentNode(dtsTasksFolders.Rows(i).Item("fld_parent_id"))
                    stu.Nodes.Add(dtsTasksFolders.Rows(i).Item("fld_name")).Tag = dtsTasksFolders.Rows(i).Item("fld_id")
                End If
            Next
            If trContactsFolders.Nodes IsNot Nothing Then
                ' Every level is expanded so that newly added subfolders are visible without
                ' clicking.
                trContactsFolders.ExpandAll()
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
