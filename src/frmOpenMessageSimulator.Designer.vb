Partial Class frmOpenMessageSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpenMessageSimulator))
        Me.SplitContainerMessageBody = New System.Windows.Forms.SplitContainer()
        Me.rtbMessageBody = New System.Windows.Forms.RichTextBox()
        Me.pnlGroupMessageDetails = New System.Windows.Forms.Panel()
        Me.grpMessageDetails = New System.Windows.Forms.GroupBox()
        Me.KryManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tabCtrlMainMenu = New ComponentFactory.Krypton.Docking.KryptonDockableNavigator()
        Me.tabFile = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tlpFileWrap = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpFileLeftMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOfficeAccount = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnClose = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnOptions = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPrint = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnInfo = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnSaveAs = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonSeparator1 = New ComponentFactory.Krypton.Toolkit.KryptonSeparator()
        Me.btnSave = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSaveAttachments = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpMainPage = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tabMessage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tlpMessage = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpMessageLargeSmall = New System.Windows.Forms.TableLayoutPanel()
        Me.btnMessageLargeSmall = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpStyle = New System.Windows.Forms.TableLayoutPanel()
        Me.ListVQuickSteps = New System.Windows.Forms.ListView()
        Me.imgQuikSteps = New System.Windows.Forms.ImageList(Me.components)
        Me.tlpRespondFamily = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpRespondWrap1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnMore = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnMeeting = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnReplyAll = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnReply = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnForward = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpDelete = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDelete = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpDeleteDetail = New System.Windows.Forms.TableLayoutPanel()
        Me.btnJunk = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnIgnore = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpTransfer = New System.Windows.Forms.TableLayoutPanel()
        Me.btnMove = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.tlpTransferDetail = New System.Windows.Forms.TableLayoutPanel()
        Me.btnProcedure = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnRules = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnOneNote = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpTags = New System.Windows.Forms.TableLayoutPanel()
        Me.btnMessageFollowUp = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmsHomeTagsFollowUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripcmsHomeTagsFollowUp1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripcmsHomeTagsFollowUp7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsFollowUp10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnUnreadRead = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCategorize = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmsHomeTagsCategorize = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripcmsHomeTagsCategorize1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripcmsHomeTagsCategorize6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsCategorize5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsCategorize2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsCategorize4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsCategorize3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsCategorize7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripcmsHomeTagsCategorize8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsHomeTagsCategorize9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpEdit = New System.Windows.Forms.TableLayoutPanel()
        Me.btnReviewTranslation = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.tlpEditDetail = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDetict = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnFind = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFindElement = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.tlpActionBar = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRedo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpStatusBar = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPageNumber = New System.Windows.Forms.Label()
        Me.lblWords = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.tlpMessageGroup = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlMeesageBody = New System.Windows.Forms.Panel()
        Me.pnlHeaderMessage = New System.Windows.Forms.Panel()
        Me.grpFieldsHeaderMessage = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMessage = New System.Windows.Forms.Button()
        Me.lstViewAttachments = New System.Windows.Forms.ListView()
        Me.lblAttachement = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.txtCC = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblAttachments = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.imgShowListIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.tolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.tlpMessageBodyPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.KryptonGallery1 = New ComponentFactory.Krypton.Ribbon.KryptonGallery()
        Me.KryptonGalleryRange3 = New ComponentFactory.Krypton.Ribbon.KryptonGalleryRange()
        Me.KryptonContextMenuItems4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItems9 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuImageSelect1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuItems10 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems11 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuImageSelect2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuMonthCalendar1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuMonthCalendar()
        Me.KryptonContextMenuImageSelect4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuImageSelect3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuImageSelect6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuItems12 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems13 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems14 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuImageSelect7 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuItems15 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuImageSelect8 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuSeparator1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.KryptonContextMenuSeparator3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.KryptonContextMenuSeparator4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.KryptonContextMenuItems18 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuImageSelect5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.KryptonContextMenuItem5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        CType(Me.SplitContainerMessageBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMessageBody.Panel1.SuspendLayout()
        Me.SplitContainerMessageBody.Panel2.SuspendLayout()
        Me.SplitContainerMessageBody.SuspendLayout()
        Me.pnlGroupMessageDetails.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        CType(Me.tabCtrlMainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCtrlMainMenu.SuspendLayout()
        CType(Me.tabFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFile.SuspendLayout()
        Me.tlpFileWrap.SuspendLayout()
        Me.tlpFileLeftMenu.SuspendLayout()
        CType(Me.KryptonSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMainPage.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMessage.SuspendLayout()
        Me.tlpMessage.SuspendLayout()
        Me.tlpMessageLargeSmall.SuspendLayout()
        Me.tlpStyle.SuspendLayout()
        Me.tlpRespondFamily.SuspendLayout()
        Me.tlpRespondWrap1.SuspendLayout()
        Me.tlpDelete.SuspendLayout()
        Me.tlpDeleteDetail.SuspendLayout()
        Me.tlpTransfer.SuspendLayout()
        Me.tlpTransferDetail.SuspendLayout()
        Me.tlpTags.SuspendLayout()
        Me.cmsHomeTagsFollowUp.SuspendLayout()
        Me.cmsHomeTagsCategorize.SuspendLayout()
        Me.tlpEdit.SuspendLayout()
        Me.tlpEditDetail.SuspendLayout()
        Me.tlpActionBar.SuspendLayout()
        Me.tlpStatusBar.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.tlpMessageGroup.SuspendLayout()
        Me.pnlMeesageBody.SuspendLayout()
        Me.pnlHeaderMessage.SuspendLayout()
        Me.grpFieldsHeaderMessage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerMessageBody
        '
        resources.ApplyResources(Me.SplitContainerMessageBody, "SplitContainerMessageBody")
        Me.SplitContainerMessageBody.BackColor = System.Drawing.Color.White
        Me.SplitContainerMessageBody.Name = "SplitContainerMessageBody"
        '
        'SplitContainerMessageBody.Panel1
        '
        resources.ApplyResources(Me.SplitContainerMessageBody.Panel1, "SplitContainerMessageBody.Panel1")
        Me.SplitContainerMessageBody.Panel1.Controls.Add(Me.rtbMessageBody)
        Me.tolTip.SetToolTip(Me.SplitContainerMessageBody.Panel1, resources.GetString("SplitContainerMessageBody.Panel1.ToolTip"))
        '
        'SplitContainerMessageBody.Panel2
        '
        resources.ApplyResources(Me.SplitContainerMessageBody.Panel2, "SplitContainerMessageBody.Panel2")
        Me.SplitContainerMessageBody.Panel2.Controls.Add(Me.pnlGroupMessageDetails)
        Me.tolTip.SetToolTip(Me.SplitContainerMessageBody.Panel2, resources.GetString("SplitContainerMessageBody.Panel2.ToolTip"))
        Me.tolTip.SetToolTip(Me.SplitContainerMessageBody, resources.GetString("SplitContainerMessageBody.ToolTip"))
        '
        'rtbMessageBody
        '
        resources.ApplyResources(Me.rtbMessageBody, "rtbMessageBody")
        Me.rtbMessageBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbMessageBody.HideSelection = False
        Me.rtbMessageBody.Name = "rtbMessageBody"
        Me.tolTip.SetToolTip(Me.rtbMessageBody, resources.GetString("rtbMessageBody.ToolTip"))
        '
        'pnlGroupMessageDetails
        '
        resources.ApplyResources(Me.pnlGroupMessageDetails, "pnlGroupMessageDetails")
        Me.pnlGroupMessageDetails.Controls.Add(Me.grpMessageDetails)
        Me.pnlGroupMessageDetails.Name = "pnlGroupMessageDetails"
        Me.tolTip.SetToolTip(Me.pnlGroupMessageDetails, resources.GetString("pnlGroupMessageDetails.ToolTip"))
        '
        'grpMessageDetails
        '
        resources.ApplyResources(Me.grpMessageDetails, "grpMessageDetails")
        Me.grpMessageDetails.BackColor = System.Drawing.Color.White
        Me.grpMessageDetails.Name = "grpMessageDetails"
        Me.grpMessageDetails.TabStop = False
        Me.tolTip.SetToolTip(Me.grpMessageDetails, resources.GetString("grpMessageDetails.ToolTip"))
        '
        'KryManager
        '
        Me.KryManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
        Me.KryManager.GlobalStrings.Abort = resources.GetString("KryManager.GlobalStrings.Abort")
        Me.KryManager.GlobalStrings.Cancel = resources.GetString("KryManager.GlobalStrings.Cancel")
        Me.KryManager.GlobalStrings.Close = resources.GetString("KryManager.GlobalStrings.Close")
        Me.KryManager.GlobalStrings.Ignore = resources.GetString("KryManager.GlobalStrings.Ignore")
        Me.KryManager.GlobalStrings.No = resources.GetString("KryManager.GlobalStrings.No")
        Me.KryManager.GlobalStrings.OK = resources.GetString("KryManager.GlobalStrings.OK")
        Me.KryManager.GlobalStrings.Retry = resources.GetString("KryManager.GlobalStrings.Retry")
        Me.KryManager.GlobalStrings.Today = resources.GetString("KryManager.GlobalStrings.Today")
        Me.KryManager.GlobalStrings.Yes = resources.GetString("KryManager.GlobalStrings.Yes")
        '
        'tlpMain
        '
        resources.ApplyResources(Me.tlpMain, "tlpMain")
        Me.tlpMain.BackColor = System.Drawing.Color.White
        Me.tlpMain.Controls.Add(Me.tabCtrlMainMenu, 0, 1)
        Me.tlpMain.Controls.Add(Me.tlpActionBar, 0, 0)
        Me.tlpMain.Controls.Add(Me.tlpStatusBar, 0, 4)
        Me.tlpMain.Controls.Add(Me.pnlMain, 0, 2)
        Me.tlpMain.Name = "tlpMain"
        Me.tolTip.SetToolTip(Me.tlpMain, resources.GetString("tlpMain.ToolTip"))
        '
        'tabCtrlMainMenu
        '
        resources.ApplyResources(Me.tabCtrlMainMenu, "tabCtrlMainMenu")
        '
        '
        '
        Me.tabCtrlMainMenu.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.tabCtrlMainMenu.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.tabCtrlMainMenu.Button.CloseButtonShortcut = CType(resources.GetObject("tabCtrlMainMenu.Button.CloseButtonShortcut"), System.Windows.Forms.Keys)
        Me.tabCtrlMainMenu.Button.ContextButtonAction = ComponentFactory.Krypton.Navigator.ContextButtonAction.None
        Me.tabCtrlMainMenu.Button.ContextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.tabCtrlMainMenu.Button.ContextButtonShortcut = CType(resources.GetObject("tabCtrlMainMenu.Button.ContextButtonShortcut"), System.Windows.Forms.Keys)
        Me.tabCtrlMainMenu.Button.NextButtonShortcut = CType(resources.GetObject("tabCtrlMainMenu.Button.NextButtonShortcut"), System.Windows.Forms.Keys)
        Me.tabCtrlMainMenu.Button.PreviousButtonShortcut = CType(resources.GetObject("tabCtrlMainMenu.Button.PreviousButtonShortcut"), System.Windows.Forms.Keys)
        Me.tabCtrlMainMenu.Name = "tabCtrlMainMenu"
        Me.tabCtrlMainMenu.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarRibbonTabGroup
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabFile, Me.tabMessage})
        Me.tabCtrlMainMenu.SelectedIndex = 1
        Me.tolTip.SetToolTip(Me.tabCtrlMainMenu, resources.GetString("tabCtrlMainMenu.ToolTip"))
        '
        'tabFile
        '
        resources.ApplyResources(Me.tabFile, "tabFile")
        Me.tabFile.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.tabFile.Controls.Add(Me.tlpFileWrap)
        Me.tabFile.Flags = 65534
        Me.tabFile.LastVisibleSet = True
        Me.tabFile.Name = "tabFile"
        Me.tabFile.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tabFile.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tolTip.SetToolTip(Me.tabFile, resources.GetString("tabFile.ToolTip"))
        Me.tabFile.UniqueName = "783B8C64B6DE417F1C8D72A4BEB53666"
        '
        'tlpFileWrap
        '
        resources.ApplyResources(Me.tlpFileWrap, "tlpFileWrap")
        Me.tlpFileWrap.BackColor = System.Drawing.Color.Transparent
        Me.tlpFileWrap.Controls.Add(Me.tlpFileLeftMenu, 0, 0)
        Me.tlpFileWrap.Controls.Add(Me.tlpMainPage, 1, 0)
        Me.tlpFileWrap.Name = "tlpFileWrap"
        Me.tolTip.SetToolTip(Me.tlpFileWrap, resources.GetString("tlpFileWrap.ToolTip"))
        '
        'tlpFileLeftMenu
        '
        resources.ApplyResources(Me.tlpFileLeftMenu, "tlpFileLeftMenu")
        Me.tlpFileLeftMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpFileLeftMenu.Controls.Add(Me.btnOfficeAccount, 0, 7)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnClose, 0, 6)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnOptions, 0, 8)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnPrint, 0, 4)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnInfo, 0, 0)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnSaveAs, 0, 2)
        Me.tlpFileLeftMenu.Controls.Add(Me.KryptonSeparator1, 0, 5)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnSave, 0, 1)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnSaveAttachments, 0, 3)
        Me.tlpFileLeftMenu.ForeColor = System.Drawing.Color.Black
        Me.tlpFileLeftMenu.Name = "tlpFileLeftMenu"
        Me.tolTip.SetToolTip(Me.tlpFileLeftMenu, resources.GetString("tlpFileLeftMenu.ToolTip"))
        '
        'btnOfficeAccount
        '
        resources.ApplyResources(Me.btnOfficeAccount, "btnOfficeAccount")
        Me.btnOfficeAccount.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOfficeAccount.Name = "btnOfficeAccount"
        Me.btnOfficeAccount.StateCheckedNormal.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnOfficeAccount.StateCheckedNormal.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnOfficeAccount.StateCheckedNormal.Content.LongText.Color1 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedNormal.Content.LongText.Color2 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedNormal.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCheckedNormal.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedNormal.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCheckedPressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnOfficeAccount.StateCheckedPressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnOfficeAccount.StateCheckedPressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnOfficeAccount.StateCheckedTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnOfficeAccount.StateCheckedTracking.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Border.Color2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOfficeAccount.StateCheckedTracking.Border.Width = 1
        Me.btnOfficeAccount.StateCheckedTracking.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCheckedTracking.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedTracking.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCommon.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOfficeAccount.StateCommon.Border.Width = 0
        Me.btnOfficeAccount.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCommon.Content.Padding = New System.Windows.Forms.Padding(16, -1, -1, -1)
        Me.btnOfficeAccount.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOfficeAccount.StateNormal.Border.Width = 0
        Me.btnOfficeAccount.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnOfficeAccount.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnOfficeAccount.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnOfficeAccount.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnOfficeAccount, resources.GetString("btnOfficeAccount.ToolTip"))
        Me.btnOfficeAccount.Values.ExtraText = resources.GetString("btnOfficeAccount.Values.ExtraText")
        Me.btnOfficeAccount.Values.ImageTransparentColor = CType(resources.GetObject("btnOfficeAccount.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnOfficeAccount.Values.Text = resources.GetString("btnOfficeAccount.Values.Text")
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnClose.Name = "btnClose"
        Me.btnClose.StateCheckedPressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnClose.StateCheckedPressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnClose.StateCheckedPressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnClose.StateCheckedTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnClose.StateCheckedTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnClose.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnClose.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnClose.StateCommon.Content.Padding = New System.Windows.Forms.Padding(17, -1, -1, -1)
        Me.btnClose.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnClose.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnClose.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnClose.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnClose.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnClose.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnClose, resources.GetString("btnClose.ToolTip"))
        Me.btnClose.Values.ExtraText = resources.GetString("btnClose.Values.ExtraText")
        Me.btnClose.Values.ImageTransparentColor = CType(resources.GetObject("btnClose.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnClose.Values.Text = resources.GetString("btnClose.Values.Text")
        '
        'btnOptions
        '
        resources.ApplyResources(Me.btnOptions, "btnOptions")
        Me.btnOptions.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOptions.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOptions.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnOptions.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnOptions.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOptions.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnOptions.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnOptions.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnOptions.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnOptions, resources.GetString("btnOptions.ToolTip"))
        Me.btnOptions.Values.ExtraText = resources.GetString("btnOptions.Values.ExtraText")
        Me.btnOptions.Values.ImageTransparentColor = CType(resources.GetObject("btnOptions.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnOptions.Values.Text = resources.GetString("btnOptions.Values.Text")
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.StateCheckedNormal.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.StateCheckedNormal.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.StateCheckedNormal.Content.LongText.Color1 = System.Drawing.Color.White
        Me.btnPrint.StateCheckedNormal.Content.LongText.Color2 = System.Drawing.Color.White
        Me.btnPrint.StateCheckedNormal.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPrint.StateCheckedNormal.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnPrint.StateCheckedNormal.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnPrint.StateCheckedNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPrint.StateCheckedPressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.StateCheckedPressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.StateCheckedTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnPrint.StateCheckedTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnPrint.StateCheckedTracking.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPrint.StateCheckedTracking.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnPrint.StateCheckedTracking.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnPrint.StateCheckedTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPrint.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPrint.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnPrint.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnPrint.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPrint.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnPrint.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnPrint, resources.GetString("btnPrint.ToolTip"))
        Me.btnPrint.Values.ExtraText = resources.GetString("btnPrint.Values.ExtraText")
        Me.btnPrint.Values.ImageTransparentColor = CType(resources.GetObject("btnPrint.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnPrint.Values.Text = resources.GetString("btnPrint.Values.Text")
        '
        'btnInfo
        '
        resources.ApplyResources(Me.btnInfo, "btnInfo")
        Me.btnInfo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnInfo.Checked = True
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.StateCheckedNormal.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnInfo.StateCheckedNormal.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnInfo.StateCheckedNormal.Content.LongText.Color1 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedNormal.Content.LongText.Color2 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedNormal.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCheckedNormal.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedNormal.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCheckedTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnInfo.StateCheckedTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnInfo.StateCheckedTracking.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnInfo.StateCheckedTracking.Border.Color2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnInfo.StateCheckedTracking.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnInfo.StateCheckedTracking.Border.Width = 1
        Me.btnInfo.StateCheckedTracking.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCheckedTracking.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedTracking.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCommon.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnInfo.StateCommon.Border.Width = 0
        Me.btnInfo.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCommon.Content.Padding = New System.Windows.Forms.Padding(20, -1, -1, -1)
        Me.btnInfo.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnInfo.StateCommon.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnInfo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnInfo.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnInfo.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnInfo.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnInfo, resources.GetString("btnInfo.ToolTip"))
        Me.btnInfo.Values.ExtraText = resources.GetString("btnInfo.Values.ExtraText")
        Me.btnInfo.Values.ImageTransparentColor = CType(resources.GetObject("btnInfo.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnInfo.Values.Text = resources.GetString("btnInfo.Values.Text")
        '
        'btnSaveAs
        '
        resources.ApplyResources(Me.btnSaveAs, "btnSaveAs")
        Me.btnSaveAs.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAs.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAs.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnSaveAs.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnSaveAs.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAs.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAs.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAs.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSaveAs.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnSaveAs, resources.GetString("btnSaveAs.ToolTip"))
        Me.btnSaveAs.Values.ExtraText = resources.GetString("btnSaveAs.Values.ExtraText")
        Me.btnSaveAs.Values.ImageTransparentColor = CType(resources.GetObject("btnSaveAs.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnSaveAs.Values.Text = resources.GetString("btnSaveAs.Values.Text")
        '
        'KryptonSeparator1
        '
        resources.ApplyResources(Me.KryptonSeparator1, "KryptonSeparator1")
        Me.KryptonSeparator1.Name = "KryptonSeparator1"
        Me.KryptonSeparator1.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.LowProfile
        Me.KryptonSeparator1.StateCommon.Back.Color1 = System.Drawing.SystemColors.GradientActiveCaption
        Me.KryptonSeparator1.StateCommon.Back.Color2 = System.Drawing.SystemColors.GradientActiveCaption
        Me.tolTip.SetToolTip(Me.KryptonSeparator1, resources.GetString("KryptonSeparator1.ToolTip"))
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnSave.Name = "btnSave"
        Me.btnSave.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnSave.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnSave.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSave.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSave.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSave.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSave.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnSave, resources.GetString("btnSave.ToolTip"))
        Me.btnSave.Values.ExtraText = resources.GetString("btnSave.Values.ExtraText")
        Me.btnSave.Values.ImageTransparentColor = CType(resources.GetObject("btnSave.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnSave.Values.Text = resources.GetString("btnSave.Values.Text")
        '
        'btnSaveAttachments
        '
        resources.ApplyResources(Me.btnSaveAttachments, "btnSaveAttachments")
        Me.btnSaveAttachments.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnSaveAttachments.Name = "btnSaveAttachments"
        Me.btnSaveAttachments.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnSaveAttachments.StateCommon.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnSaveAttachments.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAttachments.StateNormal.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAttachments.StateNormal.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAttachments.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAttachments.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAttachments.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSaveAttachments.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tolTip.SetToolTip(Me.btnSaveAttachments, resources.GetString("btnSaveAttachments.ToolTip"))
        Me.btnSaveAttachments.Values.ExtraText = resources.GetString("btnSaveAttachments.Values.ExtraText")
        Me.btnSaveAttachments.Values.ImageTransparentColor = CType(resources.GetObject("btnSaveAttachments.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnSaveAttachments.Values.Text = resources.GetString("btnSaveAttachments.Values.Text")
        '
        'tlpMainPage
        '
        resources.ApplyResources(Me.tlpMainPage, "tlpMainPage")
        Me.tlpMainPage.Controls.Add(Me.TableLayoutPanel6, 1, 0)
        Me.tlpMainPage.Name = "tlpMainPage"
        Me.tolTip.SetToolTip(Me.tlpMainPage, resources.GetString("tlpMainPage.ToolTip"))
        '
        'TableLayoutPanel6
        '
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox1, 0, 1)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.tolTip.SetToolTip(Me.TableLayoutPanel6, resources.GetString("TableLayoutPanel6.ToolTip"))
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.tolTip.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'tabMessage
        '
        resources.ApplyResources(Me.tabMessage, "tabMessage")
        Me.tabMessage.AllowDrop = True
        Me.tabMessage.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.tabMessage.Controls.Add(Me.tlpMessage)
        Me.tabMessage.Flags = 65534
        Me.tabMessage.LastVisibleSet = True
        Me.tabMessage.Name = "tabMessage"
        Me.tolTip.SetToolTip(Me.tabMessage, resources.GetString("tabMessage.ToolTip"))
        Me.tabMessage.UniqueName = "6E5554F0D2E74DE9939A271505ED3C64"
        '
        'tlpMessage
        '
        resources.ApplyResources(Me.tlpMessage, "tlpMessage")
        Me.tlpMessage.BackColor = System.Drawing.Color.Transparent
        Me.tlpMessage.BackgroundImage = My.Resources.Resources.Outlook_OpenMessage_Empty_bg_Ar13
        Me.tlpMessage.Controls.Add(Me.tlpMessageLargeSmall, 6, 0)
        Me.tlpMessage.Controls.Add(Me.tlpStyle, 2, 0)
        Me.tlpMessage.Controls.Add(Me.tlpRespondFamily, 1, 0)
        Me.tlpMessage.Controls.Add(Me.tlpDelete, 0, 0)
        Me.tlpMessage.Controls.Add(Me.tlpTransfer, 3, 0)
        Me.tlpMessage.Controls.Add(Me.tlpTags, 4, 0)
        Me.tlpMessage.Controls.Add(Me.tlpEdit, 5, 0)
        Me.tlpMessage.Name = "tlpMessage"
        Me.tolTip.SetToolTip(Me.tlpMessage, resources.GetString("tlpMessage.ToolTip"))
        '
        'tlpMessageLargeSmall
        '
        resources.ApplyResources(Me.tlpMessageLargeSmall, "tlpMessageLargeSmall")
        Me.tlpMessageLargeSmall.Controls.Add(Me.btnMessageLargeSmall, 0, 0)
        Me.tlpMessageLargeSmall.Name = "tlpMessageLargeSmall"
        Me.tolTip.SetToolTip(Me.tlpMessageLargeSmall, resources.GetString("tlpMessageLargeSmall.ToolTip"))
        '
        'btnMessageLargeSmall
        '
        resources.ApplyResources(Me.btnMessageLargeSmall, "btnMessageLargeSmall")
        Me.btnMessageLargeSmall.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnMessageLargeSmall.Name = "btnMessageLargeSmall"
        Me.btnMessageLargeSmall.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMessageLargeSmall.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessageLargeSmall.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnMessageLargeSmall.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnMessageLargeSmall, resources.GetString("btnMessageLargeSmall.ToolTip"))
        Me.btnMessageLargeSmall.Values.ExtraText = resources.GetString("btnMessageLargeSmall.Values.ExtraText")
        Me.btnMessageLargeSmall.Values.Image = My.Resources.Resources.Message_Zoom13
        Me.btnMessageLargeSmall.Values.ImageTransparentColor = CType(resources.GetObject("btnMessageLargeSmall.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnMessageLargeSmall.Values.Text = resources.GetString("btnMessageLargeSmall.Values.Text")
        '
        'tlpStyle
        '
        resources.ApplyResources(Me.tlpStyle, "tlpStyle")
        Me.tlpStyle.Controls.Add(Me.ListVQuickSteps, 0, 0)
        Me.tlpStyle.Name = "tlpStyle"
        Me.tolTip.SetToolTip(Me.tlpStyle, resources.GetString("tlpStyle.ToolTip"))
        '
        'ListVQuickSteps
        '
        resources.ApplyResources(Me.ListVQuickSteps, "ListVQuickSteps")
        Me.ListVQuickSteps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListVQuickSteps.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListVQuickSteps.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListVQuickSteps.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListVQuickSteps.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListVQuickSteps.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListVQuickSteps.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListVQuickSteps.Items5"), System.Windows.Forms.ListViewItem)})
        Me.ListVQuickSteps.LargeImageList = Me.imgQuikSteps
        Me.ListVQuickSteps.Name = "ListVQuickSteps"
        Me.ListVQuickSteps.SmallImageList = Me.imgQuikSteps
        Me.tolTip.SetToolTip(Me.ListVQuickSteps, resources.GetString("ListVQuickSteps.ToolTip"))
        Me.ListVQuickSteps.UseCompatibleStateImageBehavior = False
        '
        'imgQuikSteps
        '
        Me.imgQuikSteps.ImageStream = CType(resources.GetObject("imgQuikSteps.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgQuikSteps.TransparentColor = System.Drawing.Color.Transparent
        Me.imgQuikSteps.Images.SetKeyName(0, "MoveTo13.png")
        Me.imgQuikSteps.Images.SetKeyName(1, "ToManager13.png")
        Me.imgQuikSteps.Images.SetKeyName(2, "Team13.png")
        Me.imgQuikSteps.Images.SetKeyName(3, "Done13.png")
        Me.imgQuikSteps.Images.SetKeyName(4, "Reply&Delete13.png")
        Me.imgQuikSteps.Images.SetKeyName(5, "CreateNew13.png")
        '
        'tlpRespondFamily
        '
        resources.ApplyResources(Me.tlpRespondFamily, "tlpRespondFamily")
        Me.tlpRespondFamily.Controls.Add(Me.tlpRespondWrap1, 3, 0)
        Me.tlpRespondFamily.Controls.Add(Me.btnReplyAll, 1, 0)
        Me.tlpRespondFamily.Controls.Add(Me.btnReply, 0, 0)
        Me.tlpRespondFamily.Controls.Add(Me.btnForward, 2, 0)
        Me.tlpRespondFamily.Name = "tlpRespondFamily"
        Me.tolTip.SetToolTip(Me.tlpRespondFamily, resources.GetString("tlpRespondFamily.ToolTip"))
        '
        'tlpRespondWrap1
        '
        resources.ApplyResources(Me.tlpRespondWrap1, "tlpRespondWrap1")
        Me.tlpRespondWrap1.Controls.Add(Me.btnMore, 0, 1)
        Me.tlpRespondWrap1.Controls.Add(Me.btnMeeting, 0, 0)
        Me.tlpRespondWrap1.Name = "tlpRespondWrap1"
        Me.tolTip.SetToolTip(Me.tlpRespondWrap1, resources.GetString("tlpRespondWrap1.ToolTip"))
        '
        'btnMore
        '
        resources.ApplyResources(Me.btnMore, "btnMore")
        Me.btnMore.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnMore.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnMore.Name = "btnMore"
        Me.btnMore.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMore.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMore.StateCommon.Content.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMore.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnMore.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnMore, resources.GetString("btnMore.ToolTip"))
        Me.btnMore.Values.ExtraText = resources.GetString("btnMore.Values.ExtraText")
        Me.btnMore.Values.Image = My.Resources.Resources.More13
        Me.btnMore.Values.ImageTransparentColor = CType(resources.GetObject("btnMore.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnMore.Values.Text = resources.GetString("btnMore.Values.Text")
        '
        'btnMeeting
        '
        resources.ApplyResources(Me.btnMeeting, "btnMeeting")
        Me.btnMeeting.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnMeeting.Name = "btnMeeting"
        Me.btnMeeting.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMeeting.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeeting.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeeting.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnMeeting, resources.GetString("btnMeeting.ToolTip"))
        Me.btnMeeting.Values.ExtraText = resources.GetString("btnMeeting.Values.ExtraText")
        Me.btnMeeting.Values.Image = My.Resources.Resources.Meeting13
        Me.btnMeeting.Values.ImageTransparentColor = CType(resources.GetObject("btnMeeting.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnMeeting.Values.Text = resources.GetString("btnMeeting.Values.Text")
        '
        'btnReplyAll
        '
        resources.ApplyResources(Me.btnReplyAll, "btnReplyAll")
        Me.btnReplyAll.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnReplyAll.Name = "btnReplyAll"
        Me.btnReplyAll.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReplyAll.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReplyAll.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnReplyAll.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnReplyAll.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnReplyAll, resources.GetString("btnReplyAll.ToolTip"))
        Me.btnReplyAll.Values.ExtraText = resources.GetString("btnReplyAll.Values.ExtraText")
        Me.btnReplyAll.Values.Image = My.Resources.Resources.ReplyAll13
        Me.btnReplyAll.Values.ImageTransparentColor = CType(resources.GetObject("btnReplyAll.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnReplyAll.Values.Text = resources.GetString("btnReplyAll.Values.Text")
        '
        'btnReply
        '
        resources.ApplyResources(Me.btnReply, "btnReply")
        Me.btnReply.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnReply.Name = "btnReply"
        Me.btnReply.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReply.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReply.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnReply.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnReply.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnReply, resources.GetString("btnReply.ToolTip"))
        Me.btnReply.Values.ExtraText = resources.GetString("btnReply.Values.ExtraText")
        Me.btnReply.Values.Image = My.Resources.Resources.Reply13
        Me.btnReply.Values.ImageTransparentColor = CType(resources.GetObject("btnReply.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnReply.Values.Text = resources.GetString("btnReply.Values.Text")
        '
        'btnForward
        '
        resources.ApplyResources(Me.btnForward, "btnForward")
        Me.btnForward.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnForward.Name = "btnForward"
        Me.btnForward.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnForward.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnForward.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnForward.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnForward.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnForward, resources.GetString("btnForward.ToolTip"))
        Me.btnForward.Values.ExtraText = resources.GetString("btnForward.Values.ExtraText")
        Me.btnForward.Values.Image = My.Resources.Resources.Forward13
        Me.btnForward.Values.ImageTransparentColor = CType(resources.GetObject("btnForward.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnForward.Values.Text = resources.GetString("btnForward.Values.Text")
        '
        'tlpDelete
        '
        resources.ApplyResources(Me.tlpDelete, "tlpDelete")
        Me.tlpDelete.Controls.Add(Me.btnDelete, 1, 0)
        Me.tlpDelete.Controls.Add(Me.tlpDeleteDetail, 0, 0)
        Me.tlpDelete.Name = "tlpDelete"
        Me.tolTip.SetToolTip(Me.tlpDelete, resources.GetString("tlpDelete.ToolTip"))
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnDelete.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnDelete.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnDelete, resources.GetString("btnDelete.ToolTip"))
        Me.btnDelete.Values.ExtraText = resources.GetString("btnDelete.Values.ExtraText")
        Me.btnDelete.Values.Image = My.Resources.Resources.MessageOpen_Delete13
        Me.btnDelete.Values.ImageTransparentColor = CType(resources.GetObject("btnDelete.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnDelete.Values.Text = resources.GetString("btnDelete.Values.Text")
        '
        'tlpDeleteDetail
        '
        resources.ApplyResources(Me.tlpDeleteDetail, "tlpDeleteDetail")
        Me.tlpDeleteDetail.Controls.Add(Me.btnJunk, 0, 1)
        Me.tlpDeleteDetail.Controls.Add(Me.btnIgnore, 0, 0)
        Me.tlpDeleteDetail.Name = "tlpDeleteDetail"
        Me.tolTip.SetToolTip(Me.tlpDeleteDetail, resources.GetString("tlpDeleteDetail.ToolTip"))
        '
        'btnJunk
        '
        resources.ApplyResources(Me.btnJunk, "btnJunk")
        Me.btnJunk.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnJunk.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnJunk.Name = "btnJunk"
        Me.btnJunk.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnJunk.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJunk.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 5.0!)
        Me.btnJunk.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnJunk, resources.GetString("btnJunk.ToolTip"))
        Me.btnJunk.Values.ExtraText = resources.GetString("btnJunk.Values.ExtraText")
        Me.btnJunk.Values.Image = My.Resources.Resources.Junk13
        Me.btnJunk.Values.ImageTransparentColor = CType(resources.GetObject("btnJunk.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnJunk.Values.Text = resources.GetString("btnJunk.Values.Text")
        '
        'btnIgnore
        '
        resources.ApplyResources(Me.btnIgnore, "btnIgnore")
        Me.btnIgnore.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnIgnore.Name = "btnIgnore"
        Me.btnIgnore.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnIgnore.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgnore.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgnore.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnIgnore, resources.GetString("btnIgnore.ToolTip"))
        Me.btnIgnore.Values.ExtraText = resources.GetString("btnIgnore.Values.ExtraText")
        Me.btnIgnore.Values.Image = My.Resources.Resources.Ignore13
        Me.btnIgnore.Values.ImageTransparentColor = CType(resources.GetObject("btnIgnore.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnIgnore.Values.Text = resources.GetString("btnIgnore.Values.Text")
        '
        'tlpTransfer
        '
        resources.ApplyResources(Me.tlpTransfer, "tlpTransfer")
        Me.tlpTransfer.Controls.Add(Me.btnMove, 0, 0)
        Me.tlpTransfer.Controls.Add(Me.tlpTransferDetail, 1, 0)
        Me.tlpTransfer.Name = "tlpTransfer"
        Me.tolTip.SetToolTip(Me.tlpTransfer, resources.GetString("tlpTransfer.ToolTip"))
        '
        'btnMove
        '
        resources.ApplyResources(Me.btnMove, "btnMove")
        Me.btnMove.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnMove.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnMove.Name = "btnMove"
        Me.btnMove.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMove.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnMove, resources.GetString("btnMove.ToolTip"))
        Me.btnMove.Values.ExtraText = resources.GetString("btnMove.Values.ExtraText")
        Me.btnMove.Values.Image = My.Resources.Resources.Move13
        Me.btnMove.Values.ImageTransparentColor = CType(resources.GetObject("btnMove.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnMove.Values.Text = resources.GetString("btnMove.Values.Text")
        '
        'tlpTransferDetail
        '
        resources.ApplyResources(Me.tlpTransferDetail, "tlpTransferDetail")
        Me.tlpTransferDetail.Controls.Add(Me.btnProcedure, 0, 2)
        Me.tlpTransferDetail.Controls.Add(Me.btnRules, 0, 0)
        Me.tlpTransferDetail.Controls.Add(Me.btnOneNote, 0, 1)
        Me.tlpTransferDetail.Name = "tlpTransferDetail"
        Me.tolTip.SetToolTip(Me.tlpTransferDetail, resources.GetString("tlpTransferDetail.ToolTip"))
        '
        'btnProcedure
        '
        resources.ApplyResources(Me.btnProcedure, "btnProcedure")
        Me.btnProcedure.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnProcedure.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnProcedure.Name = "btnProcedure"
        Me.btnProcedure.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnProcedure.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcedure.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnProcedure.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnProcedure.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcedure.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnProcedure, resources.GetString("btnProcedure.ToolTip"))
        Me.btnProcedure.Values.ExtraText = resources.GetString("btnProcedure.Values.ExtraText")
        Me.btnProcedure.Values.Image = My.Resources.Resources.MessageOpen_Action_Sm13
        Me.btnProcedure.Values.ImageTransparentColor = CType(resources.GetObject("btnProcedure.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnProcedure.Values.Text = resources.GetString("btnProcedure.Values.Text")
        '
        'btnRules
        '
        resources.ApplyResources(Me.btnRules, "btnRules")
        Me.btnRules.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnRules.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnRules.Name = "btnRules"
        Me.btnRules.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnRules.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRules.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnRules.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRules.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnRules, resources.GetString("btnRules.ToolTip"))
        Me.btnRules.Values.ExtraText = resources.GetString("btnRules.Values.ExtraText")
        Me.btnRules.Values.Image = My.Resources.Resources.MessageOpen_Rules_Sm13
        Me.btnRules.Values.ImageTransparentColor = CType(resources.GetObject("btnRules.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnRules.Values.Text = resources.GetString("btnRules.Values.Text")
        '
        'btnOneNote
        '
        resources.ApplyResources(Me.btnOneNote, "btnOneNote")
        Me.btnOneNote.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOneNote.Name = "btnOneNote"
        Me.btnOneNote.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOneNote.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOneNote.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnOneNote.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnOneNote.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnOneNote, resources.GetString("btnOneNote.ToolTip"))
        Me.btnOneNote.Values.ExtraText = resources.GetString("btnOneNote.Values.ExtraText")
        Me.btnOneNote.Values.Image = My.Resources.Resources.MessageOpen_OneNote_Sm13
        Me.btnOneNote.Values.ImageTransparentColor = CType(resources.GetObject("btnOneNote.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnOneNote.Values.Text = resources.GetString("btnOneNote.Values.Text")
        '
        'tlpTags
        '
        resources.ApplyResources(Me.tlpTags, "tlpTags")
        Me.tlpTags.Controls.Add(Me.btnMessageFollowUp, 0, 2)
        Me.tlpTags.Controls.Add(Me.btnUnreadRead, 0, 0)
        Me.tlpTags.Controls.Add(Me.btnCategorize, 0, 1)
        Me.tlpTags.Name = "tlpTags"
        Me.tolTip.SetToolTip(Me.tlpTags, resources.GetString("tlpTags.ToolTip"))
        '
        'btnMessageFollowUp
        '
        resources.ApplyResources(Me.btnMessageFollowUp, "btnMessageFollowUp")
        Me.btnMessageFollowUp.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnMessageFollowUp.ContextMenuStrip = Me.cmsHomeTagsFollowUp
        Me.btnMessageFollowUp.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnMessageFollowUp.Name = "btnMessageFollowUp"
        Me.btnMessageFollowUp.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMessageFollowUp.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessageFollowUp.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMessageFollowUp.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-1, -2, -1, -2)
        Me.btnMessageFollowUp.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessageFollowUp.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnMessageFollowUp, resources.GetString("btnMessageFollowUp.ToolTip"))
        Me.btnMessageFollowUp.Values.ExtraText = resources.GetString("btnMessageFollowUp.Values.ExtraText")
        Me.btnMessageFollowUp.Values.Image = My.Resources.Resources.Flag13
        Me.btnMessageFollowUp.Values.ImageTransparentColor = CType(resources.GetObject("btnMessageFollowUp.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnMessageFollowUp.Values.Text = resources.GetString("btnMessageFollowUp.Values.Text")
        '
        'cmsHomeTagsFollowUp
        '
        resources.ApplyResources(Me.cmsHomeTagsFollowUp, "cmsHomeTagsFollowUp")
        Me.cmsHomeTagsFollowUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripcmsHomeTagsFollowUp1, Me.ToolStripcmsHomeTagsFollowUp2, Me.ToolStripcmsHomeTagsFollowUp3, Me.ToolStripcmsHomeTagsFollowUp4, Me.ToolStripcmsHomeTagsFollowUp5, Me.ToolStripcmsHomeTagsFollowUp6, Me.ToolStripSeparator9, Me.ToolStripcmsHomeTagsFollowUp7, Me.ToolStripcmsHomeTagsFollowUp8, Me.ToolStripcmsHomeTagsFollowUp9, Me.ToolStripcmsHomeTagsFollowUp10})
        Me.cmsHomeTagsFollowUp.Name = "cmsHomeClean"
        Me.tolTip.SetToolTip(Me.cmsHomeTagsFollowUp, resources.GetString("cmsHomeTagsFollowUp.ToolTip"))
        '
        'ToolStripcmsHomeTagsFollowUp1
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp1, "ToolStripcmsHomeTagsFollowUp1")
        Me.ToolStripcmsHomeTagsFollowUp1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripcmsHomeTagsFollowUp1.Image = My.Resources.Resources.FollowUpToday13
        Me.ToolStripcmsHomeTagsFollowUp1.Name = "ToolStripcmsHomeTagsFollowUp1"
        '
        'ToolStripcmsHomeTagsFollowUp2
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp2, "ToolStripcmsHomeTagsFollowUp2")
        Me.ToolStripcmsHomeTagsFollowUp2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripcmsHomeTagsFollowUp2.Image = My.Resources.Resources.FollowUpTommorrow13
        Me.ToolStripcmsHomeTagsFollowUp2.Name = "ToolStripcmsHomeTagsFollowUp2"
        '
        'ToolStripcmsHomeTagsFollowUp3
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp3, "ToolStripcmsHomeTagsFollowUp3")
        Me.ToolStripcmsHomeTagsFollowUp3.Image = My.Resources.Resources.FollowUpThisWeek13
        Me.ToolStripcmsHomeTagsFollowUp3.Name = "ToolStripcmsHomeTagsFollowUp3"
        '
        'ToolStripcmsHomeTagsFollowUp4
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp4, "ToolStripcmsHomeTagsFollowUp4")
        Me.ToolStripcmsHomeTagsFollowUp4.Image = My.Resources.Resources.FollowUpNextWeek13
        Me.ToolStripcmsHomeTagsFollowUp4.Name = "ToolStripcmsHomeTagsFollowUp4"
        '
        'ToolStripcmsHomeTagsFollowUp5
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp5, "ToolStripcmsHomeTagsFollowUp5")
        Me.ToolStripcmsHomeTagsFollowUp5.Image = My.Resources.Resources.FollowUpNoDate13
        Me.ToolStripcmsHomeTagsFollowUp5.Name = "ToolStripcmsHomeTagsFollowUp5"
        '
        'ToolStripcmsHomeTagsFollowUp6
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp6, "ToolStripcmsHomeTagsFollowUp6")
        Me.ToolStripcmsHomeTagsFollowUp6.Image = My.Resources.Resources.FollowUpCustom13
        Me.ToolStripcmsHomeTagsFollowUp6.Name = "ToolStripcmsHomeTagsFollowUp6"
        '
        'ToolStripSeparator9
        '
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'ToolStripcmsHomeTagsFollowUp7
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp7, "ToolStripcmsHomeTagsFollowUp7")
        Me.ToolStripcmsHomeTagsFollowUp7.Image = My.Resources.Resources.FollowUpReminder13
        Me.ToolStripcmsHomeTagsFollowUp7.Name = "ToolStripcmsHomeTagsFollowUp7"
        '
        'ToolStripcmsHomeTagsFollowUp8
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp8, "ToolStripcmsHomeTagsFollowUp8")
        Me.ToolStripcmsHomeTagsFollowUp8.Image = My.Resources.Resources.FollowUpMarkcoplete13
        Me.ToolStripcmsHomeTagsFollowUp8.Name = "ToolStripcmsHomeTagsFollowUp8"
        '
        'ToolStripcmsHomeTagsFollowUp9
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp9, "ToolStripcmsHomeTagsFollowUp9")
        Me.ToolStripcmsHomeTagsFollowUp9.Name = "ToolStripcmsHomeTagsFollowUp9"
        '
        'ToolStripcmsHomeTagsFollowUp10
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsFollowUp10, "ToolStripcmsHomeTagsFollowUp10")
        Me.ToolStripcmsHomeTagsFollowUp10.Name = "ToolStripcmsHomeTagsFollowUp10"
        '
        'btnUnreadRead
        '
        resources.ApplyResources(Me.btnUnreadRead, "btnUnreadRead")
        Me.btnUnreadRead.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnUnreadRead.Name = "btnUnreadRead"
        Me.btnUnreadRead.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnUnreadRead.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnreadRead.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnUnreadRead.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnUnreadRead, resources.GetString("btnUnreadRead.ToolTip"))
        Me.btnUnreadRead.Values.ExtraText = resources.GetString("btnUnreadRead.Values.ExtraText")
        Me.btnUnreadRead.Values.Image = My.Resources.Resources.Message_MarkUnRead13
        Me.btnUnreadRead.Values.ImageTransparentColor = CType(resources.GetObject("btnUnreadRead.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnUnreadRead.Values.Text = resources.GetString("btnUnreadRead.Values.Text")
        '
        'btnCategorize
        '
        resources.ApplyResources(Me.btnCategorize, "btnCategorize")
        Me.btnCategorize.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCategorize.ContextMenuStrip = Me.cmsHomeTagsCategorize
        Me.btnCategorize.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnCategorize.Name = "btnCategorize"
        Me.btnCategorize.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnCategorize.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategorize.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategorize.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnCategorize, resources.GetString("btnCategorize.ToolTip"))
        Me.btnCategorize.Values.ExtraText = resources.GetString("btnCategorize.Values.ExtraText")
        Me.btnCategorize.Values.Image = My.Resources.Resources.Categorize_Sm13
        Me.btnCategorize.Values.ImageTransparentColor = CType(resources.GetObject("btnCategorize.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnCategorize.Values.Text = resources.GetString("btnCategorize.Values.Text")
        '
        'cmsHomeTagsCategorize
        '
        resources.ApplyResources(Me.cmsHomeTagsCategorize, "cmsHomeTagsCategorize")
        Me.cmsHomeTagsCategorize.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripcmsHomeTagsCategorize1, Me.ToolStripSeparator6, Me.ToolStripcmsHomeTagsCategorize6, Me.ToolStripcmsHomeTagsCategorize5, Me.ToolStripcmsHomeTagsCategorize2, Me.ToolStripcmsHomeTagsCategorize4, Me.ToolStripcmsHomeTagsCategorize3, Me.ToolStripcmsHomeTagsCategorize7, Me.ToolStripSeparator7, Me.ToolStripcmsHomeTagsCategorize8, Me.ToolStripcmsHomeTagsCategorize9})
        Me.cmsHomeTagsCategorize.Name = "cmsHomeClean"
        Me.tolTip.SetToolTip(Me.cmsHomeTagsCategorize, resources.GetString("cmsHomeTagsCategorize.ToolTip"))
        '
        'ToolStripcmsHomeTagsCategorize1
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize1, "ToolStripcmsHomeTagsCategorize1")
        Me.ToolStripcmsHomeTagsCategorize1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripcmsHomeTagsCategorize1.Name = "ToolStripcmsHomeTagsCategorize1"
        '
        'ToolStripSeparator6
        '
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ToolStripcmsHomeTagsCategorize6
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize6, "ToolStripcmsHomeTagsCategorize6")
        Me.ToolStripcmsHomeTagsCategorize6.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Purple
        Me.ToolStripcmsHomeTagsCategorize6.Name = "ToolStripcmsHomeTagsCategorize6"
        '
        'ToolStripcmsHomeTagsCategorize5
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize5, "ToolStripcmsHomeTagsCategorize5")
        Me.ToolStripcmsHomeTagsCategorize5.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Orange
        Me.ToolStripcmsHomeTagsCategorize5.Name = "ToolStripcmsHomeTagsCategorize5"
        '
        'ToolStripcmsHomeTagsCategorize2
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize2, "ToolStripcmsHomeTagsCategorize2")
        Me.ToolStripcmsHomeTagsCategorize2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripcmsHomeTagsCategorize2.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Red
        Me.ToolStripcmsHomeTagsCategorize2.Name = "ToolStripcmsHomeTagsCategorize2"
        '
        'ToolStripcmsHomeTagsCategorize4
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize4, "ToolStripcmsHomeTagsCategorize4")
        Me.ToolStripcmsHomeTagsCategorize4.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Green
        Me.ToolStripcmsHomeTagsCategorize4.Name = "ToolStripcmsHomeTagsCategorize4"
        '
        'ToolStripcmsHomeTagsCategorize3
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize3, "ToolStripcmsHomeTagsCategorize3")
        Me.ToolStripcmsHomeTagsCategorize3.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Blue
        Me.ToolStripcmsHomeTagsCategorize3.Name = "ToolStripcmsHomeTagsCategorize3"
        '
        'ToolStripcmsHomeTagsCategorize7
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize7, "ToolStripcmsHomeTagsCategorize7")
        Me.ToolStripcmsHomeTagsCategorize7.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Yellow
        Me.ToolStripcmsHomeTagsCategorize7.Name = "ToolStripcmsHomeTagsCategorize7"
        '
        'ToolStripSeparator7
        '
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ToolStripcmsHomeTagsCategorize8
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize8, "ToolStripcmsHomeTagsCategorize8")
        Me.ToolStripcmsHomeTagsCategorize8.Image = My.Resources.Resources.Categorize_Sm13
        Me.ToolStripcmsHomeTagsCategorize8.Name = "ToolStripcmsHomeTagsCategorize8"
        '
        'ToolStripcmsHomeTagsCategorize9
        '
        resources.ApplyResources(Me.ToolStripcmsHomeTagsCategorize9, "ToolStripcmsHomeTagsCategorize9")
        Me.ToolStripcmsHomeTagsCategorize9.Name = "ToolStripcmsHomeTagsCategorize9"
        '
        'tlpEdit
        '
        resources.ApplyResources(Me.tlpEdit, "tlpEdit")
        Me.tlpEdit.Controls.Add(Me.btnReviewTranslation, 0, 0)
        Me.tlpEdit.Controls.Add(Me.tlpEditDetail, 1, 0)
        Me.tlpEdit.Name = "tlpEdit"
        Me.tolTip.SetToolTip(Me.tlpEdit, resources.GetString("tlpEdit.ToolTip"))
        '
        'btnReviewTranslation
        '
        resources.ApplyResources(Me.btnReviewTranslation, "btnReviewTranslation")
        Me.btnReviewTranslation.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnReviewTranslation.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnReviewTranslation.Name = "btnReviewTranslation"
        Me.btnReviewTranslation.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReviewTranslation.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnReviewTranslation.StateCommon.Content.LongText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnReviewTranslation.StateCommon.Content.LongText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnReviewTranslation.StateCommon.Content.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnReviewTranslation.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnReviewTranslation.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnReviewTranslation.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.btnReviewTranslation, resources.GetString("btnReviewTranslation.ToolTip"))
        Me.btnReviewTranslation.Values.ExtraText = resources.GetString("btnReviewTranslation.Values.ExtraText")
        Me.btnReviewTranslation.Values.Image = My.Resources.Resources.Message_Review_Translate13
        Me.btnReviewTranslation.Values.ImageTransparentColor = CType(resources.GetObject("btnReviewTranslation.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnReviewTranslation.Values.Text = resources.GetString("btnReviewTranslation.Values.Text")
        '
        'tlpEditDetail
        '
        resources.ApplyResources(Me.tlpEditDetail, "tlpEditDetail")
        Me.tlpEditDetail.Controls.Add(Me.btnDetict, 0, 2)
        Me.tlpEditDetail.Controls.Add(Me.btnFind, 0, 0)
        Me.tlpEditDetail.Controls.Add(Me.btnFindElement, 0, 1)
        Me.tlpEditDetail.Name = "tlpEditDetail"
        Me.tolTip.SetToolTip(Me.tlpEditDetail, resources.GetString("tlpEditDetail.ToolTip"))
        '
        'btnDetict
        '
        resources.ApplyResources(Me.btnDetict, "btnDetict")
        Me.btnDetict.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnDetict.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnDetict.Name = "btnDetict"
        Me.btnDetict.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnDetict.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetict.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnDetict.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 5.0!)
        Me.btnDetict.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnDetict, resources.GetString("btnDetict.ToolTip"))
        Me.btnDetict.Values.ExtraText = resources.GetString("btnDetict.Values.ExtraText")
        Me.btnDetict.Values.Image = My.Resources.Resources.Message_TextFormat_Select13
        Me.btnDetict.Values.ImageTransparentColor = CType(resources.GetObject("btnDetict.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnDetict.Values.Text = resources.GetString("btnDetict.Values.Text")
        '
        'btnFind
        '
        resources.ApplyResources(Me.btnFind, "btnFind")
        Me.btnFind.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnFind.Name = "btnFind"
        Me.btnFind.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnFind.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnFind, resources.GetString("btnFind.ToolTip"))
        Me.btnFind.Values.ExtraText = resources.GetString("btnFind.Values.ExtraText")
        Me.btnFind.Values.Image = My.Resources.Resources.Message_TextFormat_Find13
        Me.btnFind.Values.ImageTransparentColor = CType(resources.GetObject("btnFind.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnFind.Values.Text = resources.GetString("btnFind.Values.Text")
        '
        'btnFindElement
        '
        resources.ApplyResources(Me.btnFindElement, "btnFindElement")
        Me.btnFindElement.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnFindElement.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnFindElement.Name = "btnFindElement"
        Me.btnFindElement.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnFindElement.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindElement.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnFindElement.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 5.0!)
        Me.btnFindElement.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnFindElement, resources.GetString("btnFindElement.ToolTip"))
        Me.btnFindElement.Values.ExtraText = resources.GetString("btnFindElement.Values.ExtraText")
        Me.btnFindElement.Values.Image = My.Resources.Resources.MessageOpen_Related13
        Me.btnFindElement.Values.ImageTransparentColor = CType(resources.GetObject("btnFindElement.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnFindElement.Values.Text = resources.GetString("btnFindElement.Values.Text")
        '
        'tlpActionBar
        '
        resources.ApplyResources(Me.tlpActionBar, "tlpActionBar")
        Me.tlpActionBar.BackColor = System.Drawing.Color.White
        Me.tlpActionBar.Controls.Add(Me.btnRedo, 2, 0)
        Me.tlpActionBar.Name = "tlpActionBar"
        Me.tolTip.SetToolTip(Me.tlpActionBar, resources.GetString("tlpActionBar.ToolTip"))
        '
        'btnRedo
        '
        resources.ApplyResources(Me.btnRedo, "btnRedo")
        Me.btnRedo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnRedo.Name = "btnRedo"
        Me.tolTip.SetToolTip(Me.btnRedo, resources.GetString("btnRedo.ToolTip"))
        Me.btnRedo.Values.ExtraText = resources.GetString("btnRedo.Values.ExtraText")
        Me.btnRedo.Values.ImageTransparentColor = CType(resources.GetObject("btnRedo.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnRedo.Values.Text = resources.GetString("btnRedo.Values.Text")
        '
        'tlpStatusBar
        '
        resources.ApplyResources(Me.tlpStatusBar, "tlpStatusBar")
        Me.tlpStatusBar.BackColor = System.Drawing.Color.White
        Me.tlpStatusBar.Controls.Add(Me.lblPageNumber, 0, 0)
        Me.tlpStatusBar.Controls.Add(Me.lblWords, 1, 0)
        Me.tlpStatusBar.Name = "tlpStatusBar"
        Me.tolTip.SetToolTip(Me.tlpStatusBar, resources.GetString("tlpStatusBar.ToolTip"))
        '
        'lblPageNumber
        '
        resources.ApplyResources(Me.lblPageNumber, "lblPageNumber")
        Me.lblPageNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblPageNumber.Name = "lblPageNumber"
        Me.tolTip.SetToolTip(Me.lblPageNumber, resources.GetString("lblPageNumber.ToolTip"))
        '
        'lblWords
        '
        resources.ApplyResources(Me.lblWords, "lblWords")
        Me.lblWords.BackColor = System.Drawing.Color.Transparent
        Me.lblWords.Name = "lblWords"
        Me.tolTip.SetToolTip(Me.lblWords, resources.GetString("lblWords.ToolTip"))
        '
        'pnlMain
        '
        resources.ApplyResources(Me.pnlMain, "pnlMain")
        Me.pnlMain.Controls.Add(Me.tlpMessageGroup)
        Me.pnlMain.Name = "pnlMain"
        Me.tolTip.SetToolTip(Me.pnlMain, resources.GetString("pnlMain.ToolTip"))
        '
        'tlpMessageGroup
        '
        resources.ApplyResources(Me.tlpMessageGroup, "tlpMessageGroup")
        Me.tlpMessageGroup.BackColor = System.Drawing.Color.White
        Me.tlpMessageGroup.Controls.Add(Me.pnlMeesageBody, 0, 1)
        Me.tlpMessageGroup.Controls.Add(Me.pnlHeaderMessage, 0, 0)
        Me.tlpMessageGroup.Name = "tlpMessageGroup"
        Me.tolTip.SetToolTip(Me.tlpMessageGroup, resources.GetString("tlpMessageGroup.ToolTip"))
        '
        'pnlMeesageBody
        '
        resources.ApplyResources(Me.pnlMeesageBody, "pnlMeesageBody")
        Me.pnlMeesageBody.Controls.Add(Me.SplitContainerMessageBody)
        Me.pnlMeesageBody.Name = "pnlMeesageBody"
        Me.tolTip.SetToolTip(Me.pnlMeesageBody, resources.GetString("pnlMeesageBody.ToolTip"))
        '
        'pnlHeaderMessage
        '
        resources.ApplyResources(Me.pnlHeaderMessage, "pnlHeaderMessage")
        Me.pnlHeaderMessage.Controls.Add(Me.grpFieldsHeaderMessage)
        Me.pnlHeaderMessage.Name = "pnlHeaderMessage"
        Me.tolTip.SetToolTip(Me.pnlHeaderMessage, resources.GetString("pnlHeaderMessage.ToolTip"))
        '
        'grpFieldsHeaderMessage
        '
        resources.ApplyResources(Me.grpFieldsHeaderMessage, "grpFieldsHeaderMessage")
        Me.grpFieldsHeaderMessage.BackColor = System.Drawing.Color.White
        Me.grpFieldsHeaderMessage.Controls.Add(Me.Panel1)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.txtDate)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.lblDate)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.txtSubject)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.txtCC)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.txtTo)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.txtFrom)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.lblTo)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.lblFrom)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.lblAttachments)
        Me.grpFieldsHeaderMessage.Controls.Add(Me.lblSubject)
        Me.grpFieldsHeaderMessage.Name = "grpFieldsHeaderMessage"
        Me.grpFieldsHeaderMessage.TabStop = False
        Me.tolTip.SetToolTip(Me.grpFieldsHeaderMessage, resources.GetString("grpFieldsHeaderMessage.ToolTip"))
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnMessage)
        Me.Panel1.Controls.Add(Me.lstViewAttachments)
        Me.Panel1.Controls.Add(Me.lblAttachement)
        Me.Panel1.Name = "Panel1"
        Me.tolTip.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'btnMessage
        '
        resources.ApplyResources(Me.btnMessage, "btnMessage")
        Me.btnMessage.BackColor = System.Drawing.Color.White
        Me.btnMessage.FlatAppearance.BorderSize = 0
        Me.btnMessage.Image = My.Resources.Resources.Message_MessageAr13
        Me.btnMessage.Name = "btnMessage"
        Me.tolTip.SetToolTip(Me.btnMessage, resources.GetString("btnMessage.ToolTip"))
        Me.btnMessage.UseVisualStyleBackColor = False
        '
        'lstViewAttachments
        '
        resources.ApplyResources(Me.lstViewAttachments, "lstViewAttachments")
        Me.lstViewAttachments.BackColor = System.Drawing.Color.White
        Me.lstViewAttachments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstViewAttachments.Name = "lstViewAttachments"
        Me.tolTip.SetToolTip(Me.lstViewAttachments, resources.GetString("lstViewAttachments.ToolTip"))
        Me.lstViewAttachments.UseCompatibleStateImageBehavior = False
        Me.lstViewAttachments.View = System.Windows.Forms.View.List
        '
        'lblAttachement
        '
        resources.ApplyResources(Me.lblAttachement, "lblAttachement")
        Me.lblAttachement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttachement.Name = "lblAttachement"
        Me.tolTip.SetToolTip(Me.lblAttachement, resources.GetString("lblAttachement.ToolTip"))
        '
        'txtDate
        '
        resources.ApplyResources(Me.txtDate, "txtDate")
        Me.txtDate.BackColor = System.Drawing.Color.White
        Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        Me.tolTip.SetToolTip(Me.txtDate, resources.GetString("txtDate.ToolTip"))
        '
        'lblDate
        '
        resources.ApplyResources(Me.lblDate, "lblDate")
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDate.Name = "lblDate"
        Me.tolTip.SetToolTip(Me.lblDate, resources.GetString("lblDate.ToolTip"))
        '
        'txtSubject
        '
        resources.ApplyResources(Me.txtSubject, "txtSubject")
        Me.txtSubject.BackColor = System.Drawing.Color.White
        Me.txtSubject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.ReadOnly = True
        Me.tolTip.SetToolTip(Me.txtSubject, resources.GetString("txtSubject.ToolTip"))
        '
        'txtCC
        '
        resources.ApplyResources(Me.txtCC, "txtCC")
        Me.txtCC.BackColor = System.Drawing.Color.White
        Me.txtCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtCC.Name = "txtCC"
        Me.txtCC.ReadOnly = True
        Me.tolTip.SetToolTip(Me.txtCC, resources.GetString("txtCC.ToolTip"))
        '
        'txtTo
        '
        resources.ApplyResources(Me.txtTo, "txtTo")
        Me.txtTo.BackColor = System.Drawing.Color.White
        Me.txtTo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        Me.tolTip.SetToolTip(Me.txtTo, resources.GetString("txtTo.ToolTip"))
        '
        'txtFrom
        '
        resources.ApplyResources(Me.txtFrom, "txtFrom")
        Me.txtFrom.BackColor = System.Drawing.Color.White
        Me.txtFrom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.tolTip.SetToolTip(Me.txtFrom, resources.GetString("txtFrom.ToolTip"))
        '
        'lblTo
        '
        resources.ApplyResources(Me.lblTo, "lblTo")
        Me.lblTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTo.Name = "lblTo"
        Me.tolTip.SetToolTip(Me.lblTo, resources.GetString("lblTo.ToolTip"))
        '
        'lblFrom
        '
        resources.ApplyResources(Me.lblFrom, "lblFrom")
        Me.lblFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFrom.Name = "lblFrom"
        Me.tolTip.SetToolTip(Me.lblFrom, resources.GetString("lblFrom.ToolTip"))
        '
        'lblAttachments
        '
        resources.ApplyResources(Me.lblAttachments, "lblAttachments")
        Me.lblAttachments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttachments.Name = "lblAttachments"
        Me.tolTip.SetToolTip(Me.lblAttachments, resources.GetString("lblAttachments.ToolTip"))
        '
        'lblSubject
        '
        resources.ApplyResources(Me.lblSubject, "lblSubject")
        Me.lblSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSubject.Name = "lblSubject"
        Me.tolTip.SetToolTip(Me.lblSubject, resources.GetString("lblSubject.ToolTip"))
        '
        'imgShowListIcons
        '
        Me.imgShowListIcons.ImageStream = CType(resources.GetObject("imgShowListIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgShowListIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgShowListIcons.Images.SetKeyName(0, "outlook_Show_Sort_Date_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(1, "outlook_Show_Sort_From_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(2, "outlook_Show_Sort_To_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(3, "outlook_Show_Sort_Categorize_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(4, "outlook_Show_Sort_Type_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(5, "outlook_Show_Sort_Account_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(6, "outlook_Show_Sort_Prioriety_Ar.png")
        Me.imgShowListIcons.Images.SetKeyName(7, "outlook_Home_Move_AnotherFolder.png")
        Me.imgShowListIcons.Images.SetKeyName(8, "outlook_qs_to_manager.png")
        Me.imgShowListIcons.Images.SetKeyName(9, "outlook_Home_NewControls_NewEmail.png")
        '
        'tolTip
        '
        Me.tolTip.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.tolTip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.tolTip.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'KryptonButton1
        '
        resources.ApplyResources(Me.KryptonButton1, "KryptonButton1")
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton1.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.KryptonButton1.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.KryptonButton1, resources.GetString("KryptonButton1.ToolTip"))
        Me.KryptonButton1.Values.ExtraText = resources.GetString("KryptonButton1.Values.ExtraText")
        Me.KryptonButton1.Values.Image = My.Resources.Resources.MessageOpen_Delete13
        Me.KryptonButton1.Values.ImageTransparentColor = CType(resources.GetObject("KryptonButton1.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.KryptonButton1.Values.Text = resources.GetString("KryptonButton1.Values.Text")
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.tolTip.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'KryptonButton2
        '
        resources.ApplyResources(Me.KryptonButton2, "KryptonButton2")
        Me.KryptonButton2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton2.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton2.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.KryptonButton2.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.KryptonButton2, resources.GetString("KryptonButton2.ToolTip"))
        Me.KryptonButton2.Values.ExtraText = resources.GetString("KryptonButton2.Values.ExtraText")
        Me.KryptonButton2.Values.Image = My.Resources.Resources.MessageOpen_Delete13
        Me.KryptonButton2.Values.ImageTransparentColor = CType(resources.GetObject("KryptonButton2.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.KryptonButton2.Values.Text = resources.GetString("KryptonButton2.Values.Text")
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.tolTip.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonButton3, 0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.tolTip.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'KryptonButton3
        '
        resources.ApplyResources(Me.KryptonButton3, "KryptonButton3")
        Me.KryptonButton3.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton3.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton3.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.KryptonButton3.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.KryptonButton3, resources.GetString("KryptonButton3.ToolTip"))
        Me.KryptonButton3.Values.ExtraText = resources.GetString("KryptonButton3.Values.ExtraText")
        Me.KryptonButton3.Values.Image = My.Resources.Resources.OneNote13
        Me.KryptonButton3.Values.ImageTransparentColor = CType(resources.GetObject("KryptonButton3.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.KryptonButton3.Values.Text = resources.GetString("KryptonButton3.Values.Text")
        '
        'KryptonDropButton1
        '
        resources.ApplyResources(Me.KryptonDropButton1, "KryptonDropButton1")
        Me.KryptonDropButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonDropButton1.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonDropButton1.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonDropButton1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonDropButton1.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.tolTip.SetToolTip(Me.KryptonDropButton1, resources.GetString("KryptonDropButton1.ToolTip"))
        Me.KryptonDropButton1.Values.ExtraText = resources.GetString("KryptonDropButton1.Values.ExtraText")
        Me.KryptonDropButton1.Values.Image = My.Resources.Resources.outlook_Move_Rules
        Me.KryptonDropButton1.Values.ImageTransparentColor = CType(resources.GetObject("KryptonDropButton1.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.KryptonDropButton1.Values.Text = resources.GetString("KryptonDropButton1.Values.Text")
        '
        'tlpMessageBodyPanel
        '
        resources.ApplyResources(Me.tlpMessageBodyPanel, "tlpMessageBodyPanel")
        Me.tlpMessageBodyPanel.Name = "tlpMessageBodyPanel"
        Me.tolTip.SetToolTip(Me.tlpMessageBodyPanel, resources.GetString("tlpMessageBodyPanel.ToolTip"))
        '
        'TableLayoutPanel15
        '
        resources.ApplyResources(Me.TableLayoutPanel15, "TableLayoutPanel15")
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.tolTip.SetToolTip(Me.TableLayoutPanel15, resources.GetString("TableLayoutPanel15.ToolTip"))
        '
        'KryptonGallery1
        '
        resources.ApplyResources(Me.KryptonGallery1, "KryptonGallery1")
        Me.KryptonGallery1.DropButtonRanges.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonGalleryRange() {Me.KryptonGalleryRange3})
        Me.KryptonGallery1.ImageList = Nothing
        Me.KryptonGallery1.Name = "KryptonGallery1"
        Me.tolTip.SetToolTip(Me.KryptonGallery1, resources.GetString("KryptonGallery1.ToolTip"))
        '
        'KryptonGalleryRange3
        '
        resources.ApplyResources(Me.KryptonGalleryRange3, "KryptonGalleryRange3")
        '
        'KryptonContextMenuItem4
        '
        resources.ApplyResources(Me.KryptonContextMenuItem4, "KryptonContextMenuItem4")
        '
        'KryptonContextMenuMonthCalendar1
        '
        resources.ApplyResources(Me.KryptonContextMenuMonthCalendar1, "KryptonContextMenuMonthCalendar1")
        Me.KryptonContextMenuMonthCalendar1.SelectionEnd = New Date(2012, 2, 7, 0, 0, 0, 0)
        Me.KryptonContextMenuMonthCalendar1.SelectionStart = New Date(2012, 2, 7, 0, 0, 0, 0)
        Me.KryptonContextMenuMonthCalendar1.TodayDate = New Date(2012, 2, 7, 0, 0, 0, 0)
        '
        'KryptonContextMenuItems14
        '
        Me.KryptonContextMenuItems14.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1})
        '
        'KryptonContextMenuItem1
        '
        resources.ApplyResources(Me.KryptonContextMenuItem1, "KryptonContextMenuItem1")
        Me.KryptonContextMenuItem1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuImageSelect7})
        '
        'KryptonContextMenuHeading1
        '
        resources.ApplyResources(Me.KryptonContextMenuHeading1, "KryptonContextMenuHeading1")
        '
        'KryptonContextMenuItem3
        '
        resources.ApplyResources(Me.KryptonContextMenuItem3, "KryptonContextMenuItem3")
        '
        'KryptonContextMenuItem5
        '
        resources.ApplyResources(Me.KryptonContextMenuItem5, "KryptonContextMenuItem5")
        '
        'KryptonContextMenuItem6
        '
        resources.ApplyResources(Me.KryptonContextMenuItem6, "KryptonContextMenuItem6")
        '
        'frmOpenMessageSimulator
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tlpMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpenMessageSimulator"
        Me.StateCommon.Header.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.StateCommon.Header.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TextExtra = ""
        Me.tolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.SplitContainerMessageBody.Panel1.ResumeLayout(False)
        Me.SplitContainerMessageBody.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMessageBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMessageBody.ResumeLayout(False)
        Me.pnlGroupMessageDetails.ResumeLayout(False)
        Me.tlpMain.ResumeLayout(False)
        CType(Me.tabCtrlMainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCtrlMainMenu.ResumeLayout(False)
        CType(Me.tabFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFile.ResumeLayout(False)
        Me.tlpFileWrap.ResumeLayout(False)
        Me.tlpFileLeftMenu.ResumeLayout(False)
        CType(Me.KryptonSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMainPage.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMessage.ResumeLayout(False)
        Me.tlpMessage.ResumeLayout(False)
        Me.tlpMessageLargeSmall.ResumeLayout(False)
        Me.tlpStyle.ResumeLayout(False)
        Me.tlpRespondFamily.ResumeLayout(False)
        Me.tlpRespondWrap1.ResumeLayout(False)
        Me.tlpDelete.ResumeLayout(False)
        Me.tlpDeleteDetail.ResumeLayout(False)
        Me.tlpTransfer.ResumeLayout(False)
        Me.tlpTransferDetail.ResumeLayout(False)
        Me.tlpTags.ResumeLayout(False)
        Me.cmsHomeTagsFollowUp.ResumeLayout(False)
        Me.cmsHomeTagsCategorize.ResumeLayout(False)
        Me.tlpEdit.ResumeLayout(False)
        Me.tlpEditDetail.ResumeLayout(False)
        Me.tlpActionBar.ResumeLayout(False)
        Me.tlpStatusBar.ResumeLayout(False)
        Me.tlpStatusBar.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.tlpMessageGroup.ResumeLayout(False)
        Me.pnlMeesageBody.ResumeLayout(False)
        Me.pnlHeaderMessage.ResumeLayout(False)
        Me.grpFieldsHeaderMessage.ResumeLayout(False)
        Me.grpFieldsHeaderMessage.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerMessageBody As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlGroupMessageDetails As System.Windows.Forms.Panel
    Friend WithEvents grpMessageDetails As System.Windows.Forms.GroupBox
    Friend WithEvents KryManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpFileWrap As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tabMessage As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tlpMessage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMessageLargeSmall As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnMessageLargeSmall As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpStyle As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpRespondFamily As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpRespondWrap1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnMore As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents btnMeeting As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnReplyAll As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnReply As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnForward As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpDelete As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDelete As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpDeleteDetail As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnJunk As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents btnIgnore As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpTransfer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnMove As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpTransferDetail As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnProcedure As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents btnRules As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents btnOneNote As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpTags As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnMessageFollowUp As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents ToolStripcmsHomeTagsFollowUp1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUnreadRead As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCategorize As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmsHomeTagsCategorize As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripcmsHomeTagsCategorize1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripcmsHomeTagsCategorize6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsCategorize5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsCategorize2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsCategorize4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsCategorize3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsCategorize7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripcmsHomeTagsCategorize8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsCategorize9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpEdit As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnReviewTranslation As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpEditDetail As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDetict As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents btnFind As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFindElement As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpActionBar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnRedo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpStatusBar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPageNumber As System.Windows.Forms.Label
    Friend WithEvents lblWords As System.Windows.Forms.Label
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents tlpMessageGroup As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlMeesageBody As System.Windows.Forms.Panel
    Friend WithEvents grpFieldsHeaderMessage As System.Windows.Forms.GroupBox
    Friend WithEvents lblAttachement As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblAttachments As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents imgShowListIcons As System.Windows.Forms.ImageList
    Friend WithEvents tolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonDropButton1 As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpMessageBodyPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonGallery1 As ComponentFactory.Krypton.Ribbon.KryptonGallery
    Friend WithEvents KryptonGalleryRange3 As ComponentFactory.Krypton.Ribbon.KryptonGalleryRange
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems9 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuImageSelect1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuItems10 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems11 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuImageSelect2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuMonthCalendar1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuMonthCalendar
    Friend WithEvents KryptonContextMenuImageSelect4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuImageSelect3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuImageSelect6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuItems12 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems13 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems14 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuImageSelect7 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuItems15 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuHeading1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuImageSelect8 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuSeparator1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents KryptonContextMenuSeparator3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents KryptonContextMenuSeparator4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents KryptonContextMenuItems18 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuImageSelect5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
    Friend WithEvents KryptonContextMenuItem5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
End Class
