#Region "Option Statement"
Option Strict Off
#End Region

#Region "Imports Statement"
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlServerCe
Imports System.Data
Imports System.Runtime.InteropServices
Imports Ionic.Utils.Zip
Imports System.IO.FileStream
Imports MetroFramework
Imports ComponentFactory.Krypton
Imports System.ComponentModel
Imports SyvoLiaLibrary.Logic
Imports SyvoLiaLibrary.BusinessObject
Imports System.Threading
Imports System.Media
Imports System.Globalization
Imports ButtonX.Modules.ButtonXEnum
Imports SyvoLiaLibrary
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Linq
#End Region

Partial Public Class frmOutLookMainSimulator
    Inherits KryptonForm

#Region "Global Declaration"

    ''' <summary>
    ''' This is separate from the tree views' own SelectedNode. It is set to the first contacts
    ''' folder node when Contacts is selected.
    ''' </summary>
    Private SelectedNode As System.Windows.Forms.TreeNode
#End Region

#Region "Controls"

    Private WithEvents tabHome As Global.ComponentFactory.Krypton.Navigator.KryptonPage

    Private WithEvents btnSaveAs As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnDelete As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnIgnore As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReplyAll As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReply As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnForward As Global.ComponentFactory.Krypton.Toolkit.KryptonButton

    Private WithEvents btnMore As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnMeeting As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnMove As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnOneNote As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnUnreadRead As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnFollowUp As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnCategorize As ComponentFactory.Krypton.Toolkit.KryptonDropButton

    Private WithEvents btnProcedureRenameFolder As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnProcedureMoveFolder As Global.ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnProcedureDeleteFolder As Global.ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' splitcontainer2 is used to house all the Email Related Tools for Inbox
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents SplitContainerToolsInbox As System.Windows.Forms.SplitContainer


    ''' <summary>
    ''' tree view used to disply favorite Email folders for this Email box
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents treeViewMailFavs As System.Windows.Forms.TreeView

    ''' <summary>
    ''' tree view used to disply favorite Email folders for this Email box
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents treeViewMailFolders As System.Windows.Forms.TreeView


    ''' <summary>
    ''' Table Layout panel to join the Listview and the textbox
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents tlpMessageMain As System.Windows.Forms.TableLayoutPanel


    ''' <summary>
    ''' Text Search for Emails
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Panel used to hold list view and tab layout panel
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents pnlListViewMessages As System.Windows.Forms.Panel


    ''' <summary>
    ''' Table Layout panel to join the Listview and the textbox
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents tlpListViewMessages As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' Split container 1 will house the Navigator/Listview Inbox messages Container
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer


    Private WithEvents kryptonPageCalendar As Global.ComponentFactory.Krypton.Navigator.KryptonPage

    Friend WithEvents trContactsFolders As Global.System.Windows.Forms.TreeView
    Friend WithEvents tlbTasks As Global.System.Windows.Forms.TableLayoutPanel
    Private WithEvents KryptonPageNavigationOptions As ComponentFactory.Krypton.Navigator.KryptonPage
    Private WithEvents KryptonMonthCalendar1 As ComponentFactory.Krypton.Toolkit.KryptonMonthCalendar
    Friend WithEvents kryptonPageTasks As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kryptonPageContacts As Global.ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeAppointment As Global.ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeContact As Global.ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeNote As Global.ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabHomeTask As Global.ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents ListViewTasks As System.Windows.Forms.ListView

#End Region


#Region "Navigator Functions"

    ''' <summary>
    ''' Event dealing Navigator Selected 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub kryptonNavigatorMain_Selected(ByVal sender As System.Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs)

        'To select the correct Home Tabs
        Dim intCtr As Integer = 0

        ' These are reset on every page change, before any branch runs.
        tlbTasks.Visible = False
        txtSearch.Width = 500
        tlpMessageMain.Visible = True        'Show calender 

        Try
            'If the selected page is the Contacts
            If kryptonNavigatorMain.SelectedPage.Name = "kryptonPageContacts" Then
                ' Each view shows exactly one home ribbon tab. The contacts view shows
                ' tabHomeContact.
                tabHome.Visible = False
                tabHomeAppointment.Visible = False
                tabHomeNote.Visible = False
                tabHomeTask.Visible = False

                tabHomeContact.Visible = True

                LoadContactsFolders()
                'Set the Node from ProcedureNode(start from children)

                'Lock on Label Select First Node
                SelectedNode = trContactsFolders.Nodes(0)
                trContactsFolders.ExpandAll()

                ' checkToOpen leaves the folder buttons unchanged while no mail folder node is
                ' selected.
                treeViewMailFavs.SelectedNode = Nothing
                treeViewMailFolders.SelectedNode = Nothing

                'To select the correct Home Tabs
                Dim i As Integer
                Dim j As Integer

                ' If no page has the wanted name, intCtr keeps its earlier value (0 at first), and
                ' the check below then looks at that page.
                If tabCtrlMainMenu.Pages.Count > 0 Then
                    For i = 0 To tabCtrlMainMenu.Pages.Count - 1
                        If tabCtrlMainMenu.Pages(i).Name = "tabHomeContact" Then
                            intCtr = i
                            Exit For
                        End If
                    Next i
                    If tabCtrlMainMenu.Pages(intCtr).Visible = True Then
                        ' The home tab is only moved when a tab other than the first is showing.
                        ' If the first tab is selected it stays selected.
                        If tabCtrlMainMenu.SelectedIndex > 0 Then
                            tabCtrlMainMenu.SelectedIndex = intCtr
                        End If
                    End If
                End If

                'Change the display on txtSearch
                If bolSetSearchContact Then
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        txtSearch.Text = "البحث في جهات الاتصال  (Ctrl + E)"
                    Else
                        txtSearch.Text = "Search in the Contacts (Ctrl + E)"
                    End If
                End If
                ' Contacts and tasks hide the message list and show only Panel1 of the message
                ' split container.
                tlpListViewMessages.Visible = False   'Hide List View in tlpListViewMessages
                SplitContainerToolsInboxMessage.Panel2Collapsed = True
                SplitContainerToolsInboxMessage.Panel1Collapsed = False

                'Remove User Controls
                'Delete any previous Controls in Panel1
                DeleteUserControlHomeNoteDetailButtons()

                'Delete any previous Controls in Panel2
                DeleteUserControlHomeContactDetailButtons()

            Else
                tabHome.Visible = True
                tabHomeAppointment.Visible = False
                tabHomeContact.Visible = False
                tabHomeNote.Visible = False
                tabHomeTask.Visible = False

                'To select the correct Home Tabs
                Dim i As Integer
                Dim j As Integer

                If tabCtrlMainMenu.Pages.Count > 0 Then
                    For i = 0 To tabCtrlMainMenu.Pages.Count - 1
                        If tabCtrlMainMenu.Pages(i).Name = "tabHome" Then
                            intCtr = i
                            Exit For
                        End If
                    Next i
                    If tabCtrlMainMenu.Pages(intCtr).Visible = True Then
                        If tabCtrlMainMenu.SelectedIndex > 0 Then
                            tabCtrlMainMenu.SelectedIndex = intCtr
                        End If
                    End If
                End If

                If kryptonNavigatorMain.SelectedPage.Name = "kryptonPageMail" Then
                    txtSearch.Visible = True
                    tlpListViewMessages.Visible = True
                    lstViewMessages.Visible = True
                    SplitContainerToolsInboxMessage.Panel2Collapsed = False
                    SplitContainerToolsInbox.Panel2Collapsed = False
                    SplitContainer1.Panel2Collapsed = False

                    trContactsFolders.SelectedNode = Nothing

                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        txtSearch.Text = "البحث في علبة البريد الحالية (Ctrl + E)"
                    Else
                        txtSearch.Text = "Search in the Inbox (Ctrl + E)"
                    End If


                    'We need this for if the Toolbox was cheched and now we go to Calendar
                    ' Or Note to Make the User Control then disply them
                    For Each C As Object In tlpMessageMain.Controls
                        If TypeOf C Is Control Then
                            ' C is typed Object, so this property set is late-bound and depends on
                            ' Option Strict Off.
                            C.visible = True
                        End If
                    Next

                    For Each C As Object In SplitContainer1.Panel1.Controls
                        If TypeOf C Is Control Then
                            C.visible = True
                        End If
                    Next

                    ' Restores both flags that txtSearch_TextChanged clears. The next Contacts
                    ' visit then sets the prompt again.
                    bolGetAllContact = True
                    bolSetSearchContact = True

                ElseIf kryptonNavigatorMain.SelectedPage.Name = "kryptonPageCalendar" Then

                    ' The outer Else has just shown tabHome, so the calendar branch hides it again
                    ' and shows only the appointment tab.
                    tabHome.Visible = False
                    tabHomeContact.Visible = False
                    tabHomeNote.Visible = False
                    tabHomeTask.Visible = False

                    tabHomeAppointment.Visible = True

                    ' The calendar always opens on today's date, whatever was selected before.
                    KryptonMonthCalendar1.SelectionStart = Date.Today

                    tlpListViewMessages.Visible = False

                    SplitContainerToolsInboxMessage.Panel2Collapsed = True

                    'Change the display on txtSearch
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        txtSearch.Text = "البحث في التقويم  (Ctrl + E)"
                    Else
                        txtSearch.Text = "Search Calender (Ctrl +E)"
                    End If

                    treeViewMailFavs.SelectedNode = Nothing
                    treeViewMailFolders.SelectedNode = Nothing
                    trContactsFolders.SelectedNode = Nothing

                    DrawCalender()
                    bolSetSearchContact = True
                    bolGetAllContact = True

                    'To select the correct Home Tabs
                    If tabCtrlMainMenu.Pages.Count > 0 Then
                        For i = 0 To tabCtrlMainMenu.Pages.Count - 1
                            If tabCtrlMainMenu.Pages(i).Name = "tabHomeAppointment" Then
                                intCtr = i
                                Exit For
                            End If
                        Next i
                        If tabCtrlMainMenu.Pages(intCtr).Visible = True Then
                            If tabCtrlMainMenu.SelectedIndex > 0 Then
                                tabCtrlMainMenu.SelectedIndex = intCtr
                            End If
                        End If
                    End If
                ElseIf kryptonNavigatorMain.SelectedPage.Name = "kryptonPageTasks" Then

                    tlbTasks.Visible = False
                    txtSearch.Width = 500
                    tlpMessageMain.Visible = True        'Show calender 

                    ' The tasks branch ends with the navigation options page selected, not
                    ' kryptonPageTasks.
                    kryptonNavigatorMain.SelectedPage = KryptonPageNavigationOptions

                    tabHome.Visible = False
                    tabHomeAppointment.Visible = False
                    tabHomeNote.Visible = False
                    tabHomeContact.Visible = False

                    tabHomeTask.Visible = True

                    'To select the correct Home Tabs
                    If tabCtrlMainMenu.Pages.Count > 0 Then
                        For i = 0 To tabCtrlMainMenu.Pages.Count - 1
                            If tabCtrlMainMenu.Pages(i).Name = "tabHomeTask" Then
                                intCtr = i
                                Exit For
                            End If
                        Next i
                        If tabCtrlMainMenu.Pages(intCtr).Visible = True Then
                            If tabCtrlMainMenu.SelectedIndex > 0 Then
                                tabCtrlMainMenu.SelectedIndex = intCtr
                            End If
                        End If
                    End If

                    'Remove Calendar
                    For Each C As Object In pnlListViewMessages.Controls
                        If TypeOf C Is UserControl Then
                            C.dispose()
                        End If
                    Next

                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        txtSearch.Text = "البحث في الملاحظات  (Ctrl + E)"
                    Else
                        txtSearch.Text = "Search Notes (Ctrl +E)"
                    End If

                    tlpListViewMessages.Visible = False   'Hide List View in tlpListViewMessages
                    SplitContainerToolsInboxMessage.Panel2Collapsed = True
                    SplitContainerToolsInboxMessage.Panel1Collapsed = False

                    'Remove User Controls
                    'Delete any previous Controls in Panel1
                    DeleteUserControlHomeNoteDetailButtons()

                    'Get The Last Saved View
                    Dim dtbTView As DataTable = OutlookDB.GetGeneralOptions(0)
                    Dim intTaskView As Integer = -1
                    If dtbTView IsNot Nothing Then
                        intTaskView = CInt(dtbTView.Rows(0)("opt_Tasks_View"))
                    End If

                    ' -1 only means no options table came back, and it falls back to view 0. A
                    ' stored 0 loads the full list, 1 loads the simple list, and any other value
                    ' calls LoadTasksList(True).
                    If intTaskView <> -1 Then
                        If intTaskView = 0 Then
                            LoadTasksList(False)

                        ElseIf intTaskView = 1 Then
                            LoadTasksListSimple(False)

                        Else
                            LoadTasksList(True)
                        End If
                    Else
                        intTaskView = 0
                        LoadTasksList(False)
                    End If

                    'Clear Old Selection
                    For j = 0 To ListViewTasks.Items.Count - 1
                        ' Clear the highlight from earlier visits, because only the restored view
                        ' is painted LightSkyBlue below.
                        ListViewTasks.Items(j).BackColor = System.Drawing.Color.Transparent
                    Next
                    ''Select The Last View in List View
                    ListViewTasks.Items(intTaskView).Selected = True
                    ListViewTasks.Items(intTaskView).Checked = True

                    ListViewTasks.SelectedItems(0).Selected = True
                    ListViewTasks.SelectedItems(0).Checked = True
                    ListViewTasks.SelectedItems(0).BackColor = System.Drawing.Color.LightSkyBlue

                End If
            End If
        Catch ex As Exception
            ' Each handler logs with its own numeric prefix (11 to 18), which shows where the
            ' exception came from.
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub

#End Region

#Region "Home Contact TABS"

    ''' <summary>
    ''' Event Dealing New Contact
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnHomeContactNew_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Inbox Folder
            Dim intID As Integer = 1
            ' Under Option Strict Off the number 0 becomes the string "0" here and is converted
            ' back when it is assigned to intGroupID.
            Dim strGroupID As String = 0


            ' These values are set before the dialog opens, so they are already in place when it
            ' shows.
            strEditCase = "New"
            intFolderID = intID
            intGroupID = strGroupID

            'Open the New Email Form
            frmCreateNewContactsSimulator.ShowDialog()
            ' A form closed after ShowDialog is not disposed automatically. Disposing it here
            ' means the next use gets a fresh instance.
            frmCreateNewContactsSimulator.Dispose()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("12:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Event Dealing Open Address Book
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnHomeContactFindBookAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            frmAddressBook.Show()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    '''Event Dealing Button Copy Folder Click(Button -> kryptonButton7)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnProcedureCopyFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Copy and Move share one frmEdit form, so the caption and label are set again on
            ' every click.
            frmEdit.Text = "Copy"
            frmEdit.lblInfo.Text = "Copy the item(s) to selected Folder :"
            frmEdit.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("14:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Event Dealing Button Move Folder Click(Button -> kryptonButton6)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnProcedureMoveFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            frmEdit.Text = "Move"
            frmEdit.lblInfo.Text = "Move the item(s) to selected Folder:"
            frmEdit.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("15:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''clear textbox if gets focus and text ="search inbox"
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' These strings must match the prompts set in the Selected handler character for
            ' character, including the double space in the Arabic prompts.
            If txtSearch.Text.Trim = "البحث في جهات الاتصال  (Ctrl + E)" Or txtSearch.Text.Trim = "Search in the Contacts (Ctrl + E)" _
                Or txtSearch.Text.Trim = "البحث في علبة البريد الحالية (Ctrl + E)" Or txtSearch.Text.Trim = "Search in the Inbox (Ctrl + E)" _
                Or txtSearch.Text.Trim = "البحث في التقويم  (Ctrl + E)" Or txtSearch.Text.Trim = "Search Calender (Ctrl +E)" _
                Or txtSearch.Text.Trim = "البحث في الملاحظات  (Ctrl + E)" Or txtSearch.Text.Trim = "Search Notes (Ctrl +E)" Then
                txtSearch.Text = ""
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Event Dealing Search Contacts
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If kryptonNavigatorMain.SelectedPage.Name = "kryptonPageContacts" Then
                ' The contacts branch writes this exact prompt into txtSearch, which raises
                ' TextChanged. Leaving here stops that from starting a search and re-selecting the
                ' pages in a loop.
                If txtSearch.Text.Trim = "البحث في جهات الاتصال  (Ctrl + E)" Or txtSearch.Text.Trim = "Search in the Contacts (Ctrl + E)" Then
                    Exit Sub
                End If

                ' Typing while the prompt is shown leaves the prompt plus the new characters, so
                ' the prompt part is cut out. Each assignment to Text raises TextChanged again,
                ' and that pass no longer finds the prompt.
                If txtSearch.Text.Trim.Contains("البحث في جهات الاتصال  (Ctrl + E)") Or txtSearch.Text.Trim.Contains("Search in the Contacts (Ctrl + E)") Then
                    txtSearch.Text = txtSearch.Text.Replace("البحث في جهات الاتصال  (Ctrl + E)", "")
                    txtSearch.Text = txtSearch.Text.Replace("Search in the Contacts (Ctrl + E)", "")
                End If

                ' With bolSetSearchContact False, the contacts branch does not put the prompt
                ' back, so the typed text stays in the box. The Mail and Calendar branches set
                ' both flags back to True.
                bolGetAllContact = False
                bolSetSearchContact = False
                ' Switching to the navigation options page and back to Contacts makes the Selected
                ' handler run its contacts branch again, now with both flags cleared. (A detour
                ' through Tasks would put the notes prompt in the box in place of the typed text.)
                kryptonNavigatorMain.SelectedPage = KryptonPageNavigationOptions
                kryptonNavigatorMain.SelectedPage = kryptonPageContacts
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("17:" & ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Enables or disables the folder and message buttons from the current mail selection.
    ''' </summary>
    Private Sub checkToOpen()
        'To chech if we can edit and save in the main SQl tables

        Try
            'Folders Buttons

            'Mail Folders
            If Not treeViewMailFolders.SelectedNode Is Nothing Then
                'We have selected a node without ID
                If treeViewMailFolders.SelectedNode.Tag >= 2 And treeViewMailFolders.SelectedNode.Tag <= 9 Then
                    btnProcedureRenameFolder.Enabled = False
                    btnProcedureMoveFolder.Enabled = False
                    btnProcedureDeleteFolder.Enabled = False
                Else
                    btnProcedureRenameFolder.Enabled = True
                    btnProcedureMoveFolder.Enabled = True
                    btnProcedureDeleteFolder.Enabled = True
                End If
            End If

            'Mail Messages
            If lstViewMessages.SelectedItems.Count > 0 And intMessageFolder > 2 Then
                'Check if we have mail items selected
                btnIgnore.Enabled = True
                btnDelete.Enabled = True
                btnReply.Enabled = True
                btnReplyAll.Enabled = True
                btnForward.Enabled = True
                btnMeeting.Enabled = True
                btnMore.Enabled = True
                btnMove.Enabled = True
                btnOneNote.Enabled = True
                btnUnreadRead.Enabled = True
                btnCategorize.Enabled = True
                btnFollowUp.Enabled = True
                btnSaveAs.Enabled = True
                btnPrint.Enabled = True
            Else
                btnIgnore.Enabled = False
                btnDelete.Enabled = False
                btnReply.Enabled = False
                btnReplyAll.Enabled = False
                btnForward.Enabled = False
                btnMeeting.Enabled = False
                btnMore.Enabled = False
                btnMove.Enabled = False
                btnOneNote.Enabled = False
                btnUnreadRead.Enabled = False
                btnCategorize.Enabled = False
                btnFollowUp.Enabled = False
                btnSaveAs.Enabled = False
                btnPrint.Enabled = False
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("18:" & ex.Message)
        End Try
    End Sub

End Class
