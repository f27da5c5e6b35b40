' Drives the mail pane of the simulated mail client: picking a folder in the folder tree or
' favourites loads that folder's messages into the list, and picking one message shows its header
' and body. Message rows can be dragged onto folder nodes; the drag carries a semicolon-joined
' string of message ids, and dropping it moves each message and reloads the list. The shared
' fields bolActiveSelect, intMessageFolder and intMsgId tie the handlers together: the first gates
' folder loading, the second keeps the current folder for later reloads, the third remembers the
' shown message. Reply and forward build a new compose window from the selected message's row.
Partial Public Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Gates folder loading in the tree handlers. It starts False, so the first AfterSelect or
    ''' Click loads nothing and only arms it. DragOver clears it while moving the selection so
    ''' hovering doesn't reload the list.
    ''' </summary>
    Dim bolActiveSelect As Boolean

    ''' <summary>
    ''' Row index of the message last opened by double-click.
    ''' </summary>
    Dim intMessageIndex As Integer
    ''' <summary>
    ''' Chooses which tree the Click handler reads its node text from: True for the folder tree,
    ''' False for the favourites tree. It starts False and each handled click sets it True.
    ''' </summary>
    Dim bolTreeViewMailFolders As Boolean
    Private WithEvents cmsNewItems As ContextMenuStrip

    Friend WithEvents rtbMessageBody As System.Windows.Forms.RichTextBox
    Friend WithEvents cmnuItemMessageProperties As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsHomeTagsFollowUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox

#Region "Folders"
    ''' <summary>
    ''' Loads the chosen folder's messages. Before any load it resets the title and clears the list
    ''' and preview, then appends the node text to the title.
    ''' </summary>
    Private Sub treeViewMailFolders_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

        Try
            If bolActiveSelect Then
                Me.Text = "Microsoft OutLook" & "-" & "trainee@mail.example"

                lstViewMessages.Items.Clear()
                rtbMessageBody.Text = ""

                ' Shows the folder as a search hint, e.g. "Search Inbox (Ctrl + E)".
                txtSearch.Text = "Search " + e.Node.Text + " (Ctrl + E)"

                Dim strNodeText As String = e.Node.Text
                ' Built-in folders match by English or Arabic label. Root nodes load nothing, and
                ' any other node is taken as a user folder whose Tag holds its numeric folder id.
                Select Case strNodeText
                    Case "Outlook", "Local Folders", "مجلدات محليه"
                        'do nothing
                    Case "Inbox", "علبة الوارد"
                        FillMessages(OutlookFolders.Inbox, 0)
                        ' Stored so later reloads after read, move or drop refresh the same
                        ' folder.
                        intMessageFolder = OutlookFolders.Inbox
                    Case "Outbox", "علبة الصادر"
                        FillMessages(OutlookFolders.Outbox, 0)
                        intMessageFolder = OutlookFolders.Outbox
                    Case "Sent Items", "العناصر المرسلة"
                        FillMessages(OutlookFolders.SentItems, 0)
                        intMessageFolder = OutlookFolders.SentItems
                    Case "Deleted Items", "العناصر المحذوفة"
                        FillMessages(OutlookFolders.DeletedItems, 0)
                        intMessageFolder = OutlookFolders.DeletedItems
                    Case "Drafts", "المسودات"
                        FillMessages(OutlookFolders.Drafts, 0)
                        intMessageFolder = OutlookFolders.Drafts
                    Case "Junk-Email", "بريد إلكتروني غير هام"
                        FillMessages(OutlookFolders.JunkEmail, 0)
                        intMessageFolder = OutlookFolders.JunkEmail

                    Case Else
                        FillMessages(CInt(treeViewMailFolders.SelectedNode.Tag), 0)
                        intMessageFolder = CInt(treeViewMailFolders.SelectedNode.Tag)

                End Select
                Me.Text = Me.Text & "-" & e.Node.Text
                checkToOpen()
            End If
            ' Set after the gated block, so the first selection only arms loading and later
            ' selections load.
            bolActiveSelect = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same folder loading as AfterSelect, for clicks on either the folder tree or the
    ''' favourites tree. It also hides the folder-name box.
    ''' </summary>
    Private Sub treeViewMailFolders_Click(sender As Object, e As EventArgs)
        txtFolderName.Visible = False
        Try
            If bolActiveSelect Then
                Dim strNodeText As String
                If bolTreeViewMailFolders Then
                    strNodeText = treeViewMailFolders.SelectedNode.Text
                Else
                    strNodeText = treeViewMailFavs.SelectedNode.Text

                End If


                Me.Text = "Microsoft OutLook" & "-" & "trainee@mail.example"

                lstViewMessages.Items.Clear()
                rtbMessageBody.Text = ""

                txtSearch.Text = "Search " + strNodeText + " (Ctrl + E)"

                Select Case strNodeText
                    Case "Outlook", "Local Folders", "مجلدات محليه"
                        'do nothing
                    Case "Inbox", "علبة الوارد"
                        FillMessages(OutlookFolders.Inbox, 0)
                        intMessageFolder = OutlookFolders.Inbox
                    Case "Outbox", "علبة الصادر"
                        FillMessages(OutlookFolders.Outbox, 0)
                        intMessageFolder = OutlookFolders.Outbox
                    Case "Sent Items", "العناصر المرسلة"
                        FillMessages(OutlookFolders.SentItems, 0)
                        intMessageFolder = OutlookFolders.SentItems
                    Case "Deleted Items", "العناصر المحذوفة"
                        FillMessages(OutlookFolders.DeletedItems, 0)
                        intMessageFolder = OutlookFolders.DeletedItems
                    Case "Drafts", "المسودات"
                        FillMessages(OutlookFolders.Drafts, 0)
                        intMessageFolder = OutlookFolders.Drafts
                    Case "Junk-Email", "بريد إلكتروني غير هام"
                        FillMessages(OutlookFolders.JunkEmail, 0)
                        intMessageFolder = OutlookFolders.JunkEmail

                    Case Else
                        ' Custom folders take their id from the folder tree's selected node.
                        FillMessages(CInt(treeViewMailFolders.SelectedNode.Tag), 0)
                        intMessageFolder = CInt(treeViewMailFolders.SelectedNode.Tag)

                End Select
                Me.Text = Me.Text & "-" & strNodeText
                checkToOpen()
            End If
            bolActiveSelect = True
            bolTreeViewMailFolders = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' While a drag hovers the tree, selects and expands the node under the cursor so the drop
    ''' target is visible. bolActiveSelect is lowered around the selection change so AfterSelect
    ''' does not reload the list on every hover.
    ''' </summary>
    Private Sub treeViewMailFolders_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        Try
            Dim ptPoint As Point = New Point(e.X, e.Y)
            ' Drag coordinates come in screen space; GetNodeAt needs client coordinates.
            ptPoint = treeViewMailFolders.PointToClient(ptPoint)
            Dim nodeNode As TreeNode = treeViewMailFolders.GetNodeAt(ptPoint)
            bolActiveSelect = False
            treeViewMailFolders.SelectedNode = nodeNode

            If nodeNode IsNot Nothing Then nodeNode.Expand()

            ' Only string data (the message-id list built in lstViewMessages_MouseDown) offered as
            ' a move gets the Move effect.
            If e.Data.GetDataPresent(DataFormats.StringFormat) And e.AllowedEffect = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            End If
            bolActiveSelect = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Accepts a drag only when it carries string data and allows Move, and focuses the tree so the
    ''' hover selection shows.
    ''' </summary>
    Private Sub treeViewMailFolders_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            If e.Data.GetDataPresent(DataFormats.StringFormat) And e.AllowedEffect = DragDropEffects.Move Then
                treeViewMailFolders.Focus()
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
    Private Sub treeViewMailFolders_GotFocus(sender As Object, e As EventArgs)
        Try

            ' Records the tree as the active pane in the shared conActiveControl field.
            conActiveControl = treeViewMailFolders
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treeViewMailFolders_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Handles a drop on a folder node. The dragged text has the form "12;15;": message ids, each
    ''' followed by a semicolon. Dropping on the Outbox is refused. Dropping on a node whose Tag is
    ''' at or below OutlookFolders.Contacts opens a new message window instead of moving anything.
    ''' Any other node receives every id through OutlookDB.MoveMsg.
    ''' </summary>
    Private Sub treeViewMailFolders_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            ' Despite its name this holds the dragged text; an empty value means no usable drag
            ' data and nothing is done.
            Dim bolTest As String = ""
            If e.Data.GetDataPresent(DataFormats.StringFormat) Then
                bolTest = e.Data.GetData(DataFormats.Text).ToString
            End If
            If bolTest <> "" Then
                Dim ptPoint As Point = New Point(e.X, e.Y)
                ptPoint = treeViewMailFolders.PointToClient(ptPoint)
                Dim nodeNode As TreeNode = treeViewMailFolders.GetNodeAt(ptPoint)

                If Not nodeNode Is Nothing Then
                    If nodeNode.Tag = OutlookFolders.Outbox Then
                        e.Effect = DragDropEffects.None
                    ElseIf nodeNode.Tag <= OutlookFolders.Contacts Then
                        Dim frmNewItem As frmCreateMessageSimulator_En = New frmCreateMessageSimulator_En(eMessageState.New)
                        frmNewItem.Show()
                    Else
                        Dim strEntity() As String
                        ' Drops the trailing semicolon so Split yields no empty last entry;
                        ' "12;15;" becomes "12;15", giving "12" and "15". An empty entry would
                        ' make CInt throw.
                        bolTest = Strings.Left(bolTest, Len(bolTest) - 1)
                        strEntity = bolTest.Split(";"c)
                        For i As Integer = 0 To strEntity.Length - 1
                            OutlookDB.MoveMsg(CInt(strEntity(i)), CInt(nodeNode.Tag))
                        Next
                        ' The selected node is the drop target, because DragOver selected it, so
                        ' the list switches to the folder the messages went to.
                        intMessageFolder = CInt(treeViewMailFolders.SelectedNode.Tag)
                        lstViewMessages.Focus()
                        FillMessages(CInt(treeViewMailFolders.SelectedNode.Tag), 0)
                    End If
                End If
            End If
        Catch ex As Exception
            ' On failure the error is reported and the folder shown before the drop is reloaded.
            objEx.DoMyExceptionEvent(ex.Message)
            FillMessages(intMessageFolder, 0)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Points the list's context menu at the follow-up menu when the follow-up column is clicked,
    ''' and at the message properties menu for any other column. With no selected row,
    ''' SelectedIndices(0) throws and the catch leaves the menu unchanged.
    ''' </summary>
    Private Sub lstViewMessages_MouseClick(sender As Object, e As MouseEventArgs)

        Dim intColumn As Integer

        Dim intIndex As Integer
        Dim strText As String
        Try
            intColumn = getClickedColumn(lstViewMessages, e.X)
            intIndex = lstViewMessages.SelectedIndices(0)

            strText = lstViewMessages.Items(intIndex).SubItems(intColumn).Text
            If intColumn = OUTLOOKMESSAGE.followUp Then
                lstViewMessages.ContextMenuStrip = cmsHomeTagsFollowUp

            Else
                lstViewMessages.ContextMenuStrip = cmnuItemMessageProperties

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Finds the column index under a client x-coordinate. It builds the running right edges of the
    ''' columns in order, then returns the first column whose right edge is at or beyond x. Widths
    ''' 100, 80 and 120 give edges 100, 180 and 300, so x = 150 returns column 1. An x past the last
    ''' edge returns 0.
    ''' </summary>
    Private Function getClickedColumn(ByVal pListView As ListView, ByVal pMouseX As Integer) As Integer
        Dim intClickedColumn As Integer
        Dim intColumnIndex As Integer
        Dim ListOfColWidths As List(Of Integer)
        Dim ListOfColOffsets As List(Of Integer)
        Dim intColumnWidth As Integer
        Dim intColumnOffset As Integer
        Dim intTallyOffsets As Integer
        Try

            intClickedColumn = 0
            ListOfColOffsets = New List(Of Integer)
            'List of column widths.  Needs to contain the 
            'widths of any columns to the left of the column 
            'where the click occurred.
            ListOfColWidths = New List(Of Integer)

            'Loop through all of the columns, in left-to-right order, 
            'and store their widths in the List.  
            For Each objColumn As ColumnHeader In pListView.Columns
                ListOfColWidths.Add(objColumn.Width)

                intTallyOffsets = 0
                For i As Integer = 0 To ListOfColWidths.Count - 1
                    intTallyOffsets = intTallyOffsets + ListOfColWidths(i)
                Next

                ListOfColOffsets.Add(intTallyOffsets)
            Next

            intColumnIndex = 0
            'Tally up the total width of each of the columns, starting with
            'the left-most column and working right.
            For Each intColumnOffset In ListOfColOffsets
                'Check to see if the mouse x-coordinate is less than the 
                'right-most side of the column.
                If pMouseX <= intColumnOffset Then
                    'If so, mark that column as the one that was clicked.
                    intClickedColumn = intColumnIndex
                    Exit For
                End If
                intColumnIndex = intColumnIndex + 1
            Next

            getClickedColumn = intClickedColumn 'RETURN
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills the preview pane from the database when exactly one message is selected. A Tag of 0
    ''' marks a row with no stored message and is skipped.
    ''' </summary>
    Private Sub lstViewMessages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            checkToOpen()
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim intMessageId As Integer = CInt(lstViewMessages.SelectedItems(0).Tag)
                If intMessageId = 0 Then
                    Return
                End If
                Dim dt As DataTable = OutlookDB.GetOneMessage(intMessageId)

                lblFrom.Text = "" & dt.Rows(0)("msgFrom")
                lblTo.Text = "" & dt.Rows(0)("msgTo")
                lblSubject.Text = "" & dt.Rows(0)("msgSubject")

                ' A null body clears the box instead of assigning DBNull to Text.
                If dt.Rows(0)("msgBody") IsNot DBNull.Value Then
                    rtbMessageBody.Text = dt.Rows(0)("msgBody")
                Else
                    rtbMessageBody.Clear()
                End If
                ' Remembers the shown message in the shared intMsgId field.
                intMsgId = intMessageId
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Delete in the list goes through the same path as the Delete button.
    ''' </summary>
    Private Sub lstViewMessages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyData = Keys.Delete Then
                btnDelete_Click(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_ColumnClick(sender As Object, e As ColumnClickEventArgs)
        Try
            ' Sorting is delegated to ListViewComparer, passing the clicked header and its index.
            Call ListViewComparer.ColSorter(lstViewMessages.Columns(e.Column), e.Column, lstViewMessages, SortOrder.None)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstViewMessages_GotFocus(sender As Object, e As EventArgs)
        Try

            conActiveControl = lstViewMessages
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Acts only when the list has focus and exactly one row is selected. It marks the message read
    ''' through OutlookDB.ReadMsg and reloads the current folder. It then creates an edit window for
    ''' drafts or a reading window for any other folder.
    ''' </summary>
    Private Sub lstViewMessages_DoubleClick(sender As Object, e As EventArgs)
        Try
            If lstViewMessages.Focused Then
                If lstViewMessages.SelectedItems.Count = 1 Then
                    intMessageIndex = lstViewMessages.SelectedItems(0).Index
                    Dim intSelMessageId As Integer = CInt(lstViewMessages.SelectedItems(0).Tag)
                    OutlookDB.ReadMsg(intSelMessageId)
                    intMessageID = intSelMessageId
                    ' The reload rebuilds the rows; the list is refocused afterwards.
                    FillMessages(intMessageFolder, 0)
                    lstViewMessages.Focus()
                    Dim frmReply As frmOpenMessageSimulator_En
                    If intMessageFolder = OutlookFolders.Drafts Then
                        Dim frmNewItem As frmCreateMessageSimulator_En = New frmCreateMessageSimulator_En(eMessageState.Update)
                    Else
                        frmReply = New frmOpenMessageSimulator_En(intMessageFolder, intSelMessageId)
                    End If
                    intMsgId = intSelMessageId
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any drag entering the list is given the Move effect.
    ''' </summary>
    Private Sub lstViewMessages_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            e.Effect = DragDropEffects.Move
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With rows selected, a single left press starts a drag of their ids, and a press with a click
    ''' count of 2 is routed to the double-click handler.
    ''' </summary>
    Private Sub lstViewMessages_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim strMessageIds As String
        Dim objDop As System.Drawing.Point
        Try
            ' A click focuses the list, as the open commands need; under Mono it stays unfocused once another window has closed.
            lstViewMessages.Focus()
            If lstViewMessages.SelectedItems.Count > 0 Then


                If e.Button = MouseButtons.Right Then
                    objDop = New System.Drawing.Point

                    objDop.X = e.X
                    objDop.Y = e.Y
                Else
                    Select Case e.Clicks
                        Case 1
                            If e.Button = MouseButtons.Left Then
                                strMessageIds = ""
                                For Each lvItem As ListViewItem In lstViewMessages.SelectedItems
                                    ' Each row's last subitem holds its message id; ids are joined
                                    ' with a trailing ";" each, the format that
                                    ' treeViewMailFolders_DragDrop parses.
                                    strMessageIds = strMessageIds & lvItem.SubItems(lvItem.SubItems.Count - 1).Text & ";"
                                Next
                                ' DoDragDrop does not return until the drag ends, so a plain click
                                ' also passes through here.
                                lstViewMessages.DoDragDrop(strMessageIds, DragDropEffects.Move)
                            End If
                        Case 2
                            lstViewMessages_DoubleClick(sender, e)
                    End Select
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnNewEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim frmNewItem As frmCreateMessageSimulator_En = New frmCreateMessageSimulator_En(eMessageState.New)
            frmNewItem.Show()
        Catch ex As Exception
            ' The number prefixed to each reported message tells which handler failed.
            objEx.DoMyExceptionEvent("37:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Dispatches by which of the first five menu entries is currently highlighted: email,
    ''' appointment, meeting, contact, task.
    ''' </summary>
    Private Sub cmsNewItems_Click(sender As Object, e As EventArgs)
        Try
            If cmsNewItems.Items(0).Selected Then ' email
                btnNewEmail_Click(sender, e)
            ElseIf cmsNewItems.Items(1).Selected Then 'appointment
                btnNewAppointment_Click(sender, e)
            ElseIf cmsNewItems.Items(2).Selected Then 'Meeting
                btnNewMeeting_Click(sender, e)
            ElseIf cmsNewItems.Items(3).Selected Then ' Contact
                btnHomeContactNew_Click(sender, e)
            ElseIf cmsNewItems.Items(4).Selected Then ' task
                btnNewTask_Click(sender, e)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" & ex.Message)
        End Try

    End Sub

#Region "Reply-All-Forward"
    ''' <summary>
    ''' Opens a compose window for a reply to the single selected message. It appends the original
    ''' sender to To and prefixes the subject, so "Hello" becomes "Re: Hello". The message id is
    ''' placed in intMessageID before the window is built.
    ''' </summary>
    Private Sub btnReply_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim intSelMessageId As Integer = CInt(lstViewMessages.SelectedItems(0).Tag)

                Dim dt As DataTable = OutlookDB.GetOneMessage(intSelMessageId)
                intMessageID = intSelMessageId
                Dim frmReply As frmCreateMessageSimulator_En = New frmCreateMessageSimulator_En(eMessageState.Reply)

                frmReply.txtTo.Text &= dt.Rows(0)("msgFrom")
                frmReply.txtSubject.Text = "Re: " & dt.Rows(0)("msgSubject")
                frmReply.Show()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("39:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reply-all runs the single reply path, so it produces the same window as Reply.
    ''' </summary>
    Private Sub btnReplyAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            btnReply_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("40:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a compose window to forward the selected message, with the subject prefixed "Fw: " and
    ''' the To field left as the window sets it.
    ''' </summary>
    Private Sub btnForward_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If lstViewMessages.SelectedItems.Count = 1 Then
                Dim intSelMessageId As Integer = CInt(lstViewMessages.SelectedItems(0).Tag)
                Dim dt As DataTable = OutlookDB.GetOneMessage(intSelMessageId)

                Dim frmForward As frmCreateMessageSimulator_En = New frmCreateMessageSimulator_En(eMessageState.Forwared)
                intMessageID = intSelMessageId
                frmForward.txtSubject.Text = "Fw: " & dt.Rows(0)("msgSubject")
                frmForward.Show()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("41:" & ex.Message)
        End Try
    End Sub
#End Region

End Class
