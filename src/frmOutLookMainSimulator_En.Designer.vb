<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend Shared ReadOnly LVM_GETITEM As Integer = CType(IIf(System.Runtime.InteropServices.Marshal.SystemDefaultCharSize = 1, &H1005, &H104B), Integer)
    Friend Shared ReadOnly LVM_SETITEM As Integer = CType(IIf(System.Runtime.InteropServices.Marshal.SystemDefaultCharSize = 1, &H1006, &H104C), Integer)
    Friend Const LVIF_IMAGE As Integer = 2
    Friend Const LVM_SETEXTENDEDLISTVIEWSTYLE As Integer = 4150
    Friend Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Friend Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As IntPtr, ByRef lParam As LVITEM) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabCtrlMainMenu = New ComponentFactory.Krypton.Docking.KryptonDockableNavigator()
        Me.tabFile = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpFileMenu = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSaveAs = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPrint = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.tabHome = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpHome = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNewEmail = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNewItems = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnIgnore = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnJunk = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnDelete = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnReply = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnReplyAll = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnForward = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnMeeting = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnMore = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnMove = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnHomeTransferRules = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnOneNote = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnUnreadRead = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCategorize = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnFollowUp = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnAddressBook = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabHomeAppointment = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpHomeAppointment = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNewAppointment = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNewMeeting = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabHomeContact = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpHomeContact = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnHomeContactNew = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnHomeContactNewGroup = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnHomeContactDelete = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnHomeContactFindBookAddress = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabHomeNote = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpHomeNote = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNewNote = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnDeleteNote = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabHomeTask = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpHomeTask = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNewTask = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnDeleteTask = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCompleteMarkTask = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabFolder = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpFolder = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNewFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNewFolderSearch = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnProcedureRenameFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnProcedureCopyFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnProcedureMoveFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnProcedureDeleteFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCleanMarkRead = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabView = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpView = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkShowConversations = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.kryptonNavigatorMain = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.kryptonPageMail = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.treeViewMailFavs = New System.Windows.Forms.TreeView()
        Me.treeViewMailFolders = New System.Windows.Forms.TreeView()
        Me.txtFolderName = New System.Windows.Forms.TextBox()
        Me.kryptonPageCalendar = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonMonthCalendar1 = New ComponentFactory.Krypton.Toolkit.KryptonMonthCalendar()
        Me.kryptonPageContacts = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.trContactsFolders = New System.Windows.Forms.TreeView()
        Me.txtContactFolderName = New System.Windows.Forms.TextBox()
        Me.kryptonPageTasks = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.btnNavagitionOptions = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.ListViewTasks = New System.Windows.Forms.ListView()
        Me.lstNoteCurrentView = New System.Windows.Forms.ListView()
        Me.tsNavigation = New System.Windows.Forms.ToolStrip()
        Me.tsddNavigationMore = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainerToolsInbox = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerToolsInboxMessage = New System.Windows.Forms.SplitContainer()
        Me.tlpMessageMain = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.pnlListViewMessages = New System.Windows.Forms.Panel()
        Me.tlpListViewMessages = New System.Windows.Forms.TableLayoutPanel()
        Me.lstViewMessages = New System.Windows.Forms.ListView()
        Me.colFrom = New System.Windows.Forms.ColumnHeader()
        Me.colSubject = New System.Windows.Forms.ColumnHeader()
        Me.colPriority = New System.Windows.Forms.ColumnHeader()
        Me.colAttachment = New System.Windows.Forms.ColumnHeader()
        Me.colFlag = New System.Windows.Forms.ColumnHeader()
        Me.colRecevied = New System.Windows.Forms.ColumnHeader()
        Me.colAccounts = New System.Windows.Forms.ColumnHeader()
        Me.colSize = New System.Windows.Forms.ColumnHeader()
        Me.colSent = New System.Windows.Forms.ColumnHeader()
        Me.colTo = New System.Windows.Forms.ColumnHeader()
        Me.colWatchIgnore = New System.Windows.Forms.ColumnHeader()
        Me.colMsgId = New System.Windows.Forms.ColumnHeader()
        Me.imgListMessages = New System.Windows.Forms.ImageList(Me.components)
        Me.tlbTasks = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpReadingPane = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSubjectCaption = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblFromCaption = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblToCaption = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.rtbMessageBody = New System.Windows.Forms.RichTextBox()
        Me.cmsNewItems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsHomeCleanJunk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripcmsHomeCleanJunk1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeCleanJunk2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsHomeTransferRules = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsHomeTagsFollowUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsMailFolders = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsMailNewFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMailRenameFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMailCopyFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMailMoveFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMailDeleteFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMailEmptyItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMailProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuFolderOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuItemOpenFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemFindFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemNewFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemRenameFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemDeleteFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemMoveFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMarkAllAsRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCleanUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemPropertiesFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemMessageProperties = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuItemOpenMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemReplyToSender = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemReplyToAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemForward = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemForwardAsAttachment = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemMoveToFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemCopyToFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemMarkAsRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemMarkAsUnread = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuItemDeleteMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        '
        'Menus: the items of cmsNewItems, cmsHomeTransferRules and cmsHomeTagsFollowUp are matched by position; items 8
        'and 9 of cmnuItemMessageProperties are mark as read and mark as unread.
        '
        Me.cmsNewItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {New System.Windows.Forms.ToolStripMenuItem("E-mail Message"), New System.Windows.Forms.ToolStripMenuItem("Appointment"), New System.Windows.Forms.ToolStripMenuItem("Meeting"), New System.Windows.Forms.ToolStripMenuItem("Contact"), New System.Windows.Forms.ToolStripMenuItem("Task")})
        Me.cmsNewItems.Name = "cmsNewItems"
        Me.ToolStripcmsHomeCleanJunk1.Text = "Block Sender"
        Me.ToolStripcmsHomeCleanJunk2.Text = "Never Block Sender"
        Me.cmsHomeCleanJunk.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripcmsHomeCleanJunk1, Me.ToolStripcmsHomeCleanJunk2})
        Me.cmsHomeTransferRules.Items.AddRange(New System.Windows.Forms.ToolStripItem() {New System.Windows.Forms.ToolStripMenuItem("Always Move Messages From"), New System.Windows.Forms.ToolStripMenuItem("Always Move Messages To"), New System.Windows.Forms.ToolStripMenuItem("Create Rule..."), New System.Windows.Forms.ToolStripMenuItem("Manage Rules && Alerts...")})
        Me.cmsHomeTransferRules.Name = "cmsHomeTransferRules"
        Me.cmsHomeTagsFollowUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {New System.Windows.Forms.ToolStripMenuItem("Today"), New System.Windows.Forms.ToolStripMenuItem("Tomorrow"), New System.Windows.Forms.ToolStripMenuItem("This Week"), New System.Windows.Forms.ToolStripMenuItem("Next Week"), New System.Windows.Forms.ToolStripMenuItem("No Date"), New System.Windows.Forms.ToolStripMenuItem("Custom..."), New System.Windows.Forms.ToolStripSeparator(), New System.Windows.Forms.ToolStripMenuItem("Add Reminder..."), New System.Windows.Forms.ToolStripMenuItem("Mark Complete"), New System.Windows.Forms.ToolStripMenuItem("Clear Flag")})
        Me.cmsHomeTagsFollowUp.Name = "cmsHomeTagsFollowUp"
        Me.tsMailNewFolder.Text = "New Folder..."
        Me.tsMailRenameFolder.Text = "Rename Folder"
        Me.tsMailCopyFolder.Text = "Copy Folder"
        Me.tsMailMoveFolder.Text = "Move Folder"
        Me.tsMailDeleteFolder.Text = "Delete Folder"
        Me.tsMailEmptyItems.Text = "Empty Folder"
        Me.tsMailProperties.Text = "Properties..."
        Me.cmsMailFolders.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMailNewFolder, Me.tsMailRenameFolder, Me.tsMailCopyFolder, Me.tsMailMoveFolder, Me.tsMailDeleteFolder, Me.tsMailEmptyItems, Me.tsMailProperties})
        Me.cmsMailFolders.Name = "cmsMailFolders"
        Me.cmnuItemOpenFolder.Text = "Open"
        Me.cmnuItemFindFolder.Text = "Find..."
        Me.cmnuItemNewFolder.Text = "New Folder..."
        Me.cmnuItemRenameFolder.Text = "Rename Folder..."
        Me.cmnuItemDeleteFolder.Text = "Delete Folder"
        Me.cmnuItemMoveFolder.Text = "Move Folder"
        Me.cmnuMarkAllAsRead.Text = "Mark All as Read"
        Me.cmnuCleanUp.Text = "Clean Up Folder"
        Me.cmnuDeleteAll.Text = "Delete All"
        Me.cmnuItemPropertiesFolder.Text = "Properties..."
        Me.cmnuFolderOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuItemOpenFolder, Me.cmnuItemFindFolder, Me.cmnuItemNewFolder, Me.cmnuItemRenameFolder, Me.cmnuItemDeleteFolder, Me.cmnuItemMoveFolder, Me.cmnuMarkAllAsRead, Me.cmnuCleanUp, Me.cmnuDeleteAll, Me.cmnuItemPropertiesFolder})
        Me.cmnuFolderOptions.Name = "cmnuFolderOptions"
        Me.cmnuItemOpenMessage.Text = "Open"
        Me.cmnuItemPrint.Text = "Print"
        Me.cmnuItemReplyToSender.Text = "Reply"
        Me.cmnuItemReplyToAll.Text = "Reply All"
        Me.cmnuItemForward.Text = "Forward"
        Me.cmnuItemForwardAsAttachment.Text = "Forward as Attachment"
        Me.cmnuItemMoveToFolder.Text = "Move to Folder..."
        Me.cmnuItemCopyToFolder.Text = "Copy to Folder..."
        Me.cmnuItemMarkAsRead.Text = "Mark as Read"
        Me.cmnuItemMarkAsUnread.Text = "Mark as Unread"
        Me.cmnuItemDeleteMessage.Text = "Delete"
        Me.cmnuItemMessageProperties.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuItemOpenMessage, Me.cmnuItemPrint, Me.cmnuItemReplyToSender, Me.cmnuItemReplyToAll, Me.cmnuItemForward, Me.cmnuItemForwardAsAttachment, Me.cmnuItemMoveToFolder, Me.cmnuItemCopyToFolder, Me.cmnuItemMarkAsRead, Me.cmnuItemMarkAsUnread, Me.cmnuItemDeleteMessage})
        Me.cmnuItemMessageProperties.Name = "cmnuItemMessageProperties"
        '
        'tabFile: the message commands of the backstage
        '
        Me.btnSaveAs.Size = New System.Drawing.Size(140, 34)
        Me.btnSaveAs.Text = "Save As"
        Me.btnPrint.Size = New System.Drawing.Size(140, 34)
        Me.btnPrint.Text = "Print"
        Me.flpFileMenu.BackColor = System.Drawing.Color.FromArgb(0, 114, 198)
        Me.flpFileMenu.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSaveAs, Me.btnPrint})
        Me.flpFileMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpFileMenu.Name = "flpFileMenu"
        Me.tabFile.Controls.Add(Me.flpFileMenu)
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Text = "File"
        '
        'tabHome: the mail commands
        '
        Me.btnNewEmail.Size = New System.Drawing.Size(70, 80)
        Me.btnNewEmail.Text = "New E-mail"
        Me.btnNewItems.ContextMenuStrip = Me.cmsNewItems
        Me.btnNewItems.Size = New System.Drawing.Size(70, 80)
        Me.btnNewItems.Text = "New Items"
        Me.btnIgnore.Size = New System.Drawing.Size(60, 80)
        Me.btnIgnore.Text = "Ignore"
        Me.btnJunk.ContextMenuStrip = Me.cmsHomeCleanJunk
        Me.btnJunk.Size = New System.Drawing.Size(60, 80)
        Me.btnJunk.Text = "Junk"
        Me.btnDelete.Size = New System.Drawing.Size(60, 80)
        Me.btnDelete.Text = "Delete"
        Me.btnReply.Size = New System.Drawing.Size(60, 80)
        Me.btnReply.Text = "Reply"
        Me.btnReplyAll.Size = New System.Drawing.Size(60, 80)
        Me.btnReplyAll.Text = "Reply All"
        Me.btnForward.Size = New System.Drawing.Size(60, 80)
        Me.btnForward.Text = "Forward"
        Me.btnMeeting.Size = New System.Drawing.Size(60, 80)
        Me.btnMeeting.Text = "Meeting"
        Me.btnMore.Size = New System.Drawing.Size(60, 80)
        Me.btnMore.Text = "More"
        Me.btnMove.Size = New System.Drawing.Size(60, 80)
        Me.btnMove.Text = "Move"
        Me.btnHomeTransferRules.ContextMenuStrip = Me.cmsHomeTransferRules
        Me.btnHomeTransferRules.Size = New System.Drawing.Size(60, 80)
        Me.btnHomeTransferRules.Text = "Rules"
        Me.btnOneNote.Size = New System.Drawing.Size(66, 80)
        Me.btnOneNote.Text = "OneNote"
        Me.btnUnreadRead.Size = New System.Drawing.Size(70, 80)
        Me.btnUnreadRead.Text = "Unread/ Read"
        Me.btnCategorize.Size = New System.Drawing.Size(76, 80)
        Me.btnCategorize.Text = "Categorize"
        Me.btnFollowUp.ContextMenuStrip = Me.cmsHomeTagsFollowUp
        Me.btnFollowUp.Size = New System.Drawing.Size(66, 80)
        Me.btnFollowUp.Text = "Follow Up"
        Me.btnAddressBook.Size = New System.Drawing.Size(70, 80)
        Me.btnAddressBook.Text = "Address Book"
        Me.flpHome.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewEmail, Me.btnNewItems, Me.btnIgnore, Me.btnJunk, Me.btnDelete, Me.btnReply, Me.btnReplyAll, Me.btnForward, Me.btnMeeting, Me.btnMore, Me.btnMove, Me.btnHomeTransferRules, Me.btnOneNote, Me.btnUnreadRead, Me.btnCategorize, Me.btnFollowUp, Me.btnAddressBook})
        Me.flpHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpHome.Name = "flpHome"
        Me.tabHome.Controls.Add(Me.flpHome)
        Me.tabHome.Name = "tabHome"
        Me.tabHome.Text = "Home"
        '
        'tabHomeAppointment, tabHomeContact, tabHomeNote, tabHomeTask: the Home tab of each other view, hidden until it shows
        '
        Me.btnNewAppointment.Size = New System.Drawing.Size(80, 80)
        Me.btnNewAppointment.Text = "New Appointment"
        Me.btnNewMeeting.Size = New System.Drawing.Size(70, 80)
        Me.btnNewMeeting.Text = "New Meeting"
        Me.flpHomeAppointment.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewAppointment, Me.btnNewMeeting})
        Me.flpHomeAppointment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHomeAppointment.Controls.Add(Me.flpHomeAppointment)
        Me.tabHomeAppointment.Name = "tabHomeAppointment"
        Me.tabHomeAppointment.Text = "Home"
        Me.tabHomeAppointment.Visible = False
        Me.btnHomeContactNew.Size = New System.Drawing.Size(70, 80)
        Me.btnHomeContactNew.Text = "New Contact"
        Me.btnHomeContactNewGroup.Size = New System.Drawing.Size(80, 80)
        Me.btnHomeContactNewGroup.Text = "New Contact Group"
        Me.btnHomeContactDelete.Size = New System.Drawing.Size(60, 80)
        Me.btnHomeContactDelete.Text = "Delete"
        Me.btnHomeContactFindBookAddress.Size = New System.Drawing.Size(70, 80)
        Me.btnHomeContactFindBookAddress.Text = "Address Book"
        Me.flpHomeContact.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnHomeContactNew, Me.btnHomeContactNewGroup, Me.btnHomeContactDelete, Me.btnHomeContactFindBookAddress})
        Me.flpHomeContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHomeContact.Controls.Add(Me.flpHomeContact)
        Me.tabHomeContact.Name = "tabHomeContact"
        Me.tabHomeContact.Text = "Home"
        Me.tabHomeContact.Visible = False
        Me.btnNewNote.Size = New System.Drawing.Size(70, 80)
        Me.btnNewNote.Text = "New Note"
        Me.btnDeleteNote.Size = New System.Drawing.Size(60, 80)
        Me.btnDeleteNote.Text = "Delete"
        Me.flpHomeNote.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewNote, Me.btnDeleteNote})
        Me.flpHomeNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHomeNote.Controls.Add(Me.flpHomeNote)
        Me.tabHomeNote.Name = "tabHomeNote"
        Me.tabHomeNote.Text = "Home"
        Me.tabHomeNote.Visible = False
        Me.btnNewTask.Size = New System.Drawing.Size(70, 80)
        Me.btnNewTask.Text = "New Task"
        Me.btnDeleteTask.Size = New System.Drawing.Size(60, 80)
        Me.btnDeleteTask.Text = "Delete"
        Me.btnCompleteMarkTask.Size = New System.Drawing.Size(70, 80)
        Me.btnCompleteMarkTask.Text = "Mark Complete"
        Me.flpHomeTask.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewTask, Me.btnDeleteTask, Me.btnCompleteMarkTask})
        Me.flpHomeTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHomeTask.Controls.Add(Me.flpHomeTask)
        Me.tabHomeTask.Name = "tabHomeTask"
        Me.tabHomeTask.Text = "Home"
        Me.tabHomeTask.Visible = False
        '
        'tabFolder, tabView
        '
        Me.btnNewFolder.Size = New System.Drawing.Size(60, 80)
        Me.btnNewFolder.Text = "New Folder"
        Me.btnNewFolderSearch.Size = New System.Drawing.Size(70, 80)
        Me.btnNewFolderSearch.Text = "New Search Folder"
        Me.btnProcedureRenameFolder.Size = New System.Drawing.Size(70, 80)
        Me.btnProcedureRenameFolder.Text = "Rename Folder"
        Me.btnProcedureCopyFolder.Size = New System.Drawing.Size(60, 80)
        Me.btnProcedureCopyFolder.Text = "Copy Folder"
        Me.btnProcedureMoveFolder.Size = New System.Drawing.Size(60, 80)
        Me.btnProcedureMoveFolder.Text = "Move Folder"
        Me.btnProcedureDeleteFolder.Size = New System.Drawing.Size(60, 80)
        Me.btnProcedureDeleteFolder.Text = "Delete Folder"
        Me.btnCleanMarkRead.Size = New System.Drawing.Size(70, 80)
        Me.btnCleanMarkRead.Text = "Mark All as Read"
        Me.flpFolder.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewFolder, Me.btnNewFolderSearch, Me.btnProcedureRenameFolder, Me.btnProcedureCopyFolder, Me.btnProcedureMoveFolder, Me.btnProcedureDeleteFolder, Me.btnCleanMarkRead})
        Me.flpFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabFolder.Controls.Add(Me.flpFolder)
        Me.tabFolder.Name = "tabFolder"
        Me.tabFolder.Text = "Folder"
        Me.chkShowConversations.Size = New System.Drawing.Size(140, 80)
        Me.chkShowConversations.Text = "Show as Conversations"
        Me.flpView.Controls.Add(Me.chkShowConversations)
        Me.flpView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabView.Controls.Add(Me.flpView)
        Me.tabView.Name = "tabView"
        Me.tabView.Text = "View"
        '
        'tabCtrlMainMenu: the ribbon
        '
        Me.tabCtrlMainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabCtrlMainMenu.Name = "tabCtrlMainMenu"
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabFile, Me.tabHome, Me.tabHomeAppointment, Me.tabHomeContact, Me.tabHomeNote, Me.tabHomeTask, Me.tabFolder, Me.tabView})
        Me.tabCtrlMainMenu.Size = New System.Drawing.Size(1260, 116)
        '
        'kryptonNavigatorMain: the navigation pane (the folders of each view)
        '
        Me.treeViewMailFavs.AllowDrop = True
        Me.treeViewMailFavs.ContextMenuStrip = Me.cmnuFolderOptions
        Me.treeViewMailFavs.Dock = System.Windows.Forms.DockStyle.Top
        Me.treeViewMailFavs.HideSelection = False
        Me.treeViewMailFavs.Name = "treeViewMailFavs"
        Me.treeViewMailFavs.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Inbox") With {.Tag = 4}, New System.Windows.Forms.TreeNode("Sent Items") With {.Tag = 6}, New System.Windows.Forms.TreeNode("Deleted Items") With {.Tag = 7}})
        Me.treeViewMailFavs.Size = New System.Drawing.Size(300, 66)
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtFolderName.Size = New System.Drawing.Size(150, 20)
        Me.txtFolderName.Visible = False
        Me.treeViewMailFolders.AllowDrop = True
        Me.treeViewMailFolders.ContextMenuStrip = Me.cmsMailFolders
        Me.treeViewMailFolders.Controls.Add(Me.txtFolderName)
        Me.treeViewMailFolders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeViewMailFolders.HideSelection = False
        Me.treeViewMailFolders.Name = "treeViewMailFolders"
        Me.kryptonPageMail.Controls.AddRange(New System.Windows.Forms.Control() {Me.treeViewMailFolders, Me.treeViewMailFavs})
        Me.kryptonPageMail.Name = "kryptonPageMail"
        Me.kryptonPageMail.Text = "Mail"
        Me.KryptonMonthCalendar1.Location = New System.Drawing.Point(8, 8)
        Me.KryptonMonthCalendar1.Name = "KryptonMonthCalendar1"
        Me.kryptonPageCalendar.Controls.Add(Me.KryptonMonthCalendar1)
        Me.kryptonPageCalendar.Name = "kryptonPageCalendar"
        Me.kryptonPageCalendar.Text = "Calendar"
        Me.txtContactFolderName.Name = "txtContactFolderName"
        Me.txtContactFolderName.Size = New System.Drawing.Size(150, 20)
        Me.txtContactFolderName.Visible = False
        Me.trContactsFolders.AllowDrop = True
        Me.trContactsFolders.ContextMenuStrip = Me.cmsMailFolders
        Me.trContactsFolders.Controls.Add(Me.txtContactFolderName)
        Me.trContactsFolders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trContactsFolders.HideSelection = False
        Me.trContactsFolders.Name = "trContactsFolders"
        Me.kryptonPageContacts.Controls.Add(Me.trContactsFolders)
        Me.kryptonPageContacts.Name = "kryptonPageContacts"
        Me.kryptonPageContacts.Text = "People"
        Me.kryptonPageTasks.Controls.Add(Me.ListViewTasks)
        Me.kryptonPageTasks.Name = "kryptonPageTasks"
        Me.kryptonPageTasks.Text = "Tasks"
        'The list positions are the stored views (opt_Tasks_View, opt_Notes_View): the tasks' on the Tasks page, the notes'
        'on the view options page that Notes shows.
        Me.ListViewTasks.Columns.Add("Tasks Current View", 200)
        Me.ListViewTasks.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListViewTasks.FullRowSelect = True
        Me.ListViewTasks.HideSelection = False
        Me.ListViewTasks.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem("To-Do List"), New System.Windows.Forms.ListViewItem("Simple List"), New System.Windows.Forms.ListViewItem("Last Seven Days")})
        Me.ListViewTasks.MultiSelect = False
        Me.ListViewTasks.Name = "ListViewTasks"
        Me.ListViewTasks.Size = New System.Drawing.Size(300, 90)
        Me.ListViewTasks.View = System.Windows.Forms.View.Details
        Me.lstNoteCurrentView.Columns.Add("Notes Current View", 200)
        Me.lstNoteCurrentView.Dock = System.Windows.Forms.DockStyle.Top
        Me.lstNoteCurrentView.FullRowSelect = True
        Me.lstNoteCurrentView.HideSelection = False
        Me.lstNoteCurrentView.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem("Icons"), New System.Windows.Forms.ListViewItem("Notes List"), New System.Windows.Forms.ListViewItem("Last Seven Days")})
        Me.lstNoteCurrentView.MultiSelect = False
        Me.lstNoteCurrentView.Name = "lstNoteCurrentView"
        Me.lstNoteCurrentView.Size = New System.Drawing.Size(300, 90)
        Me.lstNoteCurrentView.View = System.Windows.Forms.View.Details
        Me.btnNavagitionOptions.Controls.Add(Me.lstNoteCurrentView)
        Me.btnNavagitionOptions.Name = "btnNavagitionOptions"
        Me.btnNavagitionOptions.Text = "Views"
        Me.kryptonNavigatorMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kryptonNavigatorMain.Name = "kryptonNavigatorMain"
        Me.kryptonNavigatorMain.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.kryptonPageMail, Me.kryptonPageCalendar, Me.kryptonPageContacts, Me.kryptonPageTasks, Me.btnNavagitionOptions})
        Me.tsmNotes.Text = "Notes"
        Me.tsddNavigationMore.DropDownItems.Add(Me.tsmNotes)
        Me.tsddNavigationMore.Text = "..."
        Me.tsNavigation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tsNavigation.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsNavigation.Items.Add(Me.tsddNavigationMore)
        '
        'The message list: its columns are the ones getColHeder knows; Load keeps From, Subject and the follow-up column
        '
        Me.colFrom.Text = "From"
        Me.colFrom.Width = 180
        Me.colSubject.Text = "Subject"
        Me.colSubject.Width = 220
        Me.colPriority.Text = "Follow Up"
        Me.colPriority.Width = 70
        Me.colAttachment.Text = "Attachment"
        Me.colFlag.Text = "Flag"
        Me.colRecevied.Text = "Received"
        Me.colAccounts.Text = "Accounts"
        Me.colSize.Text = "Size"
        Me.colSent.Text = "Sent"
        Me.colTo.Text = "To"
        Me.colWatchIgnore.Text = "Watch/Ignore"
        Me.colMsgId.Text = "msgID"
        'Image indexes: 3 no flag, 4 read, 5 unread, 6 today, 7 tomorrow, 8 this or next week (blank until there is art).
        Me.imgListMessages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgListMessages.ImageSize = New System.Drawing.Size(16, 16)
        Me.lstViewMessages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFrom, Me.colSubject, Me.colPriority})
        Me.lstViewMessages.ContextMenuStrip = Me.cmnuItemMessageProperties
        Me.lstViewMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstViewMessages.FullRowSelect = True
        Me.lstViewMessages.HideSelection = False
        Me.lstViewMessages.Name = "lstViewMessages"
        Me.lstViewMessages.SmallImageList = Me.imgListMessages
        Me.lstViewMessages.View = System.Windows.Forms.View.Details
        Me.tlpListViewMessages.ColumnCount = 1
        Me.tlpListViewMessages.Controls.Add(Me.lstViewMessages, 0, 0)
        Me.tlpListViewMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpListViewMessages.Name = "tlpListViewMessages"
        Me.tlpListViewMessages.RowCount = 1
        Me.tlpListViewMessages.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlListViewMessages.Controls.Add(Me.tlpListViewMessages)
        Me.pnlListViewMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlListViewMessages.Name = "pnlListViewMessages"
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(500, 20)
        Me.txtSearch.Text = "Search Current Mailbox (Ctrl + E)"
        Me.tlpMessageMain.ColumnCount = 1
        Me.tlpMessageMain.Controls.Add(Me.txtSearch, 0, 0)
        Me.tlpMessageMain.Controls.Add(Me.pnlListViewMessages, 0, 1)
        Me.tlpMessageMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMessageMain.Name = "tlpMessageMain"
        Me.tlpMessageMain.RowCount = 2
        Me.tlpMessageMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMessageMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlbTasks.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbTasks.Name = "tlbTasks"
        Me.tlbTasks.Visible = False
        '
        'The reading pane
        '
        Me.lblSubjectCaption.Text = "Subject:"
        Me.lblFromCaption.Text = "From:"
        Me.lblToCaption.Text = "To:"
        Me.lblSubject.AutoEllipsis = True
        Me.lblSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSubject.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblSubject.Name = "lblSubject"
        Me.lblFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFrom.Name = "lblFrom"
        Me.lblTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTo.Name = "lblTo"
        Me.rtbMessageBody.BackColor = System.Drawing.Color.White
        Me.rtbMessageBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbMessageBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbMessageBody.Name = "rtbMessageBody"
        Me.rtbMessageBody.ReadOnly = True
        Me.tlpReadingPane.ColumnCount = 2
        Me.tlpReadingPane.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpReadingPane.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReadingPane.Controls.Add(Me.lblSubjectCaption, 0, 0)
        Me.tlpReadingPane.Controls.Add(Me.lblSubject, 1, 0)
        Me.tlpReadingPane.Controls.Add(Me.lblFromCaption, 0, 1)
        Me.tlpReadingPane.Controls.Add(Me.lblFrom, 1, 1)
        Me.tlpReadingPane.Controls.Add(Me.lblToCaption, 0, 2)
        Me.tlpReadingPane.Controls.Add(Me.lblTo, 1, 2)
        Me.tlpReadingPane.Controls.Add(Me.rtbMessageBody, 0, 3)
        Me.tlpReadingPane.SetColumnSpan(Me.rtbMessageBody, 2)
        Me.tlpReadingPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReadingPane.Name = "tlpReadingPane"
        Me.tlpReadingPane.RowCount = 4
        Me.tlpReadingPane.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpReadingPane.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tlpReadingPane.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tlpReadingPane.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'The split containers: navigation | (message list | reading pane) | To-Do bar
        '
        Me.SplitContainerToolsInboxMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerToolsInboxMessage.Name = "SplitContainerToolsInboxMessage"
        Me.SplitContainerToolsInboxMessage.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.tlpMessageMain, Me.tlbTasks})
        Me.SplitContainerToolsInboxMessage.Panel2.Controls.Add(Me.tlpReadingPane)
        Me.SplitContainerToolsInboxMessage.Size = New System.Drawing.Size(800, 600)
        Me.SplitContainerToolsInboxMessage.SplitterDistance = 470
        Me.SplitContainerToolsInbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerToolsInbox.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerToolsInbox.Name = "SplitContainerToolsInbox"
        Me.SplitContainerToolsInbox.Panel1.Controls.Add(Me.SplitContainerToolsInboxMessage)
        Me.SplitContainerToolsInbox.Size = New System.Drawing.Size(956, 600)
        Me.SplitContainerToolsInbox.SplitterDistance = 800
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.kryptonNavigatorMain, Me.tsNavigation})
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainerToolsInbox)
        Me.SplitContainer1.Size = New System.Drawing.Size(1260, 604)
        Me.SplitContainer1.SplitterDistance = 300
        '
        'frmOutLookMainSimulator_En
        '
        Me.ClientSize = New System.Drawing.Size(1260, 720)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer1, Me.tabCtrlMainMenu})
        Me.Name = "frmOutLookMainSimulator_En"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Microsoft OutLook-trainee@mail.example"
        '
        'The handlers
        '
        AddHandler Me.Load, AddressOf Me.frmOutLookMainSimulator_En_Load
        AddHandler Me.kryptonNavigatorMain.Selected, AddressOf Me.kryptonNavigatorMain_Selected
        AddHandler Me.btnNewEmail.Click, AddressOf Me.btnNewEmail_Click
        AddHandler Me.cmsNewItems.Click, AddressOf Me.cmsNewItems_Click
        AddHandler Me.ToolStripcmsHomeCleanJunk1.Click, AddressOf Me.ToolStripcmsHomeCleanJunk1_Click
        AddHandler Me.ToolStripcmsHomeCleanJunk2.Click, AddressOf Me.ToolStripcmsHomeCleanJunk2_Click
        AddHandler Me.btnDelete.Click, AddressOf Me.btnDelete_Click
        AddHandler Me.btnReply.Click, AddressOf Me.btnReply_Click
        AddHandler Me.btnReplyAll.Click, AddressOf Me.btnReplyAll_Click
        AddHandler Me.btnForward.Click, AddressOf Me.btnForward_Click
        AddHandler Me.btnMore.Click, AddressOf Me.cmnuItemForwardAsAttachment_Click
        AddHandler Me.btnMove.Click, AddressOf Me.cmnuItemMoveToFolder_Click
        AddHandler Me.cmsHomeTransferRules.Click, AddressOf Me.cmsHomeTransferRules_Click
        AddHandler Me.btnUnreadRead.Click, AddressOf Me.btnUnreadRead_Click
        AddHandler Me.cmsHomeTagsFollowUp.Click, AddressOf Me.cmsHomeTagsFollowUp_Click
        AddHandler Me.cmsHomeTagsFollowUp.Opened, AddressOf Me.cmsHomeTagsFollowUp_Opened
        AddHandler Me.btnAddressBook.Click, AddressOf Me.btnAddressBook_Click
        AddHandler Me.btnNewAppointment.Click, AddressOf Me.btnNewAppointment_Click
        AddHandler Me.btnNewMeeting.Click, AddressOf Me.btnNewMeeting_Click
        AddHandler Me.btnHomeContactNew.Click, AddressOf Me.btnHomeContactNew_Click
        AddHandler Me.btnHomeContactNewGroup.Click, AddressOf Me.btnHomeContactNewGroup_Click
        AddHandler Me.btnHomeContactDelete.Click, AddressOf Me.btnHomeContactDelete_Click
        AddHandler Me.btnHomeContactFindBookAddress.Click, AddressOf Me.btnHomeContactFindBookAddress_Click
        AddHandler Me.btnNewNote.Click, AddressOf Me.btnNewNote_Click
        AddHandler Me.btnDeleteNote.Click, AddressOf Me.btnDeleteNote_Click
        AddHandler Me.btnNewTask.Click, AddressOf Me.btnNewTask_Click
        AddHandler Me.btnDeleteTask.Click, AddressOf Me.btnDeleteTask_Click
        AddHandler Me.btnCompleteMarkTask.Click, AddressOf Me.btnCompleteMarkTask_Click
        AddHandler Me.btnNewFolder.Click, AddressOf Me.btnNewFolder_Click
        AddHandler Me.btnNewFolderSearch.Click, AddressOf Me.btnNewFolderSearch_Click
        AddHandler Me.btnProcedureRenameFolder.Click, AddressOf Me.btnProcedureRenameFolder_Click
        AddHandler Me.btnProcedureCopyFolder.Click, AddressOf Me.btnProcedureCopyFolder_Click
        AddHandler Me.btnProcedureMoveFolder.Click, AddressOf Me.btnProcedureMoveFolder_Click
        AddHandler Me.btnProcedureDeleteFolder.Click, AddressOf Me.btnProcedureDeleteFolder_Click
        AddHandler Me.btnCleanMarkRead.Click, AddressOf Me.btnCleanMarkRead_Click
        AddHandler Me.chkShowConversations.CheckedChanged, AddressOf Me.chkShowConversations_CheckedChanged
        AddHandler Me.treeViewMailFavs.AfterSelect, AddressOf Me.treeViewMailFavs_AfterSelect
        AddHandler Me.treeViewMailFavs.Click, AddressOf Me.treeViewMailFavs_Click
        AddHandler Me.treeViewMailFavs.DragOver, AddressOf Me.treeViewMailFavs_DragOver
        AddHandler Me.treeViewMailFavs.DragEnter, AddressOf Me.treeViewMailFavs_DragEnter
        AddHandler Me.treeViewMailFavs.DragDrop, AddressOf Me.treeViewMailFavs_DragDrop
        AddHandler Me.treeViewMailFavs.KeyDown, AddressOf Me.treeViewMailFavs_KeyDown
        AddHandler Me.treeViewMailFavs.GotFocus, AddressOf Me.treeViewMailFavs_GotFocus
        AddHandler Me.treeViewMailFolders.AfterSelect, AddressOf Me.treeViewMailFolders_AfterSelect
        AddHandler Me.treeViewMailFolders.Click, AddressOf Me.treeViewMailFolders_Click
        AddHandler Me.treeViewMailFolders.DragOver, AddressOf Me.treeViewMailFolders_DragOver
        AddHandler Me.treeViewMailFolders.DragEnter, AddressOf Me.treeViewMailFolders_DragEnter
        AddHandler Me.treeViewMailFolders.DragDrop, AddressOf Me.treeViewMailFolders_DragDrop
        AddHandler Me.treeViewMailFolders.KeyDown, AddressOf Me.treeViewMailFolders_KeyDown
        AddHandler Me.treeViewMailFolders.GotFocus, AddressOf Me.treeViewMailFolders_GotFocus
        AddHandler Me.treeViewMailFolders.LostFocus, AddressOf Me.treeViewMailFolders_LostFocus
        AddHandler Me.txtFolderName.LostFocus, AddressOf Me.txtFolderName_LostFocus
        AddHandler Me.KryptonMonthCalendar1.DateChanged, AddressOf Me.KryptonMonthCalendar1_DateChanged
        AddHandler Me.trContactsFolders.AfterSelect, AddressOf Me.trContactsFolders_AfterSelect
        AddHandler Me.trContactsFolders.DragOver, AddressOf Me.trContactsFolders_DragOver
        AddHandler Me.trContactsFolders.DragEnter, AddressOf Me.trContactsFolders_DragEnter
        AddHandler Me.trContactsFolders.DragDrop, AddressOf Me.trContactsFolders_DragDrop
        AddHandler Me.trContactsFolders.GotFocus, AddressOf Me.trContactsFolders_GotFocus
        AddHandler Me.txtContactFolderName.LostFocus, AddressOf Me.txtContactFolderName_LostFocus
        AddHandler Me.ListViewTasks.SelectedIndexChanged, AddressOf Me.ListViewTasks_SelectedIndexChanged
        AddHandler Me.lstNoteCurrentView.SelectedIndexChanged, AddressOf Me.lstNoteCurrentView_SelectedIndexChanged
        AddHandler Me.tsmNotes.Click, AddressOf Me.tsmNotes_Click
        AddHandler Me.txtSearch.GotFocus, AddressOf Me.txtSearch_GotFocus
        AddHandler Me.txtSearch.TextChanged, AddressOf Me.txtSearch_TextChanged
        AddHandler Me.lstViewMessages.SelectedIndexChanged, AddressOf Me.lstViewMessages_SelectedIndexChanged
        AddHandler Me.lstViewMessages.MouseClick, AddressOf Me.lstViewMessages_MouseClick
        AddHandler Me.lstViewMessages.MouseDown, AddressOf Me.lstViewMessages_MouseDown
        AddHandler Me.lstViewMessages.DoubleClick, AddressOf Me.lstViewMessages_DoubleClick
        AddHandler Me.lstViewMessages.KeyDown, AddressOf Me.lstViewMessages_KeyDown
        AddHandler Me.lstViewMessages.ColumnClick, AddressOf Me.lstViewMessages_ColumnClick
        AddHandler Me.lstViewMessages.GotFocus, AddressOf Me.lstViewMessages_GotFocus
        AddHandler Me.lstViewMessages.DragEnter, AddressOf Me.lstViewMessages_DragEnter
        AddHandler Me.cmsMailFolders.Opening, AddressOf Me.cmsMailFolders_Opening
        AddHandler Me.tsMailNewFolder.Click, AddressOf Me.tsMailNewFolder_Click
        AddHandler Me.tsMailRenameFolder.Click, AddressOf Me.tsMailRenameFolder_Click
        AddHandler Me.tsMailCopyFolder.Click, AddressOf Me.btnProcedureCopyFolder_Click
        AddHandler Me.tsMailMoveFolder.Click, AddressOf Me.btnProcedureMoveFolder_Click
        AddHandler Me.tsMailDeleteFolder.Click, AddressOf Me.tsMailDeleteFolder_Click
        AddHandler Me.tsMailEmptyItems.Click, AddressOf Me.tsMailEmptyItems_Click
        AddHandler Me.tsMailProperties.Click, AddressOf Me.tsMailProperties_Click
        AddHandler Me.cmnuFolderOptions.Opening, AddressOf Me.cmnuFolderOptions_Opening
        AddHandler Me.cmnuItemOpenFolder.Click, AddressOf Me.cmnuItemOpenFolder_Click
        AddHandler Me.cmnuItemFindFolder.Click, AddressOf Me.cmnuItemFindFolder_Click
        AddHandler Me.cmnuItemNewFolder.Click, AddressOf Me.cmnuItemNewFolder_Click
        AddHandler Me.cmnuItemRenameFolder.Click, AddressOf Me.cmnuItemRenameFolder_Click
        AddHandler Me.cmnuItemDeleteFolder.Click, AddressOf Me.cmnuItemDeleteFolder_Click
        AddHandler Me.cmnuItemMoveFolder.Click, AddressOf Me.btnProcedureMoveFolder_Click
        AddHandler Me.cmnuItemPropertiesFolder.Click, AddressOf Me.cmnuItemPropertiesFolder_Click
        AddHandler Me.cmnuItemMessageProperties.Opening, AddressOf Me.cmnuItemMessageProperties_Opening
        AddHandler Me.cmnuItemOpenMessage.Click, AddressOf Me.cmnuItemOpenMessage_Click
        AddHandler Me.cmnuItemPrint.Click, AddressOf Me.cmnuItemPrint_Click
        AddHandler Me.cmnuItemReplyToSender.Click, AddressOf Me.cmnuItemReplyToSender_Click
        AddHandler Me.cmnuItemReplyToAll.Click, AddressOf Me.cmnuItemReplyToAll_Click
        AddHandler Me.cmnuItemForward.Click, AddressOf Me.cmnuItemForward_Click
        AddHandler Me.cmnuItemForwardAsAttachment.Click, AddressOf Me.cmnuItemForwardAsAttachment_Click
        AddHandler Me.cmnuItemMoveToFolder.Click, AddressOf Me.cmnuItemMoveToFolder_Click
        AddHandler Me.cmnuItemCopyToFolder.Click, AddressOf Me.cmnuItemCopyToFolder_Click
        AddHandler Me.cmnuItemMarkAsRead.Click, AddressOf Me.cmnuItemMarkAsRead_Click
        AddHandler Me.cmnuItemMarkAsUnread.Click, AddressOf Me.cmnuItemMarkAsUnread_Click
        AddHandler Me.cmnuItemDeleteMessage.Click, AddressOf Me.cmnuItemDeleteMessage_Click
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents tabFile As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpFileMenu As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpHome As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnNewEmail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnNewItems As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnJunk As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnHomeTransferRules As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnAddressBook As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents flpHomeAppointment As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnNewAppointment As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnNewMeeting As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents flpHomeContact As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnHomeContactNew As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnHomeContactNewGroup As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnHomeContactDelete As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnHomeContactFindBookAddress As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents flpHomeNote As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnNewNote As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnDeleteNote As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents flpHomeTask As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnNewTask As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnDeleteTask As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCompleteMarkTask As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents tabFolder As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpFolder As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnNewFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnNewFolderSearch As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnProcedureCopyFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCleanMarkRead As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents tabView As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpView As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkShowConversations As System.Windows.Forms.CheckBox
    Private WithEvents btnNavagitionOptions As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents lstNoteCurrentView As System.Windows.Forms.ListView
    Friend WithEvents tsNavigation As System.Windows.Forms.ToolStrip
    Friend WithEvents tsddNavigationMore As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpReadingPane As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSubjectCaption As System.Windows.Forms.Label
    Friend WithEvents lblFromCaption As System.Windows.Forms.Label
    Friend WithEvents lblToCaption As System.Windows.Forms.Label
    Friend WithEvents cmsHomeCleanJunk As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripcmsHomeCleanJunk1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeCleanJunk2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsMailFolders As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsMailNewFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMailRenameFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMailCopyFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMailMoveFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMailDeleteFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMailEmptyItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMailProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFolderOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuItemOpenFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemFindFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemNewFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemRenameFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemDeleteFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemMoveFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMarkAllAsRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCleanUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemPropertiesFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemOpenMessage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemReplyToSender As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemReplyToAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemForward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemForwardAsAttachment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemMoveToFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemCopyToFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemMarkAsRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemMarkAsUnread As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuItemDeleteMessage As System.Windows.Forms.ToolStripMenuItem

End Class
