' Runs the contacts-folder tree, inline folder create and rename, contact and group deletion, the
' appointment and meeting launchers, and the notes page with its three views. Contact folders and
' contact groups share one tree: a folder node's Tag is its positive id and a group node's Tag is
' its negated group id. Selection, drag-drop and delete all branch on that sign. Group nodes are
' attached under folder nodes found by a recursive Tag search. After a change, handlers rebuild
' through fillAddresses, LoadContactsFolders or the notes loaders, and the chosen notes view is
' saved with UpdateNotesView and read back from GetGeneralOptions.
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents chkShowConversations As System.Windows.Forms.CheckBox
    Private WithEvents btnHomeContactDelete As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lstNoteCurrentView As System.Windows.Forms.ListView

    ''' <summary>
    ''' Set True once a tree selection has been fully processed, and set False while a drag hovers
    ''' over the tree, so it shows whether the current selection came from drag feedback.
    ''' </summary>
    Private bolActiveSelectFolder As Boolean

    Public intCurrentContactsFolder As Integer
    ''' <summary>
    ''' Holds a group id as text: AfterSelect stores "0" for a folder node and the absolute group id
    ''' for a group node.
    ''' </summary>
    Public intCurrentContactsGroup As String
    Public bolSearhFolders As Boolean

    ''' <summary>
    ''' Checks each root's Tag against intID, then searches that root's descendants. Returns Nothing
    ''' if no node matches or if anything throws. A match on a root ends the loop at once.
    ''' </summary>
    Private Function getParentNode(ByVal intID As Integer) As TreeNode
        Try
            Dim oNode As TreeNode = Nothing
            For Each p As TreeNode In trContactsFolders.Nodes
                If p.GetNodeCount(True) > 0 Then
                    If p.Tag = intID Then
                        oNode = p
                        Exit For
                    End If
                    ' The recursion fills oNode through ByRef and does not stop the loop, so a
                    ' later root whose Tag matches replaces a match found deeper in an earlier
                    ' root.
                    getChiledNode(p, intID, oNode)
                Else
                    If p.Tag = intID Then
                        oNode = p
                        Exit For
                    End If
                End If
            Next
            Return oNode
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Depth-first walk that assigns reNode on every match without stopping, so the last matching
    ''' node in traversal order wins. An exception ends the walk and keeps whatever was found so
    ''' far.
    ''' </summary>
    Private Sub getChiledNode(ByVal Nodes As TreeNode, ByVal intID As Integer, ByRef reNode As TreeNode)
        Try
            For Each p As TreeNode In Nodes.Nodes
                If p.GetNodeCount(True) > 0 Then
                    If p.Tag = intID Then
                        reNode = p
                    End If
                    getChiledNode(p, intID, reNode)
                Else
                    If p.Tag = intID Then
                        reNode = p
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds one child node per group row under the folder whose Tag equals grp_fld_id. Example:
    ''' grp_id 7 in folder 3 becomes a child of the node tagged 3, with Tag -7. If a folder is not
    ''' found, the Catch ends the loop and the remaining groups are not added.
    ''' </summary>
    Private Sub LoadGroups()
        Try
            Dim dt As Data.DataTable = OutlookDB.getGroups
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim conNode As New TreeNode
                conNode = getParentNode(dt.Rows(i)("grp_fld_id")).Nodes.Add(dt.Rows(i)("grp_name"))
                conNode.Tag = CInt(dt.Rows(i)("grp_id")) * -1
            Next
            ' Expands the tree only when it shows at least one node.
            If trContactsFolders.VisibleCount > 0 Then trContactsFolders.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub

#Region "trContactsFolders"
    ''' <summary>
    ''' Records the current folder and group from the selected node, enables delete only for
    ''' folders, and rebuilds the contact panel.
    ''' </summary>
    Public Sub trContactsFolders_AfterSelect(sender As Object, e As TreeViewEventArgs)
        Try
            ' Only positive tags take the folder branch, and only there is delete enabled. Every
            ' other node, including groups, goes to the Else branch.
            If CInt(e.Node.Tag) > 0 Then ' folder
                intCurrentContactsFolder = e.Node.Tag
                intCurrentContactsGroup = CStr(0)
                SelectedNode = e.Node
                btnHomeContactDelete.Enabled = True

            Else
                ' Example: a group node tagged -7 under folder 3 gives group "7" and folder 3. A
                ' Tag of 0 also lands here, and a root node has no Parent, so the Catch skips
                ' fillAddresses.
                intCurrentContactsGroup = Math.Abs(CInt(e.Node.Tag))
                intCurrentContactsFolder = CInt(e.Node.Parent.Tag)
                SelectedNode = e.Node
                btnHomeContactDelete.Enabled = False

            End If

            fillAddresses()
            ' Reached only when fillAddresses returned without throwing.
            bolActiveSelectFolder = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Drop payload is a semicolon-separated list of ids with a trailing separator. Positive ids
    ''' are contacts and negative ids are groups. On a folder node, contacts move into that folder
    ''' and leave their group, and groups move into that folder. On a group node, only contacts are
    ''' handled: they join the group and move to its parent folder. Then the tree and the panel
    ''' reload.
    ''' </summary>
    Private Sub trContactsFolders_DragDrop(sender As Object, e As DragEventArgs)
        Try
            Dim strData As String = ""
            If e.Data.GetDataPresent(DataFormats.StringFormat) Then strData = e.Data.GetData(DataFormats.Text).ToString()
            If strData <> "" Then
                Dim newPoint As New Point(e.X, e.Y)
                ' Drag coordinates are in screen space, so they are converted before hit-testing
                ' the node under the cursor.
                newPoint = trContactsFolders.PointToClient(newPoint)
                Dim Node As TreeNode = trContactsFolders.GetNodeAt(newPoint)
                If Node IsNot Nothing Then
                    ' Drops the trailing separator before splitting. Example: "5;-2;" becomes
                    ' "5;-2", which gives "5" (a contact) and "-2" (group 2).
                    strData = Microsoft.VisualBasic.Left(strData, Len(strData) - 1)
                    Dim strDataArray() As String = strData.Split(";")
                    If Node.Tag > 0 Then
                        For Each strValue As String In strDataArray
                            If CInt(strValue) > 0 Then
                                OutlookDB.ChangeContactFolder(Math.Abs(CInt(strValue)), CInt(Node.Tag))
                                OutlookDB.ChangeGroup(CInt(strValue), 0)
                            Else
                                OutlookDB.ChangeGroupFolder(Math.Abs(CInt(strValue)), CInt(Node.Tag))
                            End If
                        Next
                    Else
                        For Each strValue As String In strDataArray
                            If CInt(strValue) > 0 Then
                                OutlookDB.ChangeGroup(CInt(strValue), Math.Abs(Node.Tag))
                                OutlookDB.ChangeContactFolder(CInt(strValue), CInt(Node.Parent.Tag))
                            End If
                        Next
                    End If
                    LoadContactsFolders()
                    fillAddresses()

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Accepts only string data whose AllowedEffect is exactly Move. The equality test rejects a
    ''' source offering Copy together with Move.
    ''' </summary>
    Private Sub trContactsFolders_DragEnter(sender As Object, e As DragEventArgs)
        Try
            If e.Data.GetDataPresent(DataFormats.StringFormat) And e.AllowedEffect = DragDropEffects.Move Then
                trContactsFolders.Focus()
                e.Effect = DragDropEffects.Move
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Gives hover feedback by selecting and expanding the node under the cursor.
    ''' bolActiveSelectFolder is cleared first, which marks that selection as drag-driven. With no
    ''' node under the cursor, Expand throws and the Catch skips setting the effect on that pass.
    ''' </summary>
    Private Sub trContactsFolders_DragOver(sender As Object, e As DragEventArgs)
        Try
            Dim newPoint As New Point(e.X, e.Y)
            newPoint = trContactsFolders.PointToClient(newPoint)
            Dim Node As TreeNode = trContactsFolders.GetNodeAt(newPoint)
            bolActiveSelectFolder = False
            trContactsFolders.SelectedNode = Node

            Node.Expand()

            If e.Data.GetDataPresent(DataFormats.StringFormat) And e.AllowedEffect = DragDropEffects.Move Then e.Effect = DragDropEffects.Move

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Records the tree as the active control when it receives focus.
    ''' </summary>
    Private Sub trContactsFolders_GotFocus(sender As Object, e As EventArgs)
        conActiveControl = trContactsFolders
    End Sub

#End Region

    ''' <summary>
    ''' Switches the message panel to contact detail mode. It shows the search box, sets the search
    ''' flags, disposes every UserControl child of pnlListViewMessages, then docks a fresh
    ''' UserControlHomeContactDetailButtons. Children that are not UserControls are left in place.
    ''' </summary>
    Public Sub fillAddresses()
        Try

            txtSearch.Visible = True
            bolSearhFolders = True
            bolGetAllContact = False
            For Each c In pnlListViewMessages.Controls
                If TypeOf c Is System.Windows.Forms.UserControl Then
                    c.dispose()
                End If
            Next

            Dim UserControlHomeContactDetail As New UserControlHomeContactDetailButtons
            UserControlHomeContactDetail.Dock = DockStyle.Fill
            pnlListViewMessages.Controls.Add(UserControlHomeContactDetail)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Commits the inline name box for the mail tree. It renames or creates a folder according to
    ''' SelectedFolderOperation, reloads the folders, reselects the prior node and refills its
    ''' messages. An empty name skips the commit.
    ''' </summary>
    Private Sub txtFolderName_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If txtFolderName.Text.Trim.Length > 0 Then
                If treeViewMailFolders.SelectedNode IsNot Nothing Then
                    Dim selNode As New TreeNode
                    intNodeID = treeViewMailFolders.SelectedNode.Tag
                    ' The node and its id are captured before LoadFolders rebuilds the tree, so
                    ' they can be used for reselection and FillMessages.
                    selNode = treeViewMailFolders.SelectedNode

                    If SelectedFolderOperation = "RenameFolder" Then
                        RenameFolder()
                    ElseIf SelectedFolderOperation = "NewFolder" Then
                        CreateNewFolder(treeViewMailFolders)
                    End If
                    LoadFolders(True)
                    treeViewMailFolders.SelectedNode = selNode
                    FillMessages(intNodeID, 0)
                End If
            End If
        Catch ex As Exception
            ' The numeric prefix marks which handler raised the reported error.
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
        ' Runs after the Try whether or not the commit succeeded, so the box is always hidden and
        ' the pending operation cleared.
        txtFolderName.Text = ""
        txtFolderName.Visible = False
        SelectedFolderOperation = ""
    End Sub

    ''' <summary>
    ''' Rejects an empty name and a name already used by a direct child of the selected node,
    ''' showing the messages for keys 32 and 33. Otherwise it inserts the folder with the selected
    ''' node's Tag as parent.
    ''' </summary>
    Private Sub CreateNewFolder(ByVal treeView As TreeView)
        strFolderName = txtFolderName.Text.Trim
        If strFolderName = "" Then
            MessageBox.Show(objGlobalKeys.GetKey(32, EVVENIXLanguage.Nothing).Replace("###", vbCr), "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Not checkExisting(treeView.SelectedNode, strFolderName) Then
            MessageBox.Show(objGlobalKeys.GetKey(33, EVVENIXLanguage.Nothing).Replace("###", vbCr), "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        OutlookDB.InsertOutlookFolder(strFolderName, treeView.SelectedNode.Tag, False)
    End Sub
    ''' <summary>
    ''' The mail tree takes precedence when it has a selection. There, folders with Tag 9 or less
    ''' are refused with the key 28 message, so 9 is refused and 10 is renamed. Otherwise the
    ''' contacts tree is used with the name from txtContactFolderName, and Tags 2 or less are
    ''' refused. An empty name does nothing.
    ''' </summary>
    Private Sub RenameFolder()
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                strFolderName = txtFolderName.Text.Trim
                If strFolderName <> "" Then
                    If CInt(treeViewMailFolders.SelectedNode.Tag) <= 9 Then
                        MessageBox.Show(objGlobalKeys.GetKey(28, EVVENIXLanguage.Nothing).Replace("###", vbCr), "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        OutlookDB.RenameFolder(treeViewMailFolders.SelectedNode.Tag, strFolderName)
                    End If
                End If
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                strFolderName = txtContactFolderName.Text.Trim
                If strFolderName <> "" Then
                    If CInt(trContactsFolders.SelectedNode.Tag) <= 2 Then
                        MessageBox.Show(objGlobalKeys.GetKey(28, EVVENIXLanguage.Nothing).Replace("###", vbCr), "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        OutlookDB.RenameContactFolder(trContactsFolders.SelectedNode.Tag, strFolderName)
                    End If
                End If
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("57:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the name is free. Only direct children are compared, by exact Text, so a
    ''' grandchild with the same name does not block it.
    ''' </summary>
    Private Function checkExisting(ByVal node As TreeNode, ByVal strName As String) As Boolean

        Dim bol As Boolean = True

        For Each p As TreeNode In node.Nodes
            If p.Text = strName Then
                bol = False
                Exit For
            End If
        Next

        Return bol

    End Function

    ''' <summary>
    ''' The sign of intContactID chooses the action, following the tree's convention: 0 means
    ''' nothing is selected, a negative value deletes the group with that absolute id, and a
    ''' positive value deletes the contact. Each delete asks for confirmation and then clears the
    ''' contact, folder and group ids.
    ''' </summary>
    Private Sub btnHomeContactDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If intContactID = 0 Then
                MessageBox.Show("No Items were selected", "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If intContactID < 0 Then
                Dim result As DialogResult = EVVENIXMessage.Show("هل تريد بالتأكيد حذف هذه المجموعة نهائيا ؟", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, FormStartPosition.CenterParent, False, "Message")
                If result = Windows.Forms.DialogResult.Yes Then
                    OutlookDB.deleteGroup(Math.Abs(intContactID))
                    intContactID = 0
                    intFolderID = 0
                    intGroupID = 0
                End If
            Else

                Dim result As DialogResult = EVVENIXMessage.Show(objGlobalKeys.GetKey(38, EVVENIXLanguage.Nothing), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, FormStartPosition.CenterParent, False, "Message")
                If result = Windows.Forms.DialogResult.Yes Then
                    OutlookDB.DeleteData(intContactID)
                    intContactID = 0
                    intFolderID = 0
                    intGroupID = 0
                End If
            End If

            ' Moves the navigator to the tasks page and back to contacts with bolGetAllContact
            ' set, so the contacts page is selected again. This also runs when the user answered
            ' No.
            kryptonNavigatorMain.SelectedPage = kryptonPageTasks
            bolGetAllContact = True
            kryptonNavigatorMain.SelectedPage = kryptonPageContacts
        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears strEditCase before showing the form, as btnNewMeeting_Click does. btnNewNote_Click
    ''' instead sets it to "New".
    ''' </summary>
    Private Sub btnNewAppointment_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            strEditCase = ""
            Dim newAppointment As New frmCreateNewAppointment(0)
            newAppointment.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    Private Sub KryptonMonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        ' Stored as a culture-formatted short date string before the calendar is redrawn.
        dateAppointment = KryptonMonthCalendar1.SelectionStart.ToShortDateString
        DrawCalender()
    End Sub

    Private Sub chkShowConversations_CheckedChanged(sender As Object, e As EventArgs)
        Try
            If chkShowConversations.Checked = True Then
                ' Saves the conversation setting straight from the checkbox state.
                OutlookDB.ShowAsConversation(True)
            Else
                OutlookDB.ShowAsConversation(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNewMeeting_Click(sender As Object, e As EventArgs)
        Try
            strEditCase = ""
            Dim newMeeting As New frmCreateNewMeeting(0)
            newMeeting.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the notes page. It hides the tasks toolbar, switches the navigator, and disposes
    ''' UserControls in the message panel. If the switch took effect, it shows the notes ribbon tab,
    ''' collapses the list area, and loads the saved notes view.
    ''' </summary>
    Private Sub tsmNotes_Click(sender As Object, e As EventArgs)
        Dim intCurrentMenuIndex As Integer = 0

        tlbTasks.Visible = False
        txtSearch.Width = 500
        tlpMessageMain.Visible = True
        kryptonNavigatorMain.SelectedPage = KryptonPageNavigationOptions

        For Each c In pnlListViewMessages.Controls
            If TypeOf c Is System.Windows.Forms.UserControl Then
                c.dispose()
            End If
        Next

        Try
            ' The rest runs only if the navigator actually accepted the page change.
            If kryptonNavigatorMain.SelectedPage.Name = "KryptonPageNavigationOptions" Then
                tabHome.Visible = False
                tabHomeContact.Visible = False
                tabHomeAppointment.Visible = False
                tabHomeTask.Visible = False
                tabHomeNote.Visible = True
                bolSetSearchContact = True
                bolGetAllContact = True
                If tabCtrlMainMenu.Pages.Count > 0 Then
                    ' intCurrentMenuIndex stays 0 when no page is named tabHomeNote.
                    For i = 0 To tabCtrlMainMenu.Pages.Count - 1
                        If tabCtrlMainMenu.Pages(i).Name = "tabHomeNote" Then
                            intCurrentMenuIndex = i
                            Exit For
                        End If
                    Next
                    If tabCtrlMainMenu.Pages(intCurrentMenuIndex).Visible = True Then
                        ' Moves to the notes tab only when the tab control is not already on index
                        ' 0.
                        If tabCtrlMainMenu.SelectedIndex > 0 Then
                            tabCtrlMainMenu.SelectedIndex = intCurrentMenuIndex
                        End If
                    End If
                End If
                If objGlobalCandidate.CAN_Language = Language.Arabic Then
                    txtSearch.Text = "البحث في الملاحظات  (Ctrl + E)"
                Else
                    txtSearch.Text = "Search Notes (Ctrl +E)"
                End If
                tlpListViewMessages.Visible = False
                SplitContainerToolsInboxMessage.Panel2Collapsed = True
                SplitContainerToolsInboxMessage.Panel1Collapsed = False
                DeleteUserControlHomeNoteDetailButtons()
                Dim dt As DataTable = OutlookDB.GetGeneralOptions(0)
                Dim intPageNotesView As Integer = -1
                ' Reads row 0 of the options table. A Nothing table leaves -1, which falls back to
                ' view 0.
                If dt IsNot Nothing Then intPageNotesView = dt.Rows(0)("opt_Notes_View")
                If intPageNotesView <> -1 Then
                    ' 0 shows icons, 1 calls LoadNotesList(False), and any other value calls
                    ' LoadNotesList(True). Example: a stored 2 loads LoadNotesList(True) and
                    ' highlights item 2.
                    If intPageNotesView = 0 Then
                        LoadNotesIcons(True, "")
                    ElseIf intPageNotesView = 1 Then
                        LoadNotesList(False)
                    Else
                        LoadNotesList(True)
                    End If
                Else
                    intPageNotesView = 0
                    LoadNotesIcons(True, "")
                End If
                For j = 0 To lstNoteCurrentView.Items.Count - 1
                    lstNoteCurrentView.Items(j).BackColor = System.Drawing.Color.Transparent
                Next
                ' The stored view doubles as an item index, so a value outside the list's item
                ' range throws here and is reported under code 11.
                lstNoteCurrentView.Items(intPageNotesView).Selected = True
                lstNoteCurrentView.Items(intPageNotesView).Checked = True

                lstNoteCurrentView.SelectedItems(0).Selected = True
                lstNoteCurrentView.SelectedItems(0).Checked = True
                lstNoteCurrentView.SelectedItems(0).BackColor = Color.LightSkyBlue
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub
    Private Sub btnNewNote_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        strEditCase = "New"
        frmNotes.Show()
    End Sub
    ''' <summary>
    ''' Item index maps to view 0, 1 or 2. The handler loads that view and saves the index with
    ''' UpdateNotesView, which is the value tsmNotes_Click reads back. When the selection is
    ''' cleared, it only resets colors, the detail buttons and the search prompt.
    ''' </summary>
    Private Sub lstNoteCurrentView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        For i = 0 To lstNoteCurrentView.Items.Count - 1
            lstNoteCurrentView.Items(i).BackColor = System.Drawing.Color.Transparent
        Next
        DeleteUserControlHomeNoteDetailButtons()
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            txtSearch.Text = "البحث في الملاحظات  (Ctrl + E)"
        Else
            txtSearch.Text = "Search Notes (Ctrl +E)"
        End If
        If lstNoteCurrentView.SelectedItems.Count > 0 Then
            If lstNoteCurrentView.SelectedItems(0).Index = 0 Then
                LoadNotesIcons(True, "")
                OutlookDB.UpdateNotesView(0)
            ElseIf lstNoteCurrentView.SelectedItems(0).Index = 1 Then
                LoadNotesList(False)
                OutlookDB.UpdateNotesView(1)
            Else
                LoadNotesList(True)
                OutlookDB.UpdateNotesView(2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes intNoteID without confirmation, removes the detail buttons, then reloads whichever
    ''' view the selected list item stands for. With no item selected, nothing reloads.
    ''' </summary>
    Private Sub btnDeleteNote_Click(ByVal sender As Object, ByVal e As EventArgs)
        OutlookDB.deleteNote(intNoteID)
        DeleteUserControlHomeNoteDetailButtons()
        If lstNoteCurrentView.SelectedItems.Count > 0 Then
            If lstNoteCurrentView.SelectedItems(0).Index = 0 Then
                LoadNotesIcons(True, "")
            ElseIf lstNoteCurrentView.SelectedItems(0).Index = 1 Then
                LoadNotesList(False)
            Else
                LoadNotesList(True)
            End If
        End If
    End Sub
End Class
