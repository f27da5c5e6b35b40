' Handles the context menus and ribbon commands of the main mail form. It covers the mail,
' favorites and contacts folder trees, message commands, follow-up flags, and swapping in the
' calendar and tasks pages. Most message commands pass their sender and event args to an existing
' button handler, and each wraps the call so errors reach objEx.DoMyExceptionEvent with a numeric
' prefix. Folder edits pass through shared fields (SelectedFolderOperation, intFolderID,
' intNodeID, intMessageID, intFollowUp), which must be set before the dialog or handler that
' follows. The contacts tree is rebuilt from database rows and searched by node Tag, which holds
' the folder id.
Imports System.Drawing.Printing
Imports UnhandledExceptionRegister

Partial Public Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Set to "NewFolder" or "RenameFolder" by the folder menu handlers below before a floating
    ''' name box is shown, so it records what that box is being used for.
    ''' </summary>
    Private SelectedFolderOperation As String

    ''' <summary>
    ''' Floating name box for contacts folders, placed over the selected contacts node during a
    ''' rename.
    ''' </summary>
    Friend WithEvents txtContactFolderName As System.Windows.Forms.TextBox


#Region "Tree view Mail Favs"


    ''' <summary>
    ''' Picks the target by checking which tree has a selection, in the order mail folders,
    ''' favorites, contacts. Mail gets a floating name box. Favorites go to btnNewFolder_Click.
    ''' Contacts open frmFolder as a modal dialog and then rebuild the tree.
    ''' </summary>
    Private Sub tsMailNewFolder_Click(sender As Object, e As EventArgs)
        Dim x, y As Integer
        Dim p As Point = New Point

        ' Both boxes are cleared first so a name left over from an earlier rename does not show up
        ' as the new folder's name.
        txtFolderName.Text = ""
        txtContactFolderName.Text = ""
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                SelectedFolderOperation = "NewFolder"
                x = treeViewMailFolders.SelectedNode.Bounds.X
                ' Y comes from the current mouse position converted to tree client coordinates,
                ' not from the node bounds. For example, a cursor at client Y 100 puts the box at
                ' Y 140.
                y = treeViewMailFolders.PointToClient(MousePosition).Y
                p.X = x
                p.Y = y + 40
                txtFolderName.Location = p
                ' The name box is hidden for mail nodes tagged 2 or 12.
                If treeViewMailFolders.SelectedNode.Tag = 2 _
                    Or treeViewMailFolders.SelectedNode.Tag = 12 Then
                    txtFolderName.Visible = False
                Else
                    txtFolderName.Visible = True
                End If
            ElseIf treeViewMailFavs.SelectedNode IsNot Nothing Then
                btnNewFolder_Click(sender, e)
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then

                '*********************************************
                ' create Contacts
                '*********************************************
                Dim dr As TreeNode = New TreeNode
                ' The selected contacts folder id is stored in the shared intNodeID before the
                ' modal dialog opens.
                intNodeID = trContactsFolders.SelectedNode.Tag
                dr = trContactsFolders.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 0
                frmFolder.ShowDialog()
                ' LoadContactsFolders clears and rebuilds every node, so dr is now detached. The
                ' old selection is found again by its Tag in the new tree.
                LoadContactsFolders()
                trContactsFolders.SelectedNode = getParentNode(dr.Tag)
                trContactsFolders.ExpandAll()
                fillAddresses()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Puts the current folder name in the name box, selects all of it and focuses it so typing
    ''' replaces it. The box sits at the node's X and the cursor's Y with no offset, so it covers
    ''' the node. The mail tree is checked before the contacts tree.
    ''' </summary>
    Private Sub tsMailRenameFolder_Click(sender As Object, e As EventArgs)

        Dim x, y As Integer

        Dim p As Point = New Point

        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                SelectedFolderOperation = "RenameFolder"
                ' intFolderID is shared state that identifies which folder the rename applies to.
                intFolderID = treeViewMailFolders.SelectedNode.Tag
                txtFolderName.Text = treeViewMailFolders.SelectedNode.Text
                txtFolderName.SelectAll()

                txtFolderName.Focus()

                x = treeViewMailFolders.SelectedNode.Bounds.X
                y = treeViewMailFolders.PointToClient(MousePosition).Y
                p.X = x
                p.Y = y
                txtFolderName.Location = p
                If treeViewMailFolders.SelectedNode.Tag = 2 _
                    Or treeViewMailFolders.SelectedNode.Tag = 12 Then

                    txtFolderName.Visible = False
                Else
                    txtFolderName.Visible = True
                End If
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                SelectedFolderOperation = "RenameFolder"
                intFolderID = trContactsFolders.SelectedNode.Tag
                txtContactFolderName.Text = trContactsFolders.SelectedNode.Text
                txtContactFolderName.SelectAll()

                txtContactFolderName.Focus()

                x = trContactsFolders.SelectedNode.Bounds.X
                y = trContactsFolders.PointToClient(MousePosition).Y
                p.X = x
                p.Y = y
                txtContactFolderName.Location = p
                ' Contacts nodes tagged 1 or 2 get a hidden box, as mail nodes tagged 2 or 12 do
                ' above.
                If trContactsFolders.SelectedNode.Tag = 1 _
                    Or trContactsFolders.SelectedNode.Tag = 2 Then

                    txtContactFolderName.Visible = False
                Else
                    txtContactFolderName.Visible = True
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try
    End Sub
    Private Sub tsMailDeleteFolder_Click(sender As Object, e As EventArgs)
        Try
            btnProcedureDeleteFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("58:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the mail tree selection without a check. With no selected node the Tag access throws,
    ''' and the error is reported under "59:" without opening the dialog.
    ''' </summary>
    Private Sub tsMailProperties_Click(sender As Object, e As EventArgs)

        Try
            intFolderID = treeViewMailFolders.SelectedNode.Tag
            strFolderName = treeViewMailFolders.SelectedNode.Text
            frmEditProperties.ShowDialog()
            ' Folders are reloaded only after the modal properties dialog closes.
            LoadFolders(True)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("59:" & ex.Message)
        End Try
    End Sub


#End Region

#Region "Ribbon Page Simulator"




    ''' <summary>
    ''' Each message menu item below forwards to the matching button handler and reports errors
    ''' under its own numeric prefix.
    ''' </summary>
    Private Sub cmnuItemOpenMessage_Click(sender As Object, e As EventArgs)
        Try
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
    ''' <summary>
    ''' Runs only for exactly one selected message. Its id goes into the shared intMessageID before
    ''' the compose form is built in the forwarded state and shown without blocking.
    ''' </summary>
    Private Sub cmnuItemForwardAsAttachment_Click(sender As Object, e As EventArgs)

        Try

            If lstViewMessages.SelectedItems.Count = 1 Then
                intMessageID = lstViewMessages.SelectedItems(0).Tag
                Dim frm As New frmCreateMessageSimulator_En(eMessageState.Forwared)
                frm.Show()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("65:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mark as read and mark as unread both call the same btnUnreadRead_Click handler.
    ''' </summary>
    Private Sub cmnuItemMarkAsRead_Click(sender As Object, e As EventArgs)
        Try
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
    ''' Finds the highlighted menu item and maps its position to a stored follow-up code and an
    ''' image index. For example, item 1 gives intFollowUp 3 and image 7, and item 9 gives 1 and
    ''' image 3. Items 6 to 8 match no branch. CreateToolsCalendarEmailsButtons runs whether or not
    ''' a branch matched.
    ''' </summary>
    Private Sub cmsHomeTagsFollowUp_Click(sender As Object, e As EventArgs)
        Try
            If cmsHomeTagsFollowUp.Items.Item(0).Selected Then
                intFollowUp = 2
                FollowUpStatus(6)
            ElseIf cmsHomeTagsFollowUp.Items.Item(1).Selected Then
                intFollowUp = 3
                FollowUpStatus(7)
            ElseIf cmsHomeTagsFollowUp.Items.Item(2).Selected Then
                intFollowUp = 4
                FollowUpStatus(8)
            ElseIf cmsHomeTagsFollowUp.Items.Item(3).Selected Then
                intFollowUp = 5
                FollowUpStatus(8)
            ElseIf cmsHomeTagsFollowUp.Items.Item(4).Selected Then
                intFollowUp = 6
                FollowUpStatus(6)
            ElseIf cmsHomeTagsFollowUp.Items.Item(5).Selected Then
                intFollowUp = 7
                FollowUpStatus(6)
            ElseIf cmsHomeTagsFollowUp.Items.Item(9).Selected Then
                intFollowUp = 1
                FollowUpStatus(3)
            End If
            CreateToolsCalendarEmailsButtons()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("71:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the flag image in column 2 and saves intFollowUp for each affected message, so
    ''' intFollowUp must be set before the call. With the default MsgIndex of -1 every selected row
    ''' is updated. Any other value only selects the single-row path, which uses the intMessageIndex
    ''' field rather than MsgIndex.
    ''' </summary>
    Sub FollowUpStatus(ByVal ImageIndex As Integer, Optional ByVal MsgIndex As Integer = -1)
        Try


            If MsgIndex = -1 Then
                If lstViewMessages.Items.Count > 0 AndAlso lstViewMessages.SelectedItems.Count > 0 Then
                    For i As Integer = 0 To lstViewMessages.SelectedItems.Count - 1

                        Dim Index As Integer = lstViewMessages.SelectedItems.Item(i).Index

                        ' Columns.Item(2).Index is the column's position, passed to the native
                        ' subitem image call along with the row index.
                        ListView_SetSubItemImageIndex(lstViewMessages.Handle, Index, lstViewMessages.Columns.Item(2).Index, ImageIndex)
                        OutlookDB.FollowUpMsg(lstViewMessages.SelectedItems(i).Tag, intFollowUp)
                    Next
                End If
            Else
                If lstViewMessages.Items.Count > 0 Then
                    Dim Index As Integer
                    ' The single-row path reads the row from the shared intMessageIndex, so that
                    ' field must point at a valid row.
                    Index = intMessageIndex
                    ListView_SetSubItemImageIndex(lstViewMessages.Handle, Index, lstViewMessages.Columns.Item(2).Index, ImageIndex)
                    OutlookDB.FollowUpMsg(lstViewMessages.Items(intMessageIndex).Tag, intFollowUp)
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("72:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When the menu opens for a single message, the menu item matching the saved follow-up value
    ''' is highlighted. A Tag of 0 returns early. If GetOneMessage returns no rows, Rows(0) throws
    ''' and the error is reported under "73:".
    ''' </summary>
    Private Sub cmsHomeTagsFollowUp_Opened(sender As Object, e As EventArgs)

        Try
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim messageID As Integer = lstViewMessages.SelectedItems(0).Tag
                If messageID = 0 Then Return

                Dim tblMessage As DataTable = OutlookDB.GetOneMessage(messageID)
                ' DBNull means no follow-up is stored, so no item is highlighted. FollowUpClear
                ' and any unlisted value also leave the menu unhighlighted.
                If tblMessage.Rows(0).Item("msgfollowup_ID") IsNot DBNull.Value Then

                    Select Case tblMessage.Rows(0).Item("msgfollowup_ID")

                        Case FollowUpMessage.FollowUpClear

                        Case FollowUpMessage.FollowUpToday
                            cmsHomeTagsFollowUp.Items.Item(0).Select()
                        Case FollowUpMessage.FollowUpTomorow
                            cmsHomeTagsFollowUp.Items.Item(1).Select()
                        Case FollowUpMessage.FollowUpThisWeek
                            cmsHomeTagsFollowUp.Items.Item(2).Select()
                        Case FollowUpMessage.FollowUpNextWeek
                            cmsHomeTagsFollowUp.Items.Item(3).Select()
                        Case FollowUpMessage.FollowUpWithoutDate
                            cmsHomeTagsFollowUp.Items.Item(4).Select()
                        Case FollowUpMessage.FollowUpSpecial
                            cmsHomeTagsFollowUp.Items.Item(5).Select()
                        Case Else
                    End Select

                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("73:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The new group's parent is the selected contacts folder's Tag, or 2 when nothing is selected.
    ''' </summary>
    Private Sub btnHomeContactNewGroup_Click(sender As Object, e As EventArgs)
        Try
            If trContactsFolders.SelectedNode IsNot Nothing Then
                frmCreateNewContactGroupSimulator_En.intParentNode = trContactsFolders.SelectedNode.Tag
            Else
                frmCreateNewContactGroupSimulator_En.intParentNode = 2
            End If
            ' Show does not block, so LoadContactsFolders below runs right away instead of after
            ' the group form closes.
            frmCreateNewContactGroupSimulator_En.Show()

            LoadContactsFolders()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("74:" & ex.Message)
        End Try
    End Sub


#End Region

#Region "Tree view  Favs"
    ''' <summary>
    ''' The favorites tree reuses each mail folder tree handler, and any exception is silently
    ''' discarded.
    ''' </summary>
    Private Sub treeViewMailFavs_AfterSelect(sender As Object, e As TreeViewEventArgs)
        Try
            treeViewMailFolders_AfterSelect(sender, e)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treeViewMailFavs_Click(sender As Object, e As EventArgs)
        Try
            ' bolTreeViewMailFolders is cleared before delegating. That flag is the only
            ' difference between this call and a click on the mail folder tree.
            bolTreeViewMailFolders = False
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
#End Region

    Private Sub btnBack_Click(sender As Object, e As EventArgs)

    End Sub

#Region "Calender"
    ''' <summary>
    ''' Shared method that works on the form's default instance. It disposes every UserControl in
    ''' the message panel, then adds a new calendar that fills the panel.
    ''' </summary>
    Public Shared Sub DrawCalender()


        Try
            For Each UserControl2 As Object In CType(frmOutLookMainSimulator_En.pnlListViewMessages.Controls, System.Windows.Forms.Control.ControlCollection)
                If TypeOf UserControl2 Is System.Windows.Forms.UserControl Then
                    UserControl2.dispose()
                End If
            Next
            Dim UserControlCalendar As New UserControlCalendar
            UserControlCalendar.Dock = DockStyle.Fill
            frmOutLookMainSimulator_En.pnlListViewMessages.Controls.Add(UserControlCalendar)

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Tasks Page"
    ''' <summary>
    ''' Switches the default form instance to the tasks layout by showing the tasks toolbar and
    ''' hiding the search box. Errors from either block are ignored.
    ''' </summary>
    Public Shared Sub DrawTasksPage()

        Try
            frmOutLookMainSimulator_En.tlbTasks.Visible = True
            frmOutLookMainSimulator_En.txtSearch.Visible = False
            Try
                ' Every control in the left split panel is hidden. The tasks toolbar is then
                ' docked at the top of the tools/inbox panel; adding it there removes it from its
                ' previous parent.
                For Each ctr As Object In frmOutLookMainSimulator_En.SplitContainer1.Panel1.Controls
                    If TypeOf ctr Is System.Windows.Forms.Control Then
                        ctr.visible = False
                    End If
                Next
                frmOutLookMainSimulator_En.tlpMessageMain.Visible = False
                frmOutLookMainSimulator_En.tlbTasks.Dock = DockStyle.Top
                frmOutLookMainSimulator_En.SplitContainerToolsInboxMessage.Panel1.Controls.Add(frmOutLookMainSimulator_En.tlbTasks)

            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Contacts Foldrers"
    ''' <summary>
    ''' Rebuilds the contacts tree from getFolders. Rows with parent id 0 become roots, and the
    ''' others are added under the node whose Tag equals their parent id. Parents must come before
    ''' their children in the rows. For example, if child row 7 with parent 5 comes before row 5,
    ''' getParentNode returns Nothing and tr.Nodes throws. The silent catch then leaves the tree
    ''' partly built.
    ''' </summary>
    Private Sub LoadContactsFolders()
        Try
            trContactsFolders.Nodes.Clear()
            Dim tblFolder As DataTable = OutlookDB.getFolders()
            For iCount As Integer = 0 To tblFolder.Rows.Count - 1
                If tblFolder.Rows(iCount).Item("fld_parent_id") = 0 Then
                    Dim newNode As New TreeNode
                    newNode = trContactsFolders.Nodes.Add(tblFolder.Rows(iCount).Item("fld_name"))
                    newNode.Tag = tblFolder.Rows(iCount).Item("fld_id")
                Else
                    Dim tr As New TreeNode
                    tr = getParentNode(tblFolder.Rows(iCount).Item("fld_parent_id"))
                    tr.Nodes.Add(tblFolder.Rows(iCount).Item("fld_name")).Tag = tblFolder.Rows(iCount).Item("fld_id")

                End If

            Next
            If trContactsFolders.Nodes IsNot Nothing Then
                trContactsFolders.ExpandAll()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, returns the node whose own Tag equals intID, or Nothing when none matches.
    ''' A match on a root ends the loop at once. A match in a subtree is written into fnd through
    ''' getChiledNode, but the remaining roots are still searched. For example, with roots 1 and 2
    ''' and child 5 under root 1, a search for 5 checks root 1, finds the child and goes on through
    ''' root 2. It still returns the child.
    ''' </summary>
    Private Function getParentNode(ByVal intID As Integer) As TreeNode
        Try
            Dim fnd As TreeNode = Nothing
            For Each itm As TreeNode In trContactsFolders.Nodes
                If itm.GetNodeCount(True) > 0 Then
                    If itm.Tag = intID Then
                        fnd = itm
                        Exit For
                    End If
                    ' fnd is passed ByRef, so the recursive search can set the result without
                    ' returning a value.
                    getChiledNode(itm, intID, fnd)
                Else
                    If itm.Tag = intID Then
                        fnd = itm
                        Exit For
                    End If
                End If
            Next
            Return fnd
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Depth-first walk of one subtree that writes each match into reNode. It keeps searching after
    ''' a match, so with duplicate tags the last node in traversal order wins. A node's own Tag is
    ''' checked before its children. Exceptions are ignored, and reNode keeps whatever it held when
    ''' the error occurred.
    ''' </summary>
    Private Sub getChiledNode(ByVal Nodes As TreeNode, ByVal intID As Integer, ByRef reNode As TreeNode)
        Try
            For Each itm As TreeNode In Nodes.Nodes
                If itm.GetNodeCount(True) > 0 Then
                    If itm.Tag = intID Then
                        reNode = itm

                    End If
                    getChiledNode(itm, intID, reNode)
                Else
                    If itm.Tag = intID Then
                        reNode = itm

                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
