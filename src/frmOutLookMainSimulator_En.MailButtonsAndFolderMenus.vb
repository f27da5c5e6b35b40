' Handles the mail pane's buttons and menus: deleting messages, toggling read state, moving a
' sender's messages to folder 9 and one message back to folder 4, and creating, renaming and
' inspecting folders. Most handlers take a message code from the selected list item's Tag or a
' folder ID from a tree node's Tag. They change the data through OutlookDB, then rebuild the view
' with FillMessages or LoadFolders. intMessageFolder holds the folder the list is showing. Shared
' helpers rebuild panels on the default form instance and set a list subitem's image through a
' native LVM_SETITEM message. Most handlers send caught exceptions to objEx.DoMyExceptionEvent
' with a numeric prefix.
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Ribbon
Imports ComponentFactory.Krypton.Navigator
Imports System.Runtime.InteropServices
Imports GARRIVELSoeChart
Imports GARRIVELSoePivotChart
Imports GARRIVELSoeGrid
Imports weblink2
Imports AlbeTia.Protocols

Partial Public Class frmOutLookMainSimulator_En
    Inherits KryptonForm

#Region "Messages Management"

    ''' <summary>
    ''' Deletes every selected message after a Yes/No prompt. In folder 7 it uses prompt key 41 and
    ''' passes True to DeleteMsg; in any other folder it uses key 19 and passes False. Only the list
    ''' items' Tags are used as message codes.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs)
        Try
            Dim intLastSearchedIndex As Integer
            Dim intRow As Integer
            ' SelectedItems(0) throws when nothing is selected, and the Catch reports that as
            ' error 42. The saved Index lets FillMessages reopen the list near the same position.
            intLastSearchedIndex = lstViewMessages.SelectedItems(0).Index
            intRow = lstViewMessages.SelectedItems(0).Tag
            If intMessageFolder = 7 Then
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(41, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = DialogResult.Yes Then
                    For Each lvMsg As ListViewItem In lstViewMessages.SelectedItems
                        OutlookDB.DeleteMsg(lvMsg.Tag, True)
                    Next
                End If
            Else
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(19, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = DialogResult.Yes Then
                    For Each lvMsg As ListViewItem In lstViewMessages.SelectedItems
                        OutlookDB.DeleteMsg(lvMsg.Tag, False)
                    Next
                End If
            End If
            ' The refresh runs whether the user answered Yes or No. After it, the follow-up sender
            ' buttons are rebuilt from the database so they match the changed data.
            FillMessages(intMessageFolder, intLastSearchedIndex)
            checkToOpen()
            CreateToolsCalendarEmailsButtons()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("42:" & ex.Message)
        End Try
    End Sub

    Private Sub btnAddressBook_Click(sender As Object, e As EventArgs)
        Try
            frmAddressBook.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("43:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so it acts on the default form instance. It clears the search-folders flag, shows
    ''' the search box and disposes every UserControl in pnlListViewMessages, then docks a new home
    ''' contact button panel in their place. Exceptions are swallowed, so a failure leaves the panel
    ''' as far as it got.
    ''' </summary>
    Public Shared Sub DeleteUserControlHomeContactDetailButtons()
        Try
            frmOutLookMainSimulator_En.bolSearhFolders = False
            frmOutLookMainSimulator_En.txtSearch.Visible = True
            For Each page As Object In frmOutLookMainSimulator_En.pnlListViewMessages.Controls
                If TypeOf page Is UserControl Then
                    page.dispose()
                End If
            Next
            ' A new instance is made on each call, so the panel never holds more than the one
            ' control added here plus any non-UserControl children.
            Dim homeContactDetailButtons As New UserControlHomeContactDetailButtons_En

            homeContactDetailButtons.Dock = DockStyle.Fill
            frmOutLookMainSimulator_En.pnlListViewMessages.Controls.Add(homeContactDetailButtons)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the follow-up column in SplitContainerToolsInbox.Panel2. It queries
    ''' getFollowUpMessages and drops the old TableLayoutPanel. It then adds a one-column panel
    ''' holding one low-profile check button per row, labelled with that row's msgFrom. For example,
    ''' three rows give btnToolsCalendarEmails0 to btnToolsCalendarEmails2, tagged 0 to 2.
    ''' </summary>
    Public Shared Sub CreateToolsCalendarEmailsButtons()
        Try
            Dim dt As DataTable = OutlookDB.getFollowUpMessages()

            Dim rowscount As Integer = dt.Rows.Count
            Dim tableLytPnl = New TableLayoutPanel()
            ' ToArray takes a snapshot first. Disposing a control removes it from Panel2.Controls,
            ' and the loop must not change the collection it is enumerating.
            For Each ctl As Control In frmOutLookMainSimulator_En.SplitContainerToolsInbox.Panel2.Controls.OfType(Of TableLayoutPanel).ToArray()
                ctl.Dispose()
            Next
            tableLytPnl.ColumnCount = 1
            ' With no follow-up rows, RowCount is 0 and the loop below does not run, so an empty
            ' panel is still added.
            tableLytPnl.RowCount = rowscount
            tableLytPnl.Dock = DockStyle.Fill
            tableLytPnl.AutoScroll = True
            tableLytPnl.RightToLeft = System.Windows.Forms.RightToLeft.No
            frmOutLookMainSimulator_En.SplitContainerToolsInbox.Panel2.Controls.Add(tableLytPnl)
            For index As Integer = 0 To rowscount - 1
                Dim btnCheckBackEmail = New KryptonCheckButton
                btnCheckBackEmail.Name = "btnToolsCalendarEmails" & index
                btnCheckBackEmail.Dock = DockStyle.Fill
                ' The Tag is the row's position in the query result, not a message code, so it
                ' only matches dt while the data is unchanged.
                btnCheckBackEmail.Tag = index
                btnCheckBackEmail.Text = dt.Rows(index).Item("msgFrom")
                btnCheckBackEmail.ButtonStyle = ButtonStyle.LowProfile
                tableLytPnl.Controls.Add(btnCheckBackEmail)
            Next
        Catch ex As Exception
            frmOutLookMainSimulator_En.objEx.DoMyExceptionEvent("44:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Toggles one message's read state. It reads msgRead through GetOneMessage and calls
    ''' MarkAsUnread when the flag is set, or ReadMsg when it is clear. It then refills the list at
    ''' the same index. With zero or several items selected, the Count test skips everything.
    ''' </summary>
    Private Sub btnUnreadRead_Click(sender As Object, e As EventArgs)
        Try
            If Not lstViewMessages.SelectedItems Is Nothing AndAlso lstViewMessages.SelectedItems.Count = 1 Then
                Dim intLastSearchedIndex As Integer
                Dim intRow As Integer
                intLastSearchedIndex = lstViewMessages.SelectedItems(0).Index
                intRow = lstViewMessages.SelectedItems(0).Tag
                Dim Dt As DataTable = OutlookDB.GetOneMessage(intRow)
                ' The cell is compared with True through late binding; a DBNull value here would
                ' throw and be reported as error 45.
                If Dt.Rows(0).Item("msgRead") = True Then
                    OutlookDB.MarkAsUnread(intRow)
                Else
                    OutlookDB.ReadMsg(intRow)
                End If

                FillMessages(intMessageFolder, intLastSearchedIndex)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("45:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the selected message's sender to folder 9. Prompt key 34 has "@@@" replaced by the
    ''' sender name and "###" by a carriage return. If the message is already in folder 9, the user
    ''' is warned and nothing moves. Otherwise the message is moved and removed from the list, and
    ''' then matching messages still listed are moved as well.
    ''' </summary>
    Private Sub ToolStripcmsHomeCleanJunk1_Click(sender As Object, e As EventArgs)
        Try
            Dim intMsgCode As Integer = lstViewMessages.SelectedItems(0).Tag
            Dim strSenderName As String = OutlookDB.GetOneMessage(intMsgCode).Rows(0).Item("msgFrom")
            If EVVENIXMessage.Show(objGlobalKeys.GetKey(34, EVVENIXLanguage.[Nothing]).Replace("@@@", strSenderName).Replace("###", vbCr), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = DialogResult.Yes Then
                If OutlookDB.GetOneMessage(intMsgCode).Rows(0).Item("msgFolder") = 9 Then
                    EVVENIXMessage.Show("This sender is blocked previously", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterParent, False, "Message")
                    Exit Sub
                Else
                    OutlookDB.ChangeMsgFolder(9, intMsgCode)
                    ' The selected row is removed before the scan, so the loop below sees only the
                    ' other rows.
                    lstViewMessages.Items.RemoveAt(Me.lstViewMessages.SelectedIndices(0))
                    ' The loop counts down because RemoveAt shifts only the rows after the removed
                    ' one. Going backward, every remaining row is still visited exactly once. For
                    ' example, with rows 0 to 4, removing row 3 leaves rows 2, 1 and 0 in place
                    ' for the next steps.
                    For intI = lstViewMessages.Items.Count - 1 To 0 Step -1
                        ' Assumes column 0 holds the sender name; the row's Tag is the message
                        ' code. Matching is by exact display text, so every listed message showing
                        ' the same sender name is moved too.
                        If lstViewMessages.Items.Item(intI).SubItems(0).Text = strSenderName Then
                            OutlookDB.ChangeMsgFolder(9, lstViewMessages.Items.Item(intI).Tag)
                            lstViewMessages.Items.RemoveAt(intI)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("46:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves only the selected message to folder 4 after a Yes/No prompt, and removes its row from
    ''' the current list. Other messages from the same sender stay where they are, unlike the
    ''' handler above.
    ''' </summary>
    Private Sub ToolStripcmsHomeCleanJunk2_Click(sender As Object, e As EventArgs)
        Try
            Dim intMsgCode As Integer = lstViewMessages.SelectedItems(0).Tag
            Dim strSenderName As String = OutlookDB.GetOneMessage(intMsgCode).Rows(0).Item("msgFrom")
            Dim returnMsgTxt As String = objGlobalKeys.GetKey(34, EVVENIXLanguage.[Nothing]).Replace("@@@", strSenderName).Replace("###", vbCr)
            If EVVENIXMessage.Show("When you unblock this message the program will return it to the Inbox", MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = DialogResult.Yes Then

                ' The message goes to folder 4; the current folder stays the one the list was
                ' showing, so later refreshes through intMessageFolder reload that folder.
                OutlookDB.ChangeMsgFolder(4, intMsgCode)
                lstViewMessages.Items.RemoveAt(Me.lstViewMessages.SelectedIndices(0))

            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("47:" & ex.Message)
        End Try
    End Sub
#End Region
#Region "Messages ListView Management"
    ''' <summary>
    ''' Fills an LVITEM for row index and subitem subItemIndex. The mask is LVIF_IMAGE, so the
    ''' native control applies only iImage and ignores the other fields. Exceptions are swallowed,
    ''' so a failed call changes nothing and reports nothing.
    ''' </summary>
    Friend Shared Sub ListView_SetSubItemImageIndex(ByVal hwnd As IntPtr, ByVal index As Integer, ByVal subItemIndex As Integer, ByVal imageIndex As Integer)
        Try
            Dim lvi As New LVITEM()
            lvi.iItem = index
            lvi.subItem = subItemIndex
            lvi.iImage = imageIndex
            lvi.mask = LVIF_IMAGE
            frmOutLookMainSimulator_En.ListView_SetItem(hwnd, lvi)
        Catch ex As Exception

        End Try

    End Sub



    ''' <summary>
    ''' LVM_SETITEM returns nonzero on success, which becomes True here. If an exception is caught,
    ''' the function reaches End Function without a Return, so it yields False, the default Boolean.
    ''' </summary>
    Friend Shared Function ListView_SetItem(ByVal hwnd As IntPtr, ByRef lvi As LVITEM) As Boolean
        Try
            Return frmOutLookMainSimulator_En.SendMessage(hwnd, LVM_SETITEM, IntPtr.Zero, lvi) <> 0
        Catch ex As Exception

        End Try

    End Function


#End Region
#Region "Folders Management"
    ''' <summary>
    ''' Checks three trees in a fixed order: mail folders, then favourites, then contact folders.
    ''' Only the first tree with a selected node is used. That node's Tag goes into intNodeID, and
    ''' frmFolder opens modally with its contents-type combo preset to index 3. Afterwards the
    ''' folders reload, the saved node is selected again and messages for intNodeID are filled from
    ''' index 0.
    ''' </summary>
    Private Sub btnNewFolder_Click(sender As Object, e As EventArgs)
        Try
            ' "X Is Nothing = False" is evaluated left to right as "(X Is Nothing) = False", so
            ' the branch runs when a node is selected.
            If treeViewMailFolders.SelectedNode Is Nothing = False Then
                Dim tnSelectedNode As New TreeNode()
                Dim bolFlag As Boolean

                intNodeID = treeViewMailFolders.SelectedNode.Tag
                ' The node reference is kept before LoadFolders runs, so the same TreeNode object
                ' can be reselected once the reload is done.
                tnSelectedNode = treeViewMailFolders.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 3
                frmFolder.ShowDialog()
                bolFlag = True
                LoadFolders(bolFlag)
                treeViewMailFolders.SelectedNode = tnSelectedNode
                FillMessages(intNodeID, 0)
            ElseIf treeViewMailFavs.SelectedNode Is Nothing = False Then
                Dim tnSelectedNode As New TreeNode()
                Dim bolFlag As Boolean

                intNodeID = treeViewMailFavs.SelectedNode.Tag
                tnSelectedNode = treeViewMailFavs.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 3
                frmFolder.ShowDialog()
                bolFlag = True
                LoadFolders(bolFlag)
                treeViewMailFavs.SelectedNode = tnSelectedNode
                FillMessages(intNodeID, 0)
            ElseIf trContactsFolders.SelectedNode Is Nothing = False Then
                Dim tnSelectedNode As New TreeNode()
                Dim bolFlag As Boolean

                intNodeID = trContactsFolders.SelectedNode.Tag
                tnSelectedNode = trContactsFolders.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 3
                frmFolder.ShowDialog()
                bolFlag = True
                LoadFolders(bolFlag)
                trContactsFolders.SelectedNode = tnSelectedNode
                FillMessages(intNodeID, 0)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
    End Sub

    Private Sub btnProcedureRenameFolder_Click(sender As Object, e As EventArgs)
        Try
            cmnuItemRenameFolder_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("49:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception inside DeleteFolder is caught here as error 50. The menu handler that calls
    ''' this one only reports errors that escape this handler.
    ''' </summary>
    Private Sub btnProcedureDeleteFolder_Click(sender As Object, e As EventArgs)
        Try
            DeleteFolder()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("50:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every unread message in intMessageFolder as read, passing column 0 of each row as the
    ''' message code, then refills from index 0. The selected mail-folder node is only a gate; the
    ''' folder used is intMessageFolder, not that node's Tag.
    ''' </summary>
    Private Sub btnCleanMarkRead_Click(sender As Object, e As EventArgs)
        Try
            If treeViewMailFolders.SelectedNode Is Nothing = False Then
                Dim Dt As DataTable = OutlookDB.GetUnreadedMessages(intMessageFolder)
                For Rn As Integer = 0 To Dt.Rows.Count - 1
                    OutlookDB.ReadMsg(Dt.Rows(Rn)(0))
                Next
                FillMessages(intMessageFolder, 0)
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("51:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' txtFolderName is hidden before the Try, so it is hidden even if the rest fails. When the
    ''' cursor is over a favourites node, rename, delete and move are disabled and three bulk items
    ''' are hidden. Nothing here enables or shows them again, so they stay that way until other code
    ''' resets them.
    ''' </summary>
    Private Sub cmnuFolderOptions_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
        txtFolderName.Visible = False
        Try

            Dim Pnt As Point
            Pnt = treeViewMailFavs.PointToClient(MousePosition)
            If treeViewMailFavs.GetNodeAt(Pnt) Is Nothing = False Then
                cmnuItemRenameFolder.Enabled = False
                cmnuItemDeleteFolder.Enabled = False
                cmnuItemMoveFolder.Enabled = False
                cmnuMarkAllAsRead.Visible = False
                cmnuCleanUp.Visible = False
                cmnuDeleteAll.Visible = False
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("52:" & ex.Message)
        End Try
    End Sub
#End Region
#Region "Context Menus Opening > ContextMenuStrip Mail Folders Opening"

    ''' <summary>
    ''' Sets the folder menu for the node under the cursor in the mail tree. Failing that, it uses
    ''' the favourites tree, then the selected contacts node. In the mail tree, Tags 2 and 3 keep
    ''' only New Folder and Copy, and Tag 12 hides every action. Other Tags depend on the folder's
    ''' fld_Parent. For example, a folder with Tag 15 and parent 12 gets New Folder disabled, Move
    ''' and Copy hidden, and Rename and Delete shown and enabled.
    ''' </summary>
    Private Sub cmsMailFolders_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
        txtFolderName.Visible = False
        txtContactFolderName.Visible = False
        Try
            Dim Pnt As Point
            Dim Nd As TreeNode
            Dim Dt As DataTable
            Pnt = treeViewMailFolders.PointToClient(MousePosition)
            Nd = treeViewMailFolders.GetNodeAt(Pnt)
            If Nd Is Nothing = False Then
                tsMailRenameFolder.Visible = True
                tsMailDeleteFolder.Visible = True
                tsMailMoveFolder.Visible = True
                ' Tags 2 and 3 allow only New Folder and Copy. Tag 12 hides every folder action.
                If Nd.Tag = 2 Or Nd.Tag = 3 Then
                    tsMailRenameFolder.Visible = False
                    tsMailDeleteFolder.Visible = False
                    tsMailMoveFolder.Visible = False
                    tsMailCopyFolder.Visible = True
                    tsMailNewFolder.Visible = True
                    tsMailNewFolder.Enabled = True
                    tsMailEmptyItems.Visible = False
                ElseIf Nd.Tag = 12 Then
                    tsMailRenameFolder.Visible = False
                    tsMailDeleteFolder.Visible = False
                    tsMailMoveFolder.Visible = False
                    tsMailCopyFolder.Visible = False
                    tsMailNewFolder.Visible = False
                    tsMailEmptyItems.Visible = False
                Else
                    ' Rows(0) expects at least one row for the folder. An empty table throws,
                    ' which is reported as error 52 and leaves the menu as already set.
                    Dt = OutlookDB.GetOutFolders(Nd.Tag)
                    If Dt Is Nothing = False Then
                        If Dt.Rows(0).Item("fld_Parent") = 12 Then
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

                If Nd Is Nothing = False Then
                    ' Every path here sets Enabled on all three items. Enabled and Visible persist
                    ' between openings, so states from an earlier node must be overwritten. Tag 7
                    ' is the only Tag at or below 9 that shows Empty Items.
                    If Nd.Tag <= 9 Then
                        tsMailRenameFolder.Enabled = False
                        tsMailDeleteFolder.Enabled = False
                        tsMailMoveFolder.Enabled = False
                        If Nd.Tag = 7 Then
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

            ElseIf treeViewMailFavs.SelectedNode Is Nothing = False Then
                Pnt = treeViewMailFavs.PointToClient(MousePosition)
                Nd = treeViewMailFavs.GetNodeAt(Pnt)
                If Nd Is Nothing = False Then
                    tsMailRenameFolder.Visible = False
                    tsMailDeleteFolder.Visible = False
                    tsMailMoveFolder.Visible = False
                    tsMailCopyFolder.Visible = True
                    tsMailNewFolder.Visible = True
                    tsMailNewFolder.Enabled = True
                    tsMailEmptyItems.Visible = False
                End If
            ElseIf trContactsFolders.SelectedNode Is Nothing = False Then
                Nd = trContactsFolders.SelectedNode
                If trContactsFolders.SelectedNode.Tag Is Nothing = False Then
                    If Nd.Tag = 2 Or Nd.Tag = 1 Then
                        tsMailRenameFolder.Visible = False
                        tsMailDeleteFolder.Visible = False
                        tsMailMoveFolder.Visible = False
                        tsMailCopyFolder.Visible = True

                        tsMailNewFolder.Visible = True
                        tsMailNewFolder.Enabled = True
                        tsMailEmptyItems.Visible = False
                    ElseIf Nd.Tag = 12 Then
                        tsMailNewFolder.Visible = False
                        tsMailEmptyItems.Visible = False
                    Else

                        tsMailRenameFolder.Visible = True
                        tsMailDeleteFolder.Visible = True
                        tsMailMoveFolder.Visible = True
                        tsMailCopyFolder.Visible = True

                        tsMailRenameFolder.Enabled = True
                        tsMailDeleteFolder.Enabled = True
                        ' For other contact folders, Move is shown but disabled, while Rename,
                        ' Delete, Copy and New Folder are shown and enabled.
                        tsMailMoveFolder.Enabled = False
                        tsMailNewFolder.Visible = True
                        tsMailNewFolder.Enabled = True
                        tsMailEmptyItems.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("52:" & ex.Message)
        End Try
    End Sub

#End Region
#Region "Properties Folder Opening"

    ''' <summary>
    ''' Shows every item first, then hides them all when nothing is selected. With exactly one
    ''' message selected, items 8 and 9 toggle on msgRead: a read message hides item 8 and shows
    ''' item 9, and an unread one does the reverse. The code depends on those two fixed positions in
    ''' the menu. With several messages selected, every item, including both 8 and 9, stays visible.
    ''' </summary>
    Private Sub cmnuItemMessageProperties_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Try
            Dim Pnt As Point
            Pnt = New Point(MousePosition.X, MousePosition.Y)
            Pnt = lstViewMessages.PointToClient(Pnt)

            For Each TSI As Object In cmnuItemMessageProperties.Items
                TSI.Visible = True
            Next
            If lstViewMessages.SelectedItems.Count = 0 Then
                For Each TSI As Object In cmnuItemMessageProperties.Items
                    TSI.Visible = False
                Next
            End If

            If Not lstViewMessages.SelectedItems Is Nothing AndAlso lstViewMessages.SelectedItems.Count = 1 Then
                Dim intLastSearchedIndex As Integer
                Dim Dt As DataTable
                intLastSearchedIndex = lstViewMessages.SelectedItems(0).Index
                Dim intRow As Integer
                intRow = lstViewMessages.SelectedItems(0).Tag
                Dt = OutlookDB.GetOneMessage(intRow)
                If Dt.Rows(0).Item("msgRead") = True Then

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

#End Region


#Region "Context Menus Click > ContextMenuStrip Mail Folders  > ToolStripMenuItem Open"

    Private Sub cmnuItemOpenFolder_Click(sender As Object, e As EventArgs)


    End Sub

#End Region
#Region "Context Menus Click > ContextMenuStrip Mail Folders  > ToolStripMenuItem Find"

    ''' <summary>
    ''' Opens the find dialog modally, so the main form waits until it closes.
    ''' </summary>
    Private Sub cmnuItemFindFolder_Click(sender As Object, e As EventArgs)
        Try
            frmFindMessage.ShowDialog()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("55:" & ex.Message)
        End Try
    End Sub

#End Region
#Region "Context Menus Click > ContextMenuStrip Mail Folders   > ToolStripMenuItem New Folder"

    ''' <summary>
    ''' Reuses the New Folder button logic, including its tree priority order.
    ''' </summary>
    Private Sub cmnuItemNewFolder_Click(sender As Object, e As EventArgs)
        Try
            btnNewFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try
    End Sub

#End Region
#Region "Context Menus Click > ContextMenuStrip Mail Folders  > ToolStripMenuItem Rename"

    ''' <summary>
    ''' Renames a folder in the mail-folder tree only. The dialog opens with the current name
    ''' selected and bolflag set to True. After the modal dialog closes, strFolderName is read back,
    ''' and an empty name means cancel. The Tag-9 limit is checked only after the dialog: the user
    ''' can type a name, but Tags up to 9 get message key 28 instead of a rename.
    ''' </summary>
    Private Sub cmnuItemRenameFolder_Click(sender As Object, e As EventArgs)
        Try
            Dim strFolderName As String
            If treeViewMailFolders.SelectedNode Is Nothing = False Then

                intFolderID = treeViewMailFolders.SelectedNode.Tag
                frmNewOutlookFolder.txtFolderName.Text = treeViewMailFolders.SelectedNode.Text
                frmNewOutlookFolder.txtFolderName.SelectAll()
                frmNewOutlookFolder.txtFolderName.Focus()
                frmNewOutlookFolder.bolflag = True
                frmNewOutlookFolder.ShowDialog()
                strFolderName = frmNewOutlookFolder.strFolderName
                If strFolderName <> "" Then
                    ' CInt turns the Object Tag into an Integer before comparing. A Tag that
                    ' cannot convert throws and is reported as error 57.
                    If CInt(treeViewMailFolders.SelectedNode.Tag) <= 9 Then
                        MessageBox.Show(objGlobalKeys.GetKey(28, EVVENIXLanguage.[Nothing]).Replace("###", vbCr), "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        OutlookDB.RenameFolder(treeViewMailFolders.SelectedNode.Tag, strFolderName)
                        Dim bolFlag As Boolean = True
                        LoadFolders(bolFlag)
                    End If
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("57:" & ex.Message)
        End Try
    End Sub

#End Region
#Region "Context Menus Click > ContextMenuStrip Mail Folders  > ToolStripMenuItem Delete"

    ''' <summary>
    ''' Shares the Delete button path, so both routes end in the same DeleteFolder call.
    ''' </summary>
    Private Sub cmnuItemDeleteFolder_Click(sender As Object, e As EventArgs)
        Try
            btnProcedureDeleteFolder_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("58:" & ex.Message)
        End Try
    End Sub

#End Region
#Region "Context Menus Click > ContextMenuStrip Mail Folders  > ToolStripMenuItem Properties"

    ''' <summary>
    ''' Uses the mail-folder tree's selected node with no Nothing check; with no selection the
    ''' access throws, reported as error 59. intFolderID and strFolderName are set before
    ''' frmEditProperties opens modally. Folders reload after it closes whether or not anything
    ''' changed.
    ''' </summary>
    Private Sub cmnuItemPropertiesFolder_Click(sender As Object, e As EventArgs)
        Try
            intFolderID = treeViewMailFolders.SelectedNode.Tag
            strFolderName = treeViewMailFolders.SelectedNode.Text
            frmEditProperties.ShowDialog()
            Dim bolFlag As Boolean = True
            LoadFolders(bolFlag)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("59:" & ex.Message)
        End Try
    End Sub

#End Region

End Class
