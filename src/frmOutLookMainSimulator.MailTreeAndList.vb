' Drives the mail view of the main simulator window: picking a folder in either folder tree fills
' the message list, and selecting a message fills the preview labels and body. Folder names in
' English or Arabic map to fixed folder numbers 4 to 9; other nodes give their number through Tag.
' Dragging messages from the list drops them onto a tree node as a semicolon-ended ID string, and
' the drop moves each one. The shared flag bolActiveSelect lets drag hover change the tree
' selection without reloading the list. The reply and forward buttons open the compose form filled
' from the selected message.
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Ribbon
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' When False, the next AfterSelect or Click skips the reload and then sets it back to True, so
    ''' it holds off exactly one selection. DragOver clears it while it moves the highlight.
    ''' </summary>
    Dim bolActiveSelect As Boolean
    ''' <summary>
    ''' Row index of the message last opened by double-click, taken before the list is refilled.
    ''' </summary>
    Private intMessageIndex As Int32
    ''' <summary>
    ''' Chooses which tree Click reads its node from: True for treeViewMailFolders, False for
    ''' treeViewMailFavs.
    ''' </summary>
    Private bolTreeViewMailFolders As Boolean
    Private WithEvents cmsNewItems As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' MouseClick swaps this menu and cmnuItemMessageProperties in as the list's context menu,
    ''' depending on the column clicked.
    ''' </summary>
    Friend WithEvents cmsHomeTagsFollowUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents rtbMessageBody As System.Windows.Forms.RichTextBox
    Friend WithEvents cmnuItemMessageProperties As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Folder selection by keyboard or code: clears the list and preview, sets the search hint,
    ''' loads the folder's messages and records it in intMessageFolder, then calls checkToOpen.
    ''' </summary>
    Private Sub treeViewMailFolders_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        Try
            If (bolActiveSelect = True) Then
                Me.Text = "Microsoft OutLook-trainee@mailbox.example"
                lstViewMessages.Items.Clear()
                rtbMessageBody.Text = ""
                txtSearch.Text = "Search " & e.Node.Text & " (Ctrl + E)"

                Select Case e.Node.Text
                    ' Root nodes match here and load nothing, so only the title and search hint
                    ' change.
                    Case "Outlook", "Local Folders", "مجلدات محليه"

                    ' Each English folder name is paired with an Arabic label, and both give the
                    ' same folder number, e.g. Inbox gives 4.
                    Case "Inbox", "علبة الوارد"
                        FillMessages(4, 0)
                        intMessageFolder = 4
                    Case "Outbox", "علبة الصادر"
                        FillMessages(5, 0)
                        intMessageFolder = 5
                    Case "Sent Items", "العناصر المرسلة"
                        FillMessages(6, 0)
                        intMessageFolder = 6
                    Case "Deleted Items", "العناصر المحذوفة"
                        FillMessages(7, 0)
                        intMessageFolder = 7
                    Case "Drafts", "المسودات"
                        FillMessages(8, 0)
                        intMessageFolder = 8
                    Case "Junk-Email", "بريد إلكتروني غير هام"
                        FillMessages(9, 0)
                        intMessageFolder = 9
                    Case Else
                        ' Folders without a fixed name carry their folder number in the node's
                        ' Tag.
                        FillMessages(treeViewMailFolders.SelectedNode.Tag, 0)
                        intMessageFolder = treeViewMailFolders.SelectedNode.Tag
                End Select
                Me.Text = Me.Text & "-" & e.Node.Text
                checkToOpen()
            End If
            ' Set even when the reload was skipped, so a suppression never lasts past one
            ' selection.
            bolActiveSelect = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does the same as AfterSelect, but reads the node from whichever tree bolTreeViewMailFolders
    ''' names, so it also serves the favourites tree.
    ''' </summary>
    Private Sub treeViewMailFolders_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txtFolderName.Visible = False
        Try
            Dim strSelected As String
            If (bolActiveSelect = True) Then


                If bolTreeViewMailFolders = True Then
                    strSelected = treeViewMailFolders.SelectedNode.Text
                Else
                    strSelected = treeViewMailFavs.SelectedNode.Text
                End If

                Me.Text = "Microsoft OutLook-trainee@mailbox.example"
                lstViewMessages.Items.Clear()
                rtbMessageBody.Text = ""
                txtSearch.Text = "Search " & strSelected & " (Ctrl + E)"

                Select Case strSelected
                    Case "Outlook", "Local Folders", "مجلدات محليه"

                    Case "Inbox", "علبة الوارد"
                        FillMessages(4, 0)
                        intMessageFolder = 4
                    Case "Outbox", "علبة الصادر"
                        FillMessages(5, 0)
                        intMessageFolder = 5
                    Case "Sent Items", "العناصر المرسلة"
                        FillMessages(6, 0)
                        intMessageFolder = 6
                    Case "Deleted Items", "العناصر المحذوفة"
                        FillMessages(7, 0)
                        intMessageFolder = 7
                    Case "Drafts", "المسودات"
                        FillMessages(8, 0)
                        intMessageFolder = 8
                    Case "Junk-Email", "بريد إلكتروني غير هام"
                        FillMessages(9, 0)
                        intMessageFolder = 9
                    Case Else
                        If bolTreeViewMailFolders = True Then
                            FillMessages(treeViewMailFolders.SelectedNode.Tag, 0)
                            intMessageFolder = treeViewMailFolders.SelectedNode.Tag
                        Else
                            FillMessages(treeViewMailFavs.SelectedNode.Tag, 0)
                            intMessageFolder = treeViewMailFavs.SelectedNode.Tag
                        End If
                End Select
                Me.Text = Me.Text & "-" & strSelected
                checkToOpen()
            End If
            bolActiveSelect = True
            ' Put back to True, so the next click reads the main folder tree unless the flag is
            ' cleared again first.
            bolTreeViewMailFolders = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' While a drag hovers, the node under the cursor is selected and expanded. bolActiveSelect is
    ''' cleared around that so AfterSelect does not reload the list on every move.
    ''' </summary>
    Private Sub treeViewMailFolders_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim pt As Point = New Point(e.X, e.Y)
            ' DragEventArgs gives screen coordinates, and GetNodeAt needs client coordinates.
            pt = Me.treeViewMailFolders.PointToClient(pt)
            Dim currentNode As TreeNode = Me.treeViewMailFolders.GetNodeAt(pt)
            bolActiveSelect = False
            Me.treeViewMailFolders.SelectedNode = currentNode
            If currentNode IsNot Nothing Then currentNode.Expand()
            ' Move is offered only for string data whose source allows Move, which is what the
            ' list's DoDragDrop sends.
            If (e.Data.GetDataPresent(DataFormats.StringFormat) And (e.AllowedEffect = DragDropEffects.Move)) Then
                e.Effect = DragDropEffects.Move
            End If
            bolActiveSelect = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treeViewMailFolders_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try

            If (e.Data.GetDataPresent(DataFormats.StringFormat) And (e.AllowedEffect = DragDropEffects.Move)) Then
                Me.treeViewMailFolders.Focus()
                e.Effect = DragDropEffects.Move
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treeViewMailFolders_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyData = Keys.Delete Then
                DeleteFolderOrMessage()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treeViewMailFolders_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            conActiveControl = treeViewMailFolders
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treeViewMailFolders_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Drop target for messages dragged from the list. The payload is a string of IDs, each
    ''' followed by ';', e.g. "12;15;".
    ''' </summary>
    Private Sub treeViewMailFolders_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim strMsgIDS As String = ""
            If (e.Data.GetDataPresent(DataFormats.StringFormat)) Then
                strMsgIDS = CType(e.Data.GetData(DataFormats.Text), String).ToString()
            End If
            If strMsgIDS = "" Then Exit Sub

            Dim pt As Point = New Point(e.X, e.Y)
            pt = Me.treeViewMailFolders.PointToClient(pt)
            Dim currentNode As TreeNode = Me.treeViewMailFolders.GetNodeAt(pt)
            If currentNode Is Nothing Then Exit Sub
            ' A drop on folder 5 is refused. A drop on a node whose Tag is 3 or less opens a new
            ' message form instead of moving anything.
            If currentNode.Tag = 5 Then
                e.Effect = DragDropEffects.None
            ElseIf currentNode.Tag <= 3 Then
                Dim frm As New frmCreateMessageSimulator(eMessageState.New)
                frm.Show()
            Else
                ' Drops the trailing ';' so Split gives no empty last element: "12;15;" becomes
                ' "12;15", which splits to {"12","15"}, and each is moved to the target's Tag.
                strMsgIDS = Microsoft.VisualBasic.Left(strMsgIDS, Microsoft.VisualBasic.Len(strMsgIDS) - 1)
                Dim strMsgs() As String
                strMsgs = strMsgIDS.Split(";")

                For intH As Int32 = 0 To strMsgs.Length() - 1
                    OutlookDB.MoveMsg(CType(strMsgs(intH), Int32), CType(currentNode.Tag, Int32))
                Next
                ' SelectedNode is the drop target, because DragOver selected it, so the list
                ' refreshes to the folder that just received the messages.
                intMessageFolder = treeViewMailFolders.SelectedNode.Tag
                lstViewMessages.Focus()
                FillMessages(treeViewMailFolders.SelectedNode.Tag, 0)
            End If

        Catch ex As Exception
            ' Reports the error, then reloads the folder in intMessageFolder so the list shows any
            ' moves that finished before the failure.
            objEx.DoMyExceptionEvent(ex.Message)
            FillMessages(intMessageFolder, 0)
        End Try
    End Sub
    ''' <summary>
    ''' A click on column 2 gives the list the follow-up tags menu; any other column gives the
    ''' message properties menu. With no row selected, SelectedIndices(0) throws and the menu stays
    ''' as it was.
    ''' </summary>
    Private Sub lstViewMessages_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Dim dblItemX As Int32 = getClickedColumn(lstViewMessages, e.X)
            Dim intSelectedIndex As Int32 = lstViewMessages.SelectedIndices(0)
            Dim strSelectedValue As String = lstViewMessages.Items(intSelectedIndex).SubItems(dblItemX).Text

            If dblItemX = 2 Then
                Me.lstViewMessages.ContextMenuStrip = Me.cmsHomeTagsFollowUp
            Else
                Me.lstViewMessages.ContextMenuStrip = Me.cmnuItemMessageProperties
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps a client X coordinate to a column index using running width totals. With widths 100, 50
    ''' and 80 the totals are 100, 150 and 230, so X=120 gives 1. An X past the last total, or an
    ''' exception, gives 0.
    ''' </summary>
    Private Function getClickedColumn(ByVal pListView As ListView, ByVal pMouseX As Int32) As Integer
        Try
            Dim dblReturn As Int32
            Dim intIndex As Int32 = 0
            Dim dblIndex As Int32 = 0
            Dim intWidth As Int32 = 0
            Dim arrWidths As New List(Of Int32)
            Dim arrSumWidths As New List(Of Int32)
            With pListView
                For Each clm As ColumnHeader In pListView.Columns
                    arrWidths.Add(clm.Width)
                    intWidth = 0
                    ' Sums all widths added so far, so each entry of arrSumWidths is the right
                    ' edge of that column.
                    For i As Int32 = 0 To arrWidths.Count - 1
                        intWidth = intWidth + arrWidths(i)
                    Next
                    arrSumWidths.Add(intWidth)
                Next
            End With
            dblIndex = 0
            For Each a As Int32 In arrSumWidths
                ' The first column whose right edge is at or beyond X wins; an X exactly on an
                ' edge counts as the left column.
                If pMouseX <= a Then
                    intIndex = dblIndex
                    Exit For
                End If
                dblIndex = dblIndex + 1
            Next

            dblReturn = intIndex
            Return dblReturn
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' checkToOpen runs on every selection change. The preview is filled only when exactly one row
    ''' is selected, from the row's Tag ID looked up through GetOneMessage.
    ''' </summary>
    Private Sub lstViewMessages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            checkToOpen()

            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim intSelectedMsgID As Int32 = CType(lstViewMessages.SelectedItems(0).Tag, Int32)
                ' Comparing an Int32 with Nothing tests for 0, so a row whose Tag is 0 leaves the
                ' preview unchanged.
                If intSelectedMsgID = Nothing Then Exit Sub
                Dim objDT As DataTable = OutlookDB.GetOneMessage(intSelectedMsgID)
                ' Joining with "" turns a DBNull field into an empty label instead of an
                ' exception.
                lblFrom.Text = "" & objDT.Rows(0)("msgFrom")
                lblTo.Text = "" & objDT.Rows(0)("msgTo")
                lblSubject.Text = "" & objDT.Rows(0)("msgSubject")
                If objDT.Rows(0)("msgBody") IsNot DBNull.Value Then
                    rtbMessageBody.Text = objDT.Rows(0)("msgBody")
                Else
                    rtbMessageBody.Clear()
                End If
                ' Kept so later commands act on the message now in the preview.
                intMsgId = intSelectedMsgID
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Delete in the list goes through the Delete button's handler, while Delete in the
            ' tree calls DeleteFolderOrMessage.
            If e.KeyData = Keys.Delete Then
                btnDelete_Click(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Try
            ' Sorting is left to ListViewComparer.ColSorter, given the clicked header, its index
            ' and the list.
            ListViewComparer.ColSorter(Me.lstViewMessages.Columns(e.Column), e.Column, Me.lstViewMessages, SortOrder.None)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Records the list as the active control; the tree's GotFocus does the same for the
            ' tree.
            conActiveControl = lstViewMessages
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Needs the list to have focus, which MouseDown gives it. The message is marked read and the
    ''' folder reloaded so its read state shows. Folder 8 uses the compose form in update mode, and
    ''' any other folder uses the open-message form.
    ''' </summary>
    Private Sub lstViewMessages_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If lstViewMessages.Focused AndAlso lstViewMessages.SelectedItems.Count = 1 Then
                intMessageIndex = lstViewMessages.SelectedItems(0).Index
                Dim intSelectedMsgID As Int32 = CType(lstViewMessages.SelectedItems(0).Tag, Int32)
                OutlookDB.ReadMsg(intSelectedMsgID)
                intMessageID = intSelectedMsgID
                FillMessages(intMessageFolder, 0)
                lstViewMessages.Focus()
                If intMessageFolder = 8 Then
                    Dim frm As New frmCreateMessageSimulator(eMessageState.Update)
                Else
                    Dim frm As New frmOpenMessageSimulator(intMessageFolder, intSelectedMsgID)
                End If
                intMsgId = intSelectedMsgID
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try

            ' Always offers Move, whatever the data.
            e.Effect = DragDropEffects.Move
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            ' A click focuses the list, as the open commands need; under Mono it stays unfocused once another window has closed.
            lstViewMessages.Focus()
            ' Nothing happens on a click that leaves no row selected.
            If lstViewMessages.SelectedItems.Count > 0 Then
                If e.Button = MouseButtons.Right Then
                    Dim loc As New Point
                    loc.X = e.X
                    loc.Y = e.Y
                Else
                    Select Case e.Clicks
                        Case 1
                            ' A single left click starts a drag at once. The IDs come from each
                            ' selected row's last subitem text, each followed by ';', which is the
                            ' format treeViewMailFolders_DragDrop parses.
                            If e.Button = MouseButtons.Left Then
                                Dim strMsgIDS As String = ""
                                For Each li As ListViewItem In lstViewMessages.SelectedItems
                                    strMsgIDS = strMsgIDS & li.SubItems(li.SubItems.Count - 1).Text & ";"
                                Next
                                lstViewMessages.DoDragDrop(strMsgIDS, DragDropEffects.Move)
                            End If
                        ' A second click is routed to the double-click handler directly.
                        Case 2
                            lstViewMessages_DoubleClick(sender, e)
                    End Select

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnNewEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim frm As New frmCreateMessageSimulator(eMessageState.New)
            frm.Show()
        Catch ex As Exception
            ' The numeric prefixes 37 to 41 mark which handler reported the error.
            objEx.DoMyExceptionEvent("37:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Picks the action from whichever menu item is highlighted when the click arrives; items 0 to
    ''' 4 map in order to email, appointment, meeting, contact and task.
    ''' </summary>
    Private Sub cmsNewItems_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.cmsNewItems.Items(0).Selected = True Then
                btnNewEmail_Click(sender, e)
            ElseIf Me.cmsNewItems.Items(1).Selected = True Then
                btnNewAppointment_Click(sender, e)
            ElseIf Me.cmsNewItems.Items(2).Selected = True Then
                btnNewMeeting_Click(sender, e)
            ElseIf Me.cmsNewItems.Items(3).Selected = True Then
                btnHomeContactNew_Click(sender, e)
            ElseIf Me.cmsNewItems.Items(4).Selected = True Then
                btnNewTask_Click(sender, e)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Needs exactly one selected message. The compose form opens in reply mode, its To field gets
    ''' the original sender appended, and its subject gets "Re: " in front.
    ''' </summary>
    Private Sub btnReply_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim intMsgID As Int32 = CType(lstViewMessages.SelectedItems(0).Tag, Int32)
                Dim objDT As DataTable = OutlookDB.GetOneMessage(intMsgID)
                intMessageID = intMsgID
                With New frmCreateMessageSimulator(eMessageState.Reply)
                    .txtTo.Text &= objDT.Rows(0)("msgFrom")
                    .txtSubject.Text = "Re: " & objDT.Rows(0)("msgSubject")
                    .Show()
                End With
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("39:" & ex.Message)
        End Try
    End Sub
    Private Sub btnReplyAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Behaves exactly as Reply, so only the sender is added to To.
            btnReply_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("40:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the compose form in forward mode with "Fw: " before the subject; To is left as the
    ''' form sets it.
    ''' </summary>
    Private Sub btnForward_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim intMsgID As Int32 = CType(lstViewMessages.SelectedItems(0).Tag, Int32)
                Dim objDT As DataTable = OutlookDB.GetOneMessage(intMsgID)
                Dim frm As New frmCreateMessageSimulator(eMessageState.Forwared)
                ' The forwarded message's ID is stored in intMessageID, as the reply does, once
                ' the form has been created.
                intMessageID = intMsgID
                frm.txtSubject.Text = "Fw: " & objDT.Rows(0)("msgSubject")
                frm.Show()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("41:" & ex.Message)
        End Try
    End Sub

End Class
