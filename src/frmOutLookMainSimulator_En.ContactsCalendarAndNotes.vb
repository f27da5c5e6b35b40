' Manages the contacts folder tree, in which folder nodes carry positive ids in Tag and group
' nodes carry negated group ids, along with drag-and-drop moves of contacts and groups, folder
' creation and renaming, and deletion of contacts and groups. Selecting a tree node records the
' current folder and group in shared fields and rebuilds the contacts panel through fillAddresses.
' The drop and new-folder handlers reload the tree with LoadContactsFolders, then refill the
' panel. The appointment and meeting handlers open creation forms, and the calendar handler
' redraws for the chosen date. The notes handlers read the saved notes view option, draw notes as
' icons or lists into pnlListViewMessages, and save the view the user picks.
Imports System.Data.SqlClient
Imports System.Threading.Thread
Partial Public Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Set to True once a folder or group selection has been fully handled, and to False in
    ''' DragOver just before the selected node is moved under the cursor.
    ''' </summary>
    Private bolActiveSelectFolder As Boolean

    ''' <summary>
    ''' Holds the Tag of the selected folder, or of the parent folder when a group is selected.
    ''' </summary>
    Public intCurrentContactsFolder As Integer
    ''' <summary>
    ''' Although typed as String, it receives numeric ids, which VB converts to text, so assigning 0
    ''' stores "0".
    ''' </summary>
    Public intCurrentContactsGroup As String
    ''' <summary>
    ''' Set to True whenever fillAddresses rebuilds the contacts panel.
    ''' </summary>
    Public bolSearhFolders As Boolean

    '[Outlook_Add_groups_to_Contact]
    Private Sub LoadGroups()
        ' Each group row becomes a child of the node that getParentNode returns for the group's
        ' folder id, so folder nodes must already be in the tree. Any failure is swallowed
        ' silently.
        Try

            Dim dtGroups As DataTable = OutlookDB.getGroups
            For intcountr As Integer = 0 To dtGroups.Rows.Count - 1
                Dim newgrpNode As New TreeNode
                ' Nodes.Add(String) returns the new node, whose Tag is the negated group id, so
                ' grp_id 5 gives Tag -5 and groups never collide with the positive folder ids. If
                ' no parent node is found, the Nodes access throws, and the outer Catch stops any
                ' later groups from being added.
                CType(getParentNode(dtGroups.Rows(intcountr).Item("grp_fld_id")).Nodes.Add(dtGroups.Rows(intcountr).Item("grp_name")), TreeNode).Tag = CInt(dtGroups.Rows(intcountr).Item("grp_id")) * -1
            Next

            ' VisibleCount is the number of nodes that fit fully in the tree's client area, so
            ' expansion is skipped when the control has no room to show a node.
            If trContactsFolders.VisibleCount > 0 Then
                trContactsFolders.ExpandAll()
            End If

        Catch ex As Exception
        End Try
    End Sub

    'للنقر على مجلد او مجموعه
    Public Sub trContactsFolders_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Tag 4 sets folder 4 and group 0, while Tag -7 sets group 7 and takes the folder from the
        ' parent node. If Tag is not numeric, or a group node has no parent, the exception is
        ' swallowed, so neither fillAddresses nor the flag update runs.
        Try
            ' Only positive Tags count as folders here and enable Delete. Groups (negative Tags)
            ' take the else branch.
            If CInt(e.Node.Tag) > 0 Then
                intCurrentContactsFolder = e.Node.Tag
                intCurrentContactsGroup = 0
                SelectedNode = e.Node
                btnHomeContactDelete.Enabled = True
            Else

                ' A group's folder is its parent node.
                intCurrentContactsGroup = Math.Abs(CInt(e.Node.Tag))
                ' Groups are added under folder nodes in LoadGroups, so the parent's Tag is the
                ' group's folder id.
                intCurrentContactsFolder = e.Node.Parent.Tag
                SelectedNode = e.Node
                btnHomeContactDelete.Enabled = False
            End If
            fillAddresses()
            bolActiveSelectFolder = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The dragged data is a semicolon-terminated list of ids, where positive ids are contacts and
    ''' negative ids are groups.
    ''' </summary>
    Private Sub trContactsFolders_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim strSelectIDs As String = ""
            If e.Data.GetDataPresent(DataFormats.StringFormat) Then
                strSelectIDs = CStr(e.Data.GetData(DataFormats.Text))
            End If
            ' Nothing happens when no text was dragged or when the drop lands outside any node.
            If strSelectIDs <> "" Then
                Dim mousepoint As New Point(e.X, e.Y)
                mousepoint = trContactsFolders.PointToClient(mousepoint)
                Dim selnode As TreeNode = trContactsFolders.GetNodeAt(mousepoint)
                If selnode IsNot Nothing Then
                    ' Drops the final separator, so "12;-3;" becomes "12;-3" and splits into "12"
                    ' and "-3".
                    strSelectIDs = Microsoft.VisualBasic.Left(strSelectIDs, Len(strSelectIDs) - 1)
                    Dim strArraySelectIDs As String() = strSelectIDs.Split(";")
                    ' A drop on a folder moves contacts and groups there. A drop on a group, whose
                    ' Tag is not positive, takes the else branch.
                    If selnode.Tag > 0 Then
                        For Each id As String In strArraySelectIDs
                            ' Each id has its own Try, so a bad id or a failed update is reported
                            ' and the remaining ids are still processed.
                            Try
                                If CInt(id) > 0 Then
                                    Dim bol As Boolean = OutlookDB.ChangeContactFolder(Math.Abs(CInt(id)), selnode.Tag)

                                    ' Clears the contact's group, so a contact moved to another
                                    ' folder no longer stays in a group from its old folder.
                                    bol = OutlookDB.ChangeGroup(CInt(id), 0)
                                Else
                                    ' A negative id such as -3 moves group 3 to the target folder.
                                    Dim bol As Boolean = OutlookDB.ChangeGroupFolder(Math.Abs(CInt(id)), selnode.Tag)
                                End If
                            Catch exItem As Exception
                                objEx.DoMyExceptionEvent(exItem.Message)
                            End Try
                        Next
                    Else
                        For Each id As String In strArraySelectIDs


                            Try
                                ' Only contacts can be dropped onto a group, so group ids are
                                ' ignored here.
                                If CInt(id) > 0 Then
                                    Dim intGrpID As Integer = CInt(id)

                                    ' The contact joins the group (Tag -7 gives group 7), and its
                                    ' folder becomes the group's parent folder, which keeps the
                                    ' contact and its group in the same folder.
                                    Dim bol As Boolean = OutlookDB.ChangeGroup(intGrpID, Math.Abs(selnode.Tag))
                                    bol = OutlookDB.ChangeContactFolder(CInt(id), selnode.Parent.Tag)
                                End If
                            Catch exItem As Exception
                                objEx.DoMyExceptionEvent(exItem.Message)
                            End Try
                        Next
                    End If
                    ' Reloads the tree first so the panel is rebuilt against the changed folders
                    ' and groups.
                    LoadContactsFolders()
                    fillAddresses()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Accepts the drag only when text is offered and the source allows exactly Move. Otherwise
    ''' Effect stays None and the tree refuses the drop.
    ''' </summary>
    Private Sub trContactsFolders_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            If e.Data.GetDataPresent(DataFormats.StringFormat) And _
                  e.AllowedEffect = DragDropEffects.Move Then

                trContactsFolders.Focus()
                e.Effect = DragDropEffects.Move
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects and expands the node under the cursor so the drop target is shown. Over empty space,
    ''' selnode is Nothing, Expand throws, and the Catch skips the Effect assignment for that event.
    ''' </summary>
    Private Sub trContactsFolders_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim mousepoint As New Point(e.X, e.Y)
            mousepoint = trContactsFolders.PointToClient(mousepoint)
            Dim selnode As TreeNode = trContactsFolders.GetNodeAt(mousepoint)
            bolActiveSelectFolder = False
            trContactsFolders.SelectedNode = selnode
            selnode.Expand()
            If e.Data.GetDataPresent(DataFormats.StringFormat) And _
                  e.AllowedEffect = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Records the tree as the form's active control when it gains focus.
    ''' </summary>
    Private Sub trContactsFolders_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        conActiveControl = trContactsFolders
    End Sub

    ''' <summary>
    ''' Stores the selected node's Tag in the shared intNodeID before opening frmFolder modally with
    ''' the first content type preselected. After the dialog closes, the tree is reloaded and the
    ''' node reference captured beforehand is selected again. Nothing happens without a selected
    ''' node, and errors are reported with the "48:" prefix.
    ''' </summary>
    Private Sub tsNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If Not trContactsFolders.SelectedNode Is Nothing Then
                Dim intNewNodeID As New TreeNode
                intNodeID = trContactsFolders.SelectedNode.Tag

                intNewNodeID = trContactsFolders.SelectedNode
                frmFolder.cmbFolderContentsType.SelectedIndex = 0
                frmFolder.ShowDialog()
                LoadContactsFolders()
                trContactsFolders.SelectedNode = intNewNodeID
                trContactsFolders.ExpandAll()
                fillAddresses()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
    End Sub

    'تهيئة المسار وكأنك تقوم بالخروج من البرنامج ثم العوده اليه واختيار مجلد (جهات اتصال ) 
    'نقوم بتنفيذ هذا الحدث حيث يتم مسح كل اليوزر كنترول وانشاء حدث جديد بتفاصيل الاتصالات 
    Public Sub fillAddresses()
        ' Disposes every UserControl in pnlListViewMessages, then docks a fresh
        ' UserControlHomeContactDetailButtons_En to fill the panel. It also shows the search box
        ' and sets bolGetAllContact to False for the new view.
        Try
            txtSearch.Visible = True
            bolSearhFolders = True
            bolGetAllContact = False
            For Each ctr As Object In pnlListViewMessages.Controls
                If TypeOf ctr Is UserControl Then
                    ctr.dispose()
                End If
            Next

            Dim cltAddressControl As New UserControlHomeContactDetailButtons_En
            cltAddressControl.Dock = DockStyle.Fill
            pnlListViewMessages.Controls.Add(cltAddressControl)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Commits the inline folder edit when the name box loses focus. SelectedFolderOperation
    ''' chooses between renaming and creating, and blank text does nothing.
    ''' </summary>
    Private Sub txtFolderName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If txtFolderName.Text.Trim.Length > 0 Then
                If treeViewMailFolders.SelectedNode IsNot Nothing Then

                    Dim intNewNodeID As New TreeNode
                    ' The selected node's Tag is captured before the change and reload, so
                    ' FillMessages shows the folder that was selected when the edit began.
                    intNodeID = treeViewMailFolders.SelectedNode.Tag

                    intNewNodeID = treeViewMailFolders.SelectedNode
                    If SelectedFolderOperation = "RenameFolder" Then
                        RenameFolder()


                    ElseIf SelectedFolderOperation = "NewFolder" Then
                        CreateNewFolder(treeViewMailFolders)
                    End If


                    LoadFolders(True)

                    treeViewMailFolders.SelectedNode = intNewNodeID

                    FillMessages(intNodeID, 0)


                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
        ' These resets sit outside the Try, so the edit box is always cleared and hidden, and the
        ' pending operation cleared, even after an error or a blank name.
        txtFolderName.Text = ""
        txtFolderName.Visible = False
        SelectedFolderOperation = ""
    End Sub

    'New Folder
    Private Sub CreateNewFolder(ByVal treeView As TreeView)
        strFolderName = txtFolderName.Text.Trim
        If strFolderName = "" Then
            MessageBox.Show(objGlobalKeys.GetKey(32, EVVENIXLanguage.Nothing).Replace("###", vbCr), _
                            "Microsoft Outlook 2013", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            Return
        End If
        ' checkExisting returns False when a sibling already has this name.
        Dim bol As Boolean = checkExisting(treeView.SelectedNode, strFolderName)
        If bol = False Then
            MessageBox.Show(objGlobalKeys.GetKey(33, EVVENIXLanguage.Nothing).Replace("###", vbCr), _
                          "Microsoft Outlook 2013", MessageBoxButtons.OK, _
                          MessageBoxIcon.Warning)
            Return
        End If
        ' insert folder in database
        Dim intFolderID As Integer = OutlookDB.InsertOutlookFolder(strFolderName, CInt(treeView.SelectedNode.Tag), False)
    End Sub

    'Rename Folder
    Private Sub RenameFolder()
        ' The mail tree takes precedence, and the contacts tree is renamed only when no mail
        ' folder is selected. The contacts branch reads its name from txtContactFolderName
        ' instead.
        Try
            If treeViewMailFolders.SelectedNode IsNot Nothing Then

                strFolderName = txtFolderName.Text.Trim
                If strFolderName = "" Then
                    Return
                End If
                ' Mail folders with ids up to 9 are refused, so Tag 9 shows the warning and Tag 10
                ' is renamed.
                If CInt(treeViewMailFolders.SelectedNode.Tag) <= 9 Then
                    MessageBox.Show(objGlobalKeys.GetKey(28, EVVENIXLanguage.Nothing).Replace("###", vbCr), _
                                    "Microsoft Outlook 2013", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Warning)
                    Exit Sub
                End If
                '''''''''''''''' rename folder in database
                Dim blnresult As Boolean = OutlookDB.RenameFolder(CInt(treeViewMailFolders.SelectedNode.Tag), strFolderName)
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                strFolderName = txtContactFolderName.Text.Trim
                If strFolderName = "" Then
                    Return
                End If
                ' Contact folders with ids 1 and 2, and any smaller Tag, cannot be renamed.
                If CInt(trContactsFolders.SelectedNode.Tag) <= 2 Then
                    MessageBox.Show(objGlobalKeys.GetKey(28, EVVENIXLanguage.Nothing).Replace("###", vbCr), _
                                    "Microsoft Outlook 2013", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Warning)
                    Exit Sub
                End If
                '''''''''''''''' rename folder in database
                Dim blnresult As Boolean = OutlookDB.RenameContactFolder(CInt(trContactsFolders.SelectedNode.Tag), strFolderName)

            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("57:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when no direct child of node has exactly this text. Deeper descendants are not
    ''' checked, and a Nothing node throws.
    ''' </summary>
    Private Function checkExisting(ByVal node As TreeNode, ByVal strName As String) As Boolean
        Dim bol As Boolean = True
        For Each n As TreeNode In node.Nodes
            If n.Text = strName Then
                bol = False
                Exit For
            End If
        Next
        Return bol
    End Function


    Private Sub btnHomeContactDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' intContactID 0 means nothing is selected, a negative value is a group, and a
            ' positive value is a contact, so -4 asks to delete group 4.
            If intContactID = 0 Then
                MessageBox.Show("No Items were selected", _
                                "Microsoft Outlook 2013", MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)
                Exit Sub
            End If
            If intContactID < 0 Then
                If EVVENIXMessage.Show("Are you Sure you want to permanently delete the selected group(s) ?", MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Warning, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then

                    Dim bolresult As Boolean = OutlookDB.deleteGroup(Math.Abs(intContactID))
                    ' After a confirmed deletion, the shared contact, folder and group ids are
                    ' reset to 0.
                    intContactID = 0
                    intFolderID = 0
                    intGroupID = 0
                End If
            Else
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(38, EVVENIXLanguage.Nothing), MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Warning, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then

                    Dim bolresult As Boolean = OutlookDB.DeleteData(intContactID)
                    intContactID = 0
                    intFolderID = 0
                    intGroupID = 0
                End If
            End If

            ' Switching to the tasks page and back to contacts, with bolGetAllContact set in
            ' between, makes the navigator change its selected page twice, so the contacts page is
            ' selected afresh with that flag set.
            kryptonNavigatorMain.SelectedPage = kryptonPageTasks
            bolGetAllContact = True
            kryptonNavigatorMain.SelectedPage = kryptonPageContacts


        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub

#Region "Appointment"

    Private Sub btnNewAppointment_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Clearing strEditCase before opening the form marks a new appointment rather than an
            ' edit.
            strEditCase = ""
            Dim frmAPP As New frmCreateNewAppointment_En(0)
            frmAPP.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    Private Sub KryptonMonthCalendar1_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs)
        ' Stores the selected day as a short date string in the current culture, then redraws the
        ' calendar.
        dateAppointment = KryptonMonthCalendar1.SelectionStart.ToShortDateString
        DrawCalender()
    End Sub

    Private Sub chkShowConversations_CheckedChanged(sender As System.Object, e As System.EventArgs)
        'this case when the view is in "show as conversation" Group Messages by Conversation
        Try
            ' Passes the checkbox state to OutlookDB.ShowAsConversation, and any error is ignored.
            If chkShowConversations.Checked = True Then


                OutlookDB.ShowAsConversation(True)
            Else
                OutlookDB.ShowAsConversation(False)
            End If


        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnNewMeeting_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Like the appointment button, this clears strEditCase and opens the meeting form
            ' without blocking.
            strEditCase = ""
            Dim FRMM As New frmCreateNewMeeting_En(0)
            FRMM.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Notes"
    ''' <summary>
    ''' Switches the main view to notes. The disposal loop runs before the Try, so an error there is
    ''' not caught by this handler.
    ''' </summary>
    Private Sub tsmNotes_Click(sender As System.Object, e As System.EventArgs)
        Dim iTab As Integer = 0
        tlbTasks.Visible = False
        txtSearch.Width = 500
        tlpMessageMain.Visible = True
        kryptonNavigatorMain.SelectedPage = btnNavagitionOptions
        For Each ctr As Object In pnlListViewMessages.Controls
            If TypeOf ctr Is UserControl Then
                ctr.dispose()
            End If
        Next
        Try
            If kryptonNavigatorMain.SelectedPage.Name = "btnNavagitionOptions" Then
                tabHome.Visible = False
                tabHomeContact.Visible = False
                tabHomeAppointment.Visible = False
                tabHomeTask.Visible = False
                tabHomeNote.Visible = True

                bolSetSearchContact = True
                bolGetAllContact = True
                If tabCtrlMainMenu.Pages.Count > 0 Then
                    For i As Integer = 0 To tabCtrlMainMenu.Pages.Count - 1
                        ' iTab stays 0 when no page named tabHomeNote exists.
                        If tabCtrlMainMenu.Pages(i).Name = "tabHomeNote" Then
                            iTab = i
                            Exit For
                        End If
                    Next
                    If tabCtrlMainMenu.Pages(iTab).Visible Then
                        ' The notes tab is selected only when a tab other than the first is
                        ' currently selected.
                        If tabCtrlMainMenu.SelectedIndex > 0 Then
                            tabCtrlMainMenu.SelectedIndex = iTab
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

                ' opt_Notes_View chooses the view: 0 for icons, 1 for LoadNotesList(False), and
                ' any other value for LoadNotesList(True). A missing options table falls back to
                ' icons. An empty table throws at Rows(0) and is reported with "11:".
                Dim dtbGeneralOptions As DataTable = OutlookDB.GetGeneralOptions(0)
                Dim iType As Integer = -1
                If dtbGeneralOptions IsNot Nothing Then
                    iType = dtbGeneralOptions.Rows(0).Item("opt_Notes_View")
                End If
                If iType <> -1 Then
                    If iType = 0 Then
                        'Icons
                        LoadNotesIcons(True)
                    ElseIf iType = 1 Then
                        'small icons
                        'Lists
                        LoadNotesList(False)
                    Else
                        'Lists
                        LoadNotesList(True)
                    End If
                Else
                    iType = 0
                    LoadNotesIcons(True)
                End If

                For i As Integer = 0 To lstNoteCurrentView.Items.Count - 1
                    lstNoteCurrentView.Items(i).BackColor = Color.Transparent
                Next

                ' iType is used as an item index, so a stored value of 2 needs at least three view
                ' items in lstNoteCurrentView.
                lstNoteCurrentView.Items(iType).Selected = True
                lstNoteCurrentView.Items(iType).Checked = True
                lstNoteCurrentView.SelectedItems(0).Selected = True
                lstNoteCurrentView.SelectedItems(0).Checked = True
                ' Only the selected view item is highlighted, after every item was made
                ' transparent above.
                lstNoteCurrentView.SelectedItems(0).BackColor = Color.LightSkyBlue

            End If


        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub

    Private Sub btnNewNote_Click(sender As System.Object, e As System.EventArgs)
        ' Sets strEditCase to "New" so frmNotes opens for a new note.
        strEditCase = "New"
        frmNotes.Show()
    End Sub

    ''' <summary>
    ''' Redraws notes in the chosen view and saves its index (0, 1 or 2) through UpdateNotesView,
    ''' which is the value tsmNotes_Click reads back. Any index from 2 up is saved as 2.
    ''' </summary>
    Private Sub lstNoteCurrentView_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        For i As Integer = 0 To lstNoteCurrentView.Items.Count - 1
            lstNoteCurrentView.Items(i).BackColor = Color.Transparent
        Next
        DeleteUserControlHomeNoteDetailButtons()
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            txtSearch.Text = "البحث في الملاحظات  (Ctrl + E)"
        Else
            txtSearch.Text = "Search Notes (Ctrl +E)"
        End If
        If lstNoteCurrentView.SelectedItems.Count > 0 Then
            If lstNoteCurrentView.SelectedItems(0).Index = 0 Then
                'Icons
                LoadNotesIcons(True)
                OutlookDB.UpdateNotesView(0)
            ElseIf lstNoteCurrentView.SelectedItems(0).Index = 1 Then
                'small icons
                'Lists
                LoadNotesList(False)
                OutlookDB.UpdateNotesView(1)
            Else
                'Lists
                LoadNotesList(True)
                OutlookDB.UpdateNotesView(2)
            End If
        End If


    End Sub

    Private Sub btnDeleteNote_Click(sender As System.Object, e As System.EventArgs)
        ' Deletes the note in intNoteID, then redraws with the selected view. When no view item is
        ' selected, the panel is cleared but not refilled.
        OutlookDB.deleteNote(intNoteID)
        DeleteUserControlHomeNoteDetailButtons()
        If lstNoteCurrentView.SelectedItems.Count > 0 Then
            If lstNoteCurrentView.SelectedItems(0).Index = 0 Then
                'Icons
                LoadNotesIcons(True)
            ElseIf lstNoteCurrentView.SelectedItems(0).Index = 1 Then
                'small icons
                'Lists
                LoadNotesList(False)
            Else
                'Lists
                LoadNotesList(True)
            End If
        End If
    End Sub


    'هذه الدالة لعرض الملاحظات في الترتيب سواءا كانت اكونات صغيرة او قائمه 
    Public Sub LoadNotesIcons(ByVal bolGetAll As Boolean, Optional Note As String = "")
        ' Loads all notes when bolGetAll is True, or otherwise only those matching the search
        ' text. Each note becomes a UserControlHomeNoteDetailsButton_En inside a new
        ' TableLayoutPanel added to pnlListViewMessages, and errors are reported with "3:".
        Try
            Dim tlpControls As New TableLayoutPanel

            Dim dtbNotes As DataTable

            If bolGetAll Then
                dtbNotes = OutlookDB.GetAllNotes
            Else
                dtbNotes = OutlookDB.getNotesByText(txtSearch.Text.Trim)
            End If
            Dim iRowsCount As Integer

            'Fill Notes depending on requirment


            iRowsCount = dtbNotes.Rows.Count

            Dim irows As Integer = 0
            ' Dividing with / gives a Double, so 7 notes give Ceiling(3.5) = 4 rows in the
            ' 5-column layout.
            irows = Math.Ceiling(iRowsCount / 2)
            tlpControls.ColumnCount = 5
            tlpControls.RowCount = irows
            tlpControls.Dock = DockStyle.Fill
            tlpControls.AutoScroll = True
            tlpControls.Name = "tlpControls"
            tlpControls.RightToLeft = Windows.Forms.RightToLeft.No
            pnlListViewMessages.Dock = DockStyle.Fill
            ' The new layout is added next to any existing controls, so callers clear the note
            ' controls before calling this.
            pnlListViewMessages.Controls.Add(tlpControls)

            Dim cltNotesButton As New UserControlHomeNoteDetailsButton_En
            cltNotesButton.Dock = DockStyle.Fill
            For Each row As DataRow In dtbNotes.Rows
                Dim Note_Text As String = row.Item("Note_Text")


                ' A null date becomes "" and a null id becomes 0. IIf evaluates both branches,
                ' which is harmless here because reading a DBNull item does not throw.
                Dim Note_strDate As String = IIf(Not IsDBNull(row.Item("Note_StrDate")), row.Item("Note_StrDate"), "")
                Dim iNoteID As Integer = IIf(Not IsDBNull(row.Item("Note_ID")), row.Item("Note_ID"), 0)

                cltNotesButton = New UserControlHomeNoteDetailsButton_En
                tlpControls.Controls.Add(cltNotesButton)

                cltNotesButton.lblNote.Text = Note_Text
                ' The note id is kept in the label's Tag, so the button control can tell which
                ' note it shows.
                cltNotesButton.lblNote.Tag = iNoteID
                cltNotesButton.NoteDate = Note_strDate

            Next

        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try
    End Sub
#End Region

End Class
