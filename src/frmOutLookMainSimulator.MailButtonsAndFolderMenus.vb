' Event handlers and shared helpers of the main form that act on the message list, the follow-up
' sender buttons and the folder trees. Most message handlers take the message id from the selected
' list row's Tag, call OutlookDB to delete, toggle read state or change folder, then redraw the
' list through FillMessages with the current folder (intMessageFolder) and the previously selected
' index. Folder handlers copy the chosen node's Tag into shared fields (intNodeID, intFolderID)
' before opening a modal dialog, then reload the trees with LoadFolders(True). The context-menu
' Opening handlers hit-test the tree under the mouse and show, hide, enable or disable menu items
' by the node's Tag. Errors go to objEx.DoMyExceptionEvent with a numbered prefix, except in a few
' helpers whose Catch blocks are empty.
Imports System.Data.SqlServerCe
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices


Imports Microsoft.Office.Core

Imports Ionic.Utils.Zip
Imports System.Data
Imports System.Drawing
Imports System.ComponentModel
Imports Ionic

Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Deletes every selected row after a yes/no prompt. In folder 7 it uses prompt key 41 and
    ''' passes True to DeleteMsg; in any other folder it uses key 19 and passes False.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim intLastSelectedIndex As Integer
            Dim objListViewItem As ListViewItem
            ' With nothing selected, SelectedItems(0) throws before any prompt, and the Catch
            ' reports it with prefix "42:". The row index is kept so FillMessages can restore a
            ' selection near the removed rows.
            intLastSelectedIndex = lstViewMessages.SelectedItems(0).Index
            Dim intNoMsgID As Integer = lstViewMessages.SelectedItems(0).Tag
            If intMessageFolder = 7 Then
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(41, EVVENIXLanguage.Nothing), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then
                    For Each objListViewItem In Me.lstViewMessages.SelectedItems
                        OutlookDB.DeleteMsg(objListViewItem.Tag, True)
                    Next
                End If
            Else
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(19, EVVENIXLanguage.Nothing), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                      FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then
                    For Each objListViewItem In Me.lstViewMessages.SelectedItems
                        OutlookDB.DeleteMsg(objListViewItem.Tag, False)
                    Next
                End If
            End If
            ' This refresh runs whether the user answered Yes or No. It is followed by
            ' checkToOpen, and the follow-up sender buttons are then rebuilt from the database.
            FillMessages(intMessageFolder, intLastSelectedIndex)
            checkToOpen()
            CreateToolsCalendarEmailsButtons()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("42:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the form's default instance and shows it modeless, so the main form stays usable while
    ''' the address book is open.
    ''' </summary>
    Private Sub btnAddressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            frmAddressBook.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("43:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so it works through the form's default instance. It clears bolSearhFolders and shows
    ''' txtSearch, removes the panel's user controls, then docks a new
    ''' UserControlHomeContactDetailButtons to fill the message panel. Exceptions are ignored.
    ''' </summary>
    Public Shared Sub DeleteUserControlHomeContactDetailButtons()
        Try
            frmOutLookMainSimulator.bolSearhFolders = False
            frmOutLookMainSimulator.txtSearch.Visible = True
            ' Only children that are UserControl are disposed. Other controls in
            ' pnlListViewMessages stay in place.
            For Each ctl In frmOutLookMainSimulator.pnlListViewMessages.Controls
                If TypeOf (ctl) Is UserControl Then
                    ctl.dispose()
                End If
            Next
            Dim objUserControlGadgets As New UserControlHomeContactDetailButtons
            objUserControlGadgets.Dock = DockStyle.Fill
            frmOutLookMainSimulator.pnlListViewMessages.Controls.Add(objUserControlGadgets)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the follow-up sender list. Any inner TableLayoutPanel in tlpToolsCalendar is
    ''' disposed, and a new single-column, right-to-left, scrollable panel gets one low-profile
    ''' check button per row from getFollowUpMessages.
    ''' </summary>
    Public Shared Sub CreateToolsCalendarEmailsButtons()
        Try
            Dim dt As DataTable = OutlookDB.getFollowUpMessages
            ' Example: 3 follow-up rows give RowCount 3 and buttons btnToolsCalendarEmails0, 1 and
            ' 2. Zero rows still add an empty panel, so the old buttons are cleared.
            Dim intCnt As Integer = dt.Rows.Count
            Dim objTableLayoutPanel As New TableLayoutPanel
            For Each ctl In frmOutLookMainSimulator.tlpToolsCalendar.Controls
                If TypeOf (ctl) Is TableLayoutPanel Then
                    ctl.dispose()
                End If
            Next

            objTableLayoutPanel.ColumnCount = 1
            objTableLayoutPanel.RowCount = intCnt
            objTableLayoutPanel.Dock = DockStyle.Fill
            objTableLayoutPanel.AutoScroll = True
            objTableLayoutPanel.RightToLeft = RightToLeft.Yes
            frmOutLookMainSimulator.tlpToolsCalendar.Controls.Add(objTableLayoutPanel)

            For i As Integer = 0 To intCnt - 1
                Dim krypton_Button As New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
                krypton_Button.Name = "btnToolsCalendarEmails" & i
                krypton_Button.Dock = DockStyle.Fill
                ' The Tag is the row's position in dt, not a message id. Code that handles these
                ' buttons must look the row up again to find the message.
                krypton_Button.Tag = i
                ' The button text is the row's msgFrom value. A DBNull sender cannot convert to
                ' String, so the loop ends in the Catch with prefix "44:", and the buttons added
                ' before it remain.
                krypton_Button.Text = dt.Rows(i)("msgFrom")
                krypton_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
                objTableLayoutPanel.Controls.Add(krypton_Button)
            Next
        Catch ex As Exception
            frmOutLookMainSimulator.objEx.DoMyExceptionEvent("44:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Works only when exactly one row is selected; a multi-selection does nothing. The current
    ''' read state comes from the database row (msgRead), not from the list display.
    ''' </summary>
    Private Sub btnUnreadRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not lstViewMessages.SelectedItems Is Nothing AndAlso lstViewMessages.SelectedItems.Count = 1 Then
                Dim intLastSelectedIndex As Integer = lstViewMessages.SelectedItems(0).Index
                Dim intNoMsgID As Integer = lstViewMessages.SelectedItems(0).Tag
                If OutlookDB.GetOneMessage(intNoMsgID).Rows(0)("msgRead") = True Then
                    OutlookDB.MarkAsUnread(intNoMsgID)
                Else
                    OutlookDB.ReadMsg(intNoMsgID)
                End If
                ' Redraws the same folder and keeps the row's index, so the toggled message stays
                ' selected with its new read state.
                FillMessages(intMessageFolder, intLastSelectedIndex)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("45:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks a sender as junk. The prompt text is key 34 with "@@@" replaced by the sender and
    ''' "###" by a carriage return. On Yes, the selected message and every listed row from the same
    ''' sender are moved to folder 9.
    ''' </summary>
    Private Sub ToolStripcmsHomeCleanJunk1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim intNoMsgID As Integer = lstViewMessages.SelectedItems(0).Tag
            ' The sender is read from the database row of the selected message, while the loop
            ' below compares it with list column 0.
            Dim strFrom As String = OutlookDB.GetOneMessage(intNoMsgID).Rows(0)("msgFrom")
            If EVVENIXMessage.Show(objGlobalKeys.GetKey(34, EVVENIXLanguage.Nothing).Replace("@@@", strFrom).Replace("###", vbCr),
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then
                ' The message's folder is read again from the database after the prompt. If it is
                ' already 9, a fixed warning is shown and nothing is moved.
                If OutlookDB.GetOneMessage(intNoMsgID).Rows(0)("msgFolder") = 9 Then ' ''already junk
                    EVVENIXMessage.Show("هذا المرسل محظور سابقا", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning, FormStartPosition.CenterParent, False, "Message")
                Else
                    OutlookDB.ChangeMsgFolder(9, intNoMsgID)
                    ' The selected row is removed first, and the loop runs backwards so each
                    ' RemoveAt never shifts rows not yet visited. Example: with rows 0–4 and
                    ' matches at 1 and 3, row 3 is removed and then row 1, and rows 0, 2 and 4
                    ' stay.
                    lstViewMessages.Items.RemoveAt(lstViewMessages.SelectedIndices(0))
                    For i As Integer = lstViewMessages.Items.Count - 1 To 0 Step -1
                        If lstViewMessages.Items(i).SubItems(0).Text = strFrom Then
                            ' Only rows currently in the list are moved. Sub-item 0 is matched
                            ' against the sender, and the row's Tag is passed as the message id.
                            OutlookDB.ChangeMsgFolder(9, lstViewMessages.Items(i).Tag)
                            lstViewMessages.Items.RemoveAt(i)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("46:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unblocks only the selected message after a fixed yes/no prompt. Other messages from the same
    ''' sender stay in folder 9, and the list is not refilled; only the selected row is removed.
    ''' </summary>
    Private Sub ToolStripcmsHomeCleanJunk2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim intNoMsgID As Integer = lstViewMessages.SelectedItems(0).Tag
            Dim strFrom As String = OutlookDB.GetOneMessage(intNoMsgID).Rows(0)("msgFrom")

            Dim msg = objGlobalKeys.GetKey(34, EVVENIXLanguage.Nothing)
            Dim newmsg = msg.Replace("@@@", strFrom)
            Dim newmsgsubstr = newmsg.Replace("###", vbCr)

            If EVVENIXMessage.Show("عند فك الحظر سيقوم البرنامج باعادة هذه الرسالة إلى علبة الوارد", MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then

                ' The message goes to folder 4; the current folder stays the one being
                ' viewed.
                OutlookDB.ChangeMsgFolder(4, intNoMsgID)
                lstViewMessages.Items.RemoveAt(lstViewMessages.SelectedIndices(0))
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("47:" & ex.Message)
        End Try
    End Sub

    '#######################################ListView Set Image #######################################################
    Friend Shared Sub ListView_SetSubItemImageIndex(ByVal hwnd As IntPtr, ByVal index As Integer, ByVal subItemIndex As Integer, ByVal imageIndex As Integer)
        ' Fills an LVITEM with the row index, sub-item column and image index. The mask is
        ' LVIF_IMAGE, so the native list view updates only the image field. ListView_SetItem sends
        ' the change. Exceptions are ignored.
        Try
            Dim lvi As New LVITEM()
            lvi.iItem = index
            lvi.subItem = subItemIndex
            lvi.iImage = imageIndex
            lvi.mask = LVIF_IMAGE
            ListView_SetItem(hwnd, lvi)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends LVM_SETITEM to the window handle through SendMessage, passing the struct by reference.
    ''' It returns True when the result is nonzero; on an exception the empty Catch lets the
    ''' function return the default False.
    ''' </summary>
    Friend Shared Function ListView_SetItem(ByVal hwnd As IntPtr, ByRef lvi As LVITEM) As Boolean
        Try
            Return (SendMessage(hwnd, LVM_SETITEM, IntPtr.Zero, lvi) <> 0)
        Catch ex As Exception
        End Try
    End Function
    '#######################################################################################################

    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Checks the three trees in order (mail folders, favourites, contacts) and uses the first
        ' one with a selected node. Its Tag goes into intNodeID before the modal frmFolder dialog
        ' opens. If no tree has a selection, nothing happens.
        Try


            If Not treeViewMailFolders.SelectedNode Is Nothing Then

                Dim NodeTmp As New TreeNode
                intNodeID = treeViewMailFolders.SelectedNode.Tag
                ' The node is saved before the dialog so the same node can be selected again after
                ' LoadFolders(True) rebuilds the trees.
                NodeTmp = treeViewMailFolders.SelectedNode
                ' The content-type combo is preset to index 3 before ShowDialog, so the dialog
                ' opens with that choice already made.
                frmFolder.cmbFolderContentsType.SelectedIndex = 3
                frmFolder.ShowDialog()

                LoadFolders(True)
                treeViewMailFolders.SelectedNode = NodeTmp
                ' The list is filled for the saved node's Tag with selection index 0. The
                ' favourites and contacts branches below pass their own node's Tag to FillMessages
                ' in the same way.
                FillMessages(intNodeID, 0)


            ElseIf Not treeViewMailFavs.SelectedNode Is Nothing Then

                Dim NodeTmp As New TreeNode
                intNodeID = treeViewMailFavs.SelectedNode.Tag
                NodeTmp = treeViewMailFavs.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 3
                frmFolder.ShowDialog()

                LoadFolders(True)
                treeViewMailFavs.SelectedNode = NodeTmp
                FillMessages(intNodeID, 0)

            ElseIf Not trContactsFolders.SelectedNode Is Nothing Then

                Dim NodeTmp As New TreeNode
                intNodeID = trContactsFolders.SelectedNode.Tag
                NodeTmp = trContactsFolders.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 3
                frmFolder.ShowDialog()

                LoadFolders(True)
                trContactsFolders.SelectedNode = NodeTmp
                FillMessages(intNodeID, 0)

            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Runs the rename-menu path with the same sender and arguments, so both entry points act on
    ''' treeViewMailFolders.SelectedNode.
    ''' </summary>
    Private Sub btnProcedureRenameFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            cmnuItemRenameFolder_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("49:" & ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' All of the delete logic is in DeleteFolder; this handler adds only error reporting with
    ''' prefix "50:".
    ''' </summary>
    Private Sub btnProcedureDeleteFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            DeleteFolder()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("50:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when a mail folder node is selected, but it reads unread messages of
    ''' intMessageFolder, not of the selected node. Column 0 of each row is passed to ReadMsg as the
    ''' id, one call per message, and the list is then refilled at index 0.
    ''' </summary>
    Private Sub btnCleanMarkRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not (treeViewMailFolders.SelectedNode Is Nothing) Then

                Dim dtUnreadedMessages As DataTable = OutlookDB.GetUnreadedMessages(intMessageFolder)
                For i As Integer = 0 To dtUnreadedMessages.Rows.Count - 1
                    OutlookDB.ReadMsg(dtUnreadedMessages.Rows(i)(0))
                Next

                FillMessages(intMessageFolder, 0)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("51:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hit-tests the favourites tree at the cursor. Over a node, it disables Rename, Delete and
    ''' Move. This handler never enables them again, so they stay disabled for later openings.
    ''' </summary>
    Private Sub cmnuFolderOptions_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            Dim oPoint As Point
            oPoint = treeViewMailFavs.PointToClient(MousePosition)
            Dim oNode As TreeNode
            oNode = treeViewMailFavs.GetNodeAt(oPoint)
            If Not oNode Is Nothing Then
                cmnuItemRenameFolder.Enabled = False
                cmnuItemDeleteFolder.Enabled = False
                cmnuItemMoveFolder.Enabled = False
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("52:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each branch sets only some menu items. The rest keep the state left by the previous opening.
    ''' For example, a contacts folder with tag 12 keeps the Rename and Copy state of the previous opening.
    ''' </summary>
    Private Sub cmsMailFolders_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Both inline name boxes are hidden on every opening, before the Try, so an open edit is
        ' dropped even if the rest fails.
        txtFolderName.Visible = False
        txtContactFolderName.Visible = False
        Try
            Dim oPoint As Point
            Dim oNode As TreeNode
            Dim dtMy As DataTable
            ' The mail tree is hit-tested at the cursor rather than read from SelectedNode, so the
            ' menu matches the node that was right-clicked.
            oPoint = treeViewMailFolders.PointToClient(MousePosition)

            oNode = treeViewMailFolders.GetNodeAt(oPoint)
            If Not oNode Is Nothing Then
                tsMailRenameFolder.Visible = True
                tsMailDeleteFolder.Visible = True
                tsMailMoveFolder.Visible = True
                ' Tags 2 and 3 allow only New Folder and Copy. Tag 12 hides every item.
                If oNode.Tag = 2 Or oNode.Tag = 3 Then
                    tsMailRenameFolder.Visible = False
                    tsMailDeleteFolder.Visible = False
                    tsMailMoveFolder.Visible = False
                    tsMailCopyFolder.Visible = True
                    tsMailNewFolder.Visible = True
                    tsMailNewFolder.Enabled = True
                    tsMailEmptyItems.Visible = False
                ElseIf oNode.Tag = 12 Then
                    tsMailRenameFolder.Visible = False
                    tsMailDeleteFolder.Visible = False
                    tsMailMoveFolder.Visible = False
                    tsMailCopyFolder.Visible = False
                    tsMailNewFolder.Visible = False
                    tsMailEmptyItems.Visible = False
                Else
                    ' For other tags the folder row decides the items. A folder whose fld_Parent
                    ' is 12 cannot get a new subfolder, a move or a copy. If GetOutFolders returns
                    ' Nothing, those items keep their earlier state, and an empty table ends in
                    ' the Catch with "52:".
                    dtMy = OutlookDB.GetOutFolders(oNode.Tag)
                    If Not dtMy Is Nothing Then
                        If dtMy.Rows(0)("fld_Parent") = 12 Then
                            tsMailNewFolder.Enabled = False
                            tsMailMoveFolder.Visible = False
                            tsMailCopyFolder.Visible = False
                        Else
                            tsMailNewFolder.Enabled = True
                            tsMailNewFolder.Visible = True
                            tsMailMoveFolder.Visible = True
                            tsMailCopyFolder.Visible = True
                        End If
                    End If
                    tsMailRenameFolder.Visible = True
                    tsMailDeleteFolder.Visible = True
                End If


                If Not oNode Is Nothing Then
                    ' This second pass sets Enabled by tag, on top of the visibility set above.
                    ' Example: tag 7 leaves Rename, Delete and Move visible but disabled and shows
                    ' Empty Items. Tag 12 enables the hidden items, because 12 is above 9.
                    If oNode.Tag <= 9 Then
                        tsMailRenameFolder.Enabled = False
                        tsMailDeleteFolder.Enabled = False
                        tsMailMoveFolder.Enabled = False
                        If oNode.Tag = 7 Then
                            tsMailEmptyItems.Visible = True
                        Else
                            tsMailEmptyItems.Visible = False
                        End If
                    Else
                        tsMailRenameFolder.Enabled = True
                        tsMailDeleteFolder.Enabled = True
                        tsMailMoveFolder.Enabled = True
                    End If
                End If

            ElseIf Not treeViewMailFavs.SelectedNode Is Nothing Then
                ' Reached only when no mail folder node is under the cursor and the favourites
                ' tree has a selection. The favourites tree is then hit-tested at the cursor, and
                ' a hit allows only Copy and New Folder.
                oPoint = treeViewMailFavs.PointToClient(MousePosition)

                oNode = treeViewMailFavs.GetNodeAt(oPoint)
                If Not oNode Is Nothing Then
                    tsMailRenameFolder.Visible = False
                    tsMailDeleteFolder.Visible = False
                    tsMailMoveFolder.Visible = False

                    tsMailCopyFolder.Visible = True
                    tsMailNewFolder.Visible = True
                    tsMailNewFolder.Enabled = True
                    tsMailEmptyItems.Visible = False
                End If
            ElseIf Not trContactsFolders.SelectedNode Is Nothing Then
                ' The contacts tree uses its selected node rather than a cursor hit-test, so the
                ' menu follows the selection even when the click lands elsewhere.
                oNode = trContactsFolders.SelectedNode

                If Not oNode Is Nothing Then
                    If Not trContactsFolders.SelectedNode.Tag Is Nothing Then
                        ' For tags 1 and 2 the Enabled flags are not touched. Any contacts folder
                        ' other than 1, 2 or 12 shows every item, with Move left disabled.
                        If oNode.Tag = 2 Or oNode.Tag = 1 Then
                            tsMailRenameFolder.Visible = False
                            tsMailDeleteFolder.Visible = False
                            tsMailMoveFolder.Visible = False
                            tsMailCopyFolder.Visible = True
                            tsMailNewFolder.Visible = True
                            tsMailNewFolder.Enabled = True
                            tsMailEmptyItems.Visible = False
                        ElseIf oNode.Tag = 12 Then
                            tsMailNewFolder.Visible = False
                            tsMailEmptyItems.Visible = False
                        Else
                            tsMailRenameFolder.Visible = True
                            tsMailDeleteFolder.Visible = True
                            tsMailMoveFolder.Visible = True
                            tsMailCopyFolder.Visible = True

                            tsMailRenameFolder.Enabled = True
                            tsMailDeleteFolder.Enabled = True
                            tsMailMoveFolder.Enabled = False

                            tsMailNewFolder.Visible = True
                            tsMailNewFolder.Enabled = True
                            tsMailEmptyItems.Visible = False

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("52:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Every item is shown first, and all are hidden when nothing is selected. With exactly one
    ''' selection, items 8 and 9 are swapped by the message's msgRead value: read hides 8 and shows
    ''' 9. A multi-selection leaves both visible.
    ''' </summary>
    Private Sub cmnuItemMessageProperties_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            Dim ptThePoint As Point

            ptThePoint = New Point(MousePosition.X, MousePosition.Y)
            ptThePoint = lstViewMessages.PointToClient(ptThePoint)

            For Each itm In cmnuItemMessageProperties.Items
                itm.Visible = True
            Next

            If lstViewMessages.SelectedItems.Count = 0 Then
                For Each itm In cmnuItemMessageProperties.Items
                    itm.Visible = False
                Next
            End If

            If Not lstViewMessages.SelectedItems Is Nothing AndAlso lstViewMessages.SelectedItems.Count = 1 Then
                Dim intLastSelectedIndex As Integer = lstViewMessages.SelectedItems(0).Index
                Dim intNoMsgID As Integer = lstViewMessages.SelectedItems(0).Tag
                If OutlookDB.GetOneMessage(intNoMsgID).Rows(0)("msgRead") = True Then
                    cmnuItemMessageProperties.Items(8).Visible = False
                    cmnuItemMessageProperties.Items(9).Visible = True
                Else
                    cmnuItemMessageProperties.Items(8).Visible = True
                    cmnuItemMessageProperties.Items(9).Visible = False

                End If
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("53:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Expands only the selected node's direct children. Nothing happens when the mail tree has no
    ''' selection.
    ''' </summary>
    Private Sub cmnuItemOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not treeViewMailFolders.SelectedNode Is Nothing Then
                treeViewMailFolders.SelectedNode.Expand()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("54:" & ex.Message)
        End Try

    End Sub

    Private Sub cmnuItemFindFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the find dialog modally, so the main form waits until it closes.
            frmFindMessage.ShowDialog()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("55:" & ex.Message)
        End Try

    End Sub

    Private Sub cmnuItemNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The menu command follows the button's path, including its three-tree order and the
            ' dialog preset.
            btnNewFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the node's Tag in intFolderID and prefills the dialog with the current name, fully
    ''' selected. It sets bolflag, shows the dialog modally, and then reads strFolderName. An empty
    ''' name leaves the folder unchanged.
    ''' </summary>
    Private Sub cmnuItemRenameFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not treeViewMailFolders.SelectedNode Is Nothing Then
                intFolderID = treeViewMailFolders.SelectedNode.Tag ' Current selected folderID
                frmNewOutlookFolder.txtFolderName.Text = treeViewMailFolders.SelectedNode.Text
                frmNewOutlookFolder.txtFolderName.SelectAll()
                frmNewOutlookFolder.txtFolderName.Focus()
                frmNewOutlookFolder.bolflag = True
                frmNewOutlookFolder.ShowDialog()
                Dim strNewName As String

                strNewName = frmNewOutlookFolder.strFolderName

                If strNewName <> "" Then
                    ' The tag is checked only after the user has typed a name. Example: tag 5
                    ' shows the key-28 warning and exits, while tag 10 is renamed and the trees
                    ' reload.
                    If CInt(treeViewMailFolders.SelectedNode.Tag) <= 9 Then
                        MessageBox.Show(objGlobalKeys.GetKey(28, EVVENIXLanguage.Nothing).Replace("###", vbCr),
                                        "Microsoft Outlook 2010", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Else
                        OutlookDB.RenameFolder(treeViewMailFolders.SelectedNode.Tag, strNewName)
                        LoadFolders(True)
                    End If
                End If
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("57:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Runs the button's delete path. DeleteFolder errors are reported there with "50:", so this
    ''' Catch sees only errors raised outside that inner handler.
    ''' </summary>
    Private Sub cmnuItemDeleteFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            btnProcedureDeleteFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("58:" & ex.Message)
        End Try
    End Sub
End Class
