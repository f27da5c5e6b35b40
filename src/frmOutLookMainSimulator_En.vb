' Sets up the main mail window and switches it between its Mail, Calendar, Contacts and Tasks
' pages. When a navigator page is selected, the window shows the matching Home ribbon tab, writes
' a search prompt in the candidate's language, reshapes the split panes and, for Tasks, loads the
' task view stored in the general options. The search box treats those prompts as placeholders:
' focusing the box clears them, and typing on the Contacts page strips them and re-enters the
' Contacts branch to search. The shared globals intMessageFolder, bolSetSearchContact and
' bolGetAllContact link the handlers. Load must select the Mail page and fill the messages before
' it calls checkToOpen, which enables ribbon buttons from the selected folder and the selected
' messages.
Partial Public Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Declare general variables"
    ''' <summary>
    ''' Every handler passes caught exceptions here with its own numeric prefix, such as "2:" for
    ''' Load and "11:" for page switching, so a logged message can be traced to the method that
    ''' raised it.
    ''' </summary>
    Private objEx As New UnhandledExceptionRegister.cls_Exception
#End Region

#Region "Forms Controls Procedure"

    Private WithEvents tabHome As ComponentFactory.Krypton.Navigator.KryptonPage
    ''' <summary>
    ''' checkToOpen switches these fourteen message buttons (btnPrint through btnCategorize) on and
    ''' off together, based on the message selection and the current folder.
    ''' </summary>
    Private WithEvents btnPrint As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnSaveAs As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnDelete As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnIgnore As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReplyAll As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReply As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnForward As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnMore As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnMeeting As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnMove As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnOneNote As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnUnreadRead As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnFollowUp As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnCategorize As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    ''' <summary>
    ''' checkToOpen disables these three folder buttons while the selected mail folder's Tag is
    ''' between 2 and 9.
    ''' </summary>
    Private WithEvents btnProcedureRenameFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnProcedureMoveFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnProcedureDeleteFolder As ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents SplitContainerToolsInbox As SplitContainer
    Friend WithEvents SplitContainerToolsInboxMessage As System.Windows.Forms.SplitContainer
    Private WithEvents treeViewMailFavs As System.Windows.Forms.TreeView
    Public WithEvents treeViewMailFolders As TreeView
    Friend WithEvents tlpMessageMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents pnlListViewMessages As System.Windows.Forms.Panel
    Friend WithEvents tlpListViewMessages As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstViewMessages As System.Windows.Forms.ListView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents kryptonPageMail As ComponentFactory.Krypton.Navigator.KryptonPage
    Private WithEvents kryptonPageCalendar As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tlbTasks As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents trContactsFolders As System.Windows.Forms.TreeView
    Private WithEvents KryptonMonthCalendar1 As ComponentFactory.Krypton.Toolkit.KryptonMonthCalendar
    ''' <summary>
    ''' The page-switch handler finds ribbon pages by their Name ("tabHome", "tabHomeContact",
    ''' "tabHomeAppointment", "tabHomeTask"). If a page is renamed, the search finds nothing and
    ''' falls back to index 0.
    ''' </summary>
    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator

    Friend WithEvents kryptonPageTasks As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kryptonPageContacts As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kryptonNavigatorMain As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents tabHomeAppointment As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeContact As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeNote As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeTask As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents ListViewTasks As System.Windows.Forms.ListView

#Region "Ribbon/ Navigator"

    ''' <summary>
    ''' In the order of the Arabic window's Load: the Home tab and the Mail page, the folders, the message list's
    ''' columns and its sub-item images (LVS_EX_SUBITEMIMAGES, 2, for the follow-up icons), then the Inbox.
    ''' </summary>
    Private Sub frmOutLookMainSimulator_En_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The ribbon opens on its page at index 1. The page-switch handler moves the ribbon
            ' only while its index is above 0, so this starting value keeps those later moves
            ' active.
            Me.tabCtrlMainMenu.SelectedIndex = 1
            Me.kryptonNavigatorMain.SelectedPage = Me.kryptonPageMail
            Me.LoadFolders(False)
            Me.lstViewMessages.Columns.Clear()
            ' The columns are rebuilt from the form's column objects, so From, Subject and
            ' Priority always appear in that order.
            Me.lstViewMessages.Columns.AddRange({Me.colFrom, Me.colSubject, Me.colPriority})
            SendMessage(Me.lstViewMessages.Handle, LVM_SETEXTENDEDLISTVIEWSTYLE, 2, 2)
            ' Folder 4 is both the folder that FillMessages loads and the value that checkToOpen
            ' tests. Because 4 is above 2, the message buttons can be enabled once an item is
            ' selected.
            intMessageFolder = 4
            Me.FillMessages(intMessageFolder, 0)
            ' Must come after FillMessages, because checkToOpen reads the list's current
            ' selection.
            Me.checkToOpen()
            CreateToolsCalendarEmailsButtons()
        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub

    Private SelectedNode As TreeNode
    ''' <summary>
    ''' Resets the task table, the search width and the message area for every page first, then
    ''' branches on the selected page's Name. Contacts exits early, and Mail, Calendar and Tasks
    ''' each override the default of the mail Home tab.
    ''' </summary>
    Private Sub kryptonNavigatorMain_Selected(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs)
        ' Stays 0 when no ribbon page carries the searched name, so the first ribbon page is the
        ' one tested for visibility.
        Dim IndexToSelect As Integer = 0
        Me.tlbTasks.Visible = False
        Me.txtSearch.Width = 500
        Me.tlpMessageMain.Visible = True
        Try
            If Me.kryptonNavigatorMain.SelectedPage.Name = "kryptonPageContacts" Then
                ' Load possibles Contacts folders.
                Me.tabHome.Visible = False
                Me.tabHomeAppointment.Visible = False
                Me.tabHomeNote.Visible = False
                Me.tabHomeTask.Visible = False
                Me.tabHomeContact.Visible = True


                Me.LoadContactsFolders()
                ' Selected the first tree node Contact by default.
                Me.SelectedNode = Me.trContactsFolders.Nodes(0)

                ' Expand Contacts node.
                Me.trContactsFolders.ExpandAll()

                ' Unselect current selected items in left folders.
                Me.treeViewMailFavs.SelectedNode = Nothing
                Me.treeViewMailFolders.SelectedNode = Nothing
                If Me.tabCtrlMainMenu.Pages.Count > 0 Then
                    For i As Integer = 0 To Me.tabCtrlMainMenu.Pages.Count - 1
                        If Me.tabCtrlMainMenu.Pages(i).Name = "tabHomeContact" Then
                            IndexToSelect = i
                            Exit For
                        End If
                    Next

                    ' The ribbon jumps to the matching tab only when that tab is visible and the
                    ' ribbon is not on index 0. While index 0 is selected, the user's current
                    ' ribbon tab is left alone. The same rule repeats in the other branches.
                    If Me.tabCtrlMainMenu.Pages(IndexToSelect).Visible Then
                        If Me.tabCtrlMainMenu.SelectedIndex > 0 Then _
                        Me.tabCtrlMainMenu.SelectedIndex = IndexToSelect
                    End If
                End If

                ' When the search handler has cleared this flag, the prompt is not written, so the
                ' text the user typed survives the page re-entry.
                If bolSetSearchContact Then
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        Me.txtSearch.Text = "البحث في جهات الاتصال " & " " & "(Ctrl + E)"
                    Else
                        Me.txtSearch.Text = "Search Contact (Ctrl +E)"
                    End If
                End If
                ' Contacts hides the message list and collapses the reading pane (Panel2) but
                ' keeps Panel1 open.
                Me.tlpListViewMessages.Visible = False
                Me.SplitContainerToolsInboxMessage.Panel2Collapsed = True
                Me.SplitContainerToolsInboxMessage.Panel1Collapsed = False

                Call Me.DeleteUserControlHomeNoteDetailButtons()
                Call Me.DeleteUserControlHomeContactDetailButtons()
                ' Leaves before the shared branch below, which would otherwise show the mail Home
                ' tab again.
                Exit Sub

            Else
                ' Any page other than Contacts starts from the mail Home tab. The Calendar and
                ' Tasks branches then hide it and show their own tab.
                Me.tabHome.Visible = True
                Me.tabHomeContact.Visible = False
                Me.tabHomeAppointment.Visible = False
                Me.tabHomeNote.Visible = False
                Me.tabHomeTask.Visible = False
                If Me.tabCtrlMainMenu.Pages.Count > 0 Then
                    For i As Integer = 0 To Me.tabCtrlMainMenu.Pages.Count - 1
                        If Me.tabCtrlMainMenu.Pages(i).Name = "tabHome" Then
                            IndexToSelect = i
                            Exit For
                        End If
                    Next

                    If Me.tabCtrlMainMenu.Pages(IndexToSelect).Visible Then
                        If Me.tabCtrlMainMenu.SelectedIndex > 0 Then _
                        Me.tabCtrlMainMenu.SelectedIndex = IndexToSelect
                    End If
                End If

                If Me.kryptonNavigatorMain.SelectedPage.Name = "kryptonPageMail" Then
                    Me.txtSearch.Visible = True
                    Me.tlpListViewMessages.Visible = True
                    Me.lstViewMessages.Visible = True
                    Me.SplitContainerToolsInboxMessage.Panel2Collapsed = False
                    Me.SplitContainerToolsInbox.Panel2Collapsed = False
                    Me.SplitContainer1.Panel2Collapsed = False
                    Me.trContactsFolders.SelectedNode = Nothing
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        Me.txtSearch.Text = "البحث في علبة الوارد" & " " & "(Ctrl + E)"
                    Else
                        Me.txtSearch.Text = "Search Current Mailbox (Ctrl + E)"
                    End If
                    ' obj is typed Object, so .visible binds late at run time. Every control in
                    ' the message area and in SplitContainer1's first panel is shown again after
                    ' other pages hid parts of them.
                    For Each obj As Object In Me.tlpMessageMain.Controls
                        If TypeOf obj Is Control Then
                            obj.visible = True
                        End If
                    Next
                    For Each obj As Object In Me.SplitContainer1.Panel1.Controls
                        If TypeOf obj Is Control Then
                            obj.visible = True
                        End If
                    Next

                    ' Re-arms both contact flags that the search handler clears, so the next visit
                    ' to Contacts writes its prompt again.
                    bolSetSearchContact = True
                    bolGetAllContact = True
                ElseIf Me.kryptonNavigatorMain.SelectedPage.Name = "kryptonPageCalendar" Then
                    Me.tabHome.Visible = False
                    Me.tabHomeContact.Visible = False
                    Me.tabHomeNote.Visible = False
                    Me.tabHomeTask.Visible = False
                    Me.tabHomeAppointment.Visible = True
                    ' The calendar selection returns to today each time the page opens, before
                    ' DrawCalender runs.
                    Me.KryptonMonthCalendar1.SelectionStart = Date.Today
                    Me.tlpListViewMessages.Visible = False
                    Me.SplitContainerToolsInboxMessage.Panel2Collapsed = True

                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        Me.txtSearch.Text = "البحث في التقويم " & " " & "(Ctrl + E)"
                    Else
                        Me.txtSearch.Text = "Search Calender (Ctrl +E)"
                    End If

                    Me.treeViewMailFavs.SelectedNode = Nothing
                    Me.treeViewMailFolders.SelectedNode = Nothing
                    Me.trContactsFolders.SelectedNode = Nothing
                    Call Me.DrawCalender()
                    bolSetSearchContact = True
                    bolGetAllContact = True
                    If Me.tabCtrlMainMenu.Pages.Count > 0 Then
                        For i As Integer = 0 To Me.tabCtrlMainMenu.Pages.Count - 1
                            If Me.tabCtrlMainMenu.Pages(i).Name = "tabHomeAppointment" Then
                                IndexToSelect = i
                                Exit For
                            End If
                        Next

                        If Me.tabCtrlMainMenu.Pages(IndexToSelect).Visible Then
                            If Me.tabCtrlMainMenu.SelectedIndex > 0 Then _
                            Me.tabCtrlMainMenu.SelectedIndex = IndexToSelect
                        End If
                    End If
                ElseIf Me.kryptonNavigatorMain.SelectedPage.Name = "kryptonPageTasks" Then

                    Me.tlbTasks.Visible = False
                    Me.txtSearch.Width = 500
                    Me.tlpMessageMain.Visible = True
                    Me.tabHome.Visible = False
                    Me.tabHomeAppointment.Visible = False
                    Me.tabHomeNote.Visible = False
                    Me.tabHomeContact.Visible = False
                    Me.tabHomeTask.Visible = True
                    If Me.tabCtrlMainMenu.Pages.Count > 0 Then
                        For i As Integer = 0 To Me.tabCtrlMainMenu.Pages.Count - 1
                            If Me.tabCtrlMainMenu.Pages(i).Name = "tabHomeTask" Then
                                IndexToSelect = i
                                Exit For
                            End If
                        Next

                        If Me.tabCtrlMainMenu.Pages(IndexToSelect).Visible Then
                            If Me.tabCtrlMainMenu.SelectedIndex > 0 Then _
                            Me.tabCtrlMainMenu.SelectedIndex = IndexToSelect
                        End If
                    End If
                    ' Disposing a control removes it from its parent's Controls collection, so the
                    ' controls are copied to an array first to avoid iterating a collection that
                    ' shrinks. With no controls the array is empty (upper bound -1) and the loop
                    ' does nothing.
                    Dim arrControls(Me.pnlListViewMessages.Controls.Count - 1) As Control
                    Me.pnlListViewMessages.Controls.CopyTo(arrControls, 0)
                    For Each obj As Object In arrControls
                        If TypeOf obj Is UserControl Then
                            obj.dispose()
                        End If
                    Next

                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        Me.txtSearch.Text = "البحث في الملاحظات " & " " & "(Ctrl + E)"
                    Else
                        Me.txtSearch.Text = "Search Notes (Ctrl +E)"

                    End If
                    Me.tlpListViewMessages.Visible = False
                    Me.SplitContainerToolsInboxMessage.Panel2Collapsed = True
                    Me.SplitContainerToolsInboxMessage.Panel1Collapsed = False

                    Call Me.DeleteUserControlHomeNoteDetailButtons()
                    Call Me.DeleteUserControlHomeNoteDetailButtons()


                    Dim dt As DataTable
                    ' Row 0, column opt_Tasks_View picks the view. 0 calls LoadTasksList(False), 1
                    ' calls LoadTasksListSimple, and any other value calls LoadTasksList(True). A
                    ' missing table leaves -1, which is treated as 0.
                    dt = OutlookDB.GetGeneralOptions(0)
                    Dim opt_Tasks_View As Integer = -1
                    If Not dt Is Nothing Then _
                    opt_Tasks_View = CInt(dt.Rows(0).Item("opt_Tasks_View"))

                    If opt_Tasks_View <> -1 Then
                        If opt_Tasks_View = 0 Then
                            Call Me.LoadTasksList(False)
                        ElseIf opt_Tasks_View = 1 Then
                            Call Me.LoadTasksListSimple(False) 'SimpleView
                        Else
                            Call Me.LoadTasksList(True)
                        End If
                    Else
                        opt_Tasks_View = 0
                        Call Me.LoadTasksList(False)
                    End If

                    ' Clears every highlight before the chosen view's item is painted.
                    For i As Integer = 0 To Me.ListViewTasks.Items.Count - 1
                        Me.ListViewTasks.Items.Item(i).BackColor = Color.Transparent
                    Next

                    ' opt_Tasks_View doubles as the item index in ListViewTasks, so the item order
                    ' must match the option values. For example, a value of 2 loads
                    ' LoadTasksList(True) and selects, checks and colours item 2. A value past the
                    ' last item throws, and the exception is reported with prefix "11:".
                    Me.ListViewTasks.Items.Item(opt_Tasks_View).Selected = True
                    Me.ListViewTasks.Items.Item(opt_Tasks_View).Checked = True
                    ' SelectedItems(0) is the item just selected, as long as it is the only one
                    ' selected.
                    Me.ListViewTasks.SelectedItems(0).Selected = True
                    Me.ListViewTasks.SelectedItems(0).Checked = True
                    Me.ListViewTasks.SelectedItems(0).BackColor = Color.LightSkyBlue
                End If
            End If
        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared globals, which are edit case "New", folder 1 and group 0, before the modal
    ''' dialog opens. Disposing the default instance afterwards makes the next open create a fresh
    ''' form.
    ''' </summary>
    Private Sub btnHomeContactNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim intContactFolderId As Integer = 1
            Dim intGroupeId As String = 0
            strEditCase = "New"
            intFolderID = intContactFolderId
            intGroupID = intGroupeId
            frmCreateNewContactsSimulator_En.ShowDialog()
            frmCreateNewContactsSimulator_En.Dispose()
        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("12:" & ex.Message)
        End Try
    End Sub

    Private Sub btnHomeContactFindBookAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the address book's default instance without blocking this window.
            frmAddressBook.Show()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Copy and Move share the same frmEdit default instance and differ only in its caption and
    ''' label text. Each click reuses whichever instance is already open.
    ''' </summary>
    Private Sub btnProcedureCopyFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            frmEdit.Text = "Copy"
            frmEdit.lblInfo.Text = "Copy the item(s) to selected Folder :"
            frmEdit.Show()

        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("14:" & ex.Message)
        End Try
    End Sub
    Private Sub btnProcedureMoveFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            frmEdit.Text = "Move"
            frmEdit.lblInfo.Text = "Move the item(s) to selected Folder:"
            frmEdit.Show()

        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("15:" & ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears the box only when its trimmed text exactly equals one of the eight page prompts, so
    ''' real search text stays when the box regains focus. The Arabic prompts must be built with the
    ''' same concatenation used where they are written.
    ''' </summary>
    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Me.txtSearch.Text.Trim = "البحث في جهات الاتصال " & " " & "(Ctrl + E)" _
            Or Me.txtSearch.Text.Trim = "Search Contact (Ctrl +E)" _
            Or Me.txtSearch.Text.Trim = "البحث في علبة الوارد" & " " & "(Ctrl + E)" _
            Or Me.txtSearch.Text.Trim = "Search Current Mailbox (Ctrl + E)" _
            Or Me.txtSearch.Text.Trim = "البحث في التقويم " & " " & "(Ctrl + E)" _
            Or Me.txtSearch.Text.Trim = "Search Calender (Ctrl +E)" _
            Or Me.txtSearch.Text.Trim = "البحث في الملاحظات " & " " & "(Ctrl + E)" _
            Or Me.txtSearch.Text.Trim = "Search Notes (Ctrl +E)" Then
                Me.txtSearch.Text = ""
            End If
        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the Contacts page reacts to typing. The other pages' prompts and any text typed there
    ''' are ignored.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Me.kryptonNavigatorMain.SelectedPage.Name = "kryptonPageContacts" Then
                ' Text equal to a prompt means the code has just written the prompt, not the user,
                ' so no search starts.
                If Me.txtSearch.Text.Trim = "البحث في جهات الاتصال " & " " & "(Ctrl + E)" Or Me.txtSearch.Text.Trim = "Search Contact (Ctrl +E)" Then Exit Sub
                ' Text typed into the prompt, for example the English contact prompt followed by
                ' "ann", has the prompt removed so that only "ann" remains.
                If Me.txtSearch.Text.Trim.Contains("البحث في جهات الاتصال " & " " & "(Ctrl + E)") Or _
                Me.txtSearch.Text.Trim.Contains("Search Contact (Ctrl +E)") Then
                    Me.txtSearch.Text = Me.txtSearch.Text.Replace("البحث في جهات الاتصال " & " " & "(Ctrl + E)", "")
                    Me.txtSearch.Text = Me.txtSearch.Text.Replace("Search Contact (Ctrl +E)", "")
                End If
                ' Both flags are cleared so the Contacts branch keeps the typed text. The Mail and
                ' Calendar branches set them back to True.
                bolGetAllContact = False
                bolSetSearchContact = False
                ' Selecting the view options page first makes the return to Contacts a real page
                ' change, so the Contacts branch runs again. That page writes no prompt over the
                ' typed text, which the Contacts branch then searches for.
                Me.kryptonNavigatorMain.SelectedPage = btnNavagitionOptions
                Me.kryptonNavigatorMain.SelectedPage = kryptonPageContacts
                Exit Sub

            End If
        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("17:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the folder buttons from the selected mail folder's Tag and the message buttons from
    ''' the list selection and intMessageFolder. If no folder node is selected, the folder buttons
    ''' keep their previous state.
    ''' </summary>
    Private Sub checkToOpen()
        Try

            If Not Me.treeViewMailFolders.SelectedNode Is Nothing Then
                ' Tag is an Object, so it is compared numerically at run time. Folders tagged 2
                ' through 9, including folder 4, keep rename, move and delete disabled, while a
                ' tag of 1 or 10 enables them.
                If Me.treeViewMailFolders.SelectedNode.Tag >= 2 And Me.treeViewMailFolders.SelectedNode.Tag <= 9 Then
                    Me.btnProcedureRenameFolder.Enabled = False
                    Me.btnProcedureMoveFolder.Enabled = False
                    Me.btnProcedureDeleteFolder.Enabled = False
                Else
                    Me.btnProcedureRenameFolder.Enabled = True
                    Me.btnProcedureMoveFolder.Enabled = True

                    Me.btnProcedureDeleteFolder.Enabled = True
                End If
            End If


            ' Both conditions must hold. With folder 4 and one selected message, every message
            ' button is enabled. With folder 2, or with nothing selected, every message button is
            ' disabled.
            If Me.lstViewMessages.SelectedItems.Count > 0 And intMessageFolder > 2 Then
                Me.btnIgnore.Enabled = True
                Me.btnDelete.Enabled = True
                Me.btnReply.Enabled = True
                Me.btnReplyAll.Enabled = True
                Me.btnForward.Enabled = True
                Me.btnMeeting.Enabled = True
                Me.btnMore.Enabled = True
                Me.btnMove.Enabled = True
                Me.btnOneNote.Enabled = True
                Me.btnUnreadRead.Enabled = True
                Me.btnCategorize.Enabled = True
                Me.btnFollowUp.Enabled = True
                Me.btnSaveAs.Enabled = True
                Me.btnPrint.Enabled = True
            Else
                Me.btnIgnore.Enabled = False
                Me.btnDelete.Enabled = False
                Me.btnReply.Enabled = False
                Me.btnReplyAll.Enabled = False
                Me.btnForward.Enabled = False
                Me.btnMeeting.Enabled = False
                Me.btnMore.Enabled = False
                Me.btnMove.Enabled = False
                Me.btnOneNote.Enabled = False
                Me.btnUnreadRead.Enabled = False
                Me.btnCategorize.Enabled = False
                Me.btnFollowUp.Enabled = False
                Me.btnSaveAs.Enabled = False
                Me.btnPrint.Enabled = False
            End If
        Catch ex As Exception
            Me.objEx.DoMyExceptionEvent("18:" & ex.Message)
        End Try
    End Sub


#End Region

End Class
