Partial Class frmOpenMessageSimulator_En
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpenMessageSimulator_En))
        Me.SplitContainerMessageBody = New System.Windows.Forms.SplitContainer()
        Me.rtbMessageBody = New System.Windows.Forms.RichTextBox()
        Me.pnlGroupMessageDetails = New System.Windows.Forms.Panel()
        Me.grpMessageDetails = New System.Windows.Forms.GroupBox()
        Me.KryManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tabCtrlMainMenu = New ComponentFactory.Krypton.Docking.KryptonDockableNavigator()
        Me.tabFile = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tlpFileWrap = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpMainPage = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tlpFileLeftMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOfficeAccount = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnClose = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnOptions = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPrint = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnInfo = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnSaveAs = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSaveAttachments = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonSeparator1 = New ComponentFactory.Krypton.Toolkit.KryptonSeparator()
        Me.tabMessage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tlpMessage = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpMessageLargeSmall = New System.Windows.Forms.TableLayoutPanel()
        Me.btnMessageLargeSmall = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tlpStyle = New System.Windows.Forms.TableLayoutPanel()
        Me.ListOMViewQuickSteps = New System.Windows.Forms.ListView()
        Me.imgShowListIcons = New System.Windows.Forms.ImageList(Me.components)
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
        Me.btnUnreadRead = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCategorize = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmsHomeTagsCategorize = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMessageFollowUp = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmsHomeTagsFollowUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tlpMainPage.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpFileLeftMenu.SuspendLayout()
        CType(Me.KryptonSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.cmsHomeTagsCategorize.SuspendLayout()
        Me.cmsHomeTagsFollowUp.SuspendLayout()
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
        Me.SplitContainerMessageBody.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.SplitContainerMessageBody, "SplitContainerMessageBody")
        Me.SplitContainerMessageBody.Name = "SplitContainerMessageBody"
        '
        'SplitContainerMessageBody.Panel1
        '
        Me.SplitContainerMessageBody.Panel1.Controls.Add(Me.rtbMessageBody)
        resources.ApplyResources(Me.SplitContainerMessageBody.Panel1, "SplitContainerMessageBody.Panel1")
        '
        'SplitContainerMessageBody.Panel2
        '
        Me.SplitContainerMessageBody.Panel2.Controls.Add(Me.pnlGroupMessageDetails)
        resources.ApplyResources(Me.SplitContainerMessageBody.Panel2, "SplitContainerMessageBody.Panel2")
        '
        'rtbMessageBody
        '
        Me.rtbMessageBody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.rtbMessageBody, "rtbMessageBody")
        Me.rtbMessageBody.HideSelection = False
        Me.rtbMessageBody.Name = "rtbMessageBody"
        '
        'pnlGroupMessageDetails
        '
        Me.pnlGroupMessageDetails.Controls.Add(Me.grpMessageDetails)
        resources.ApplyResources(Me.pnlGroupMessageDetails, "pnlGroupMessageDetails")
        Me.pnlGroupMessageDetails.Name = "pnlGroupMessageDetails"
        '
        'grpMessageDetails
        '
        Me.grpMessageDetails.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.grpMessageDetails, "grpMessageDetails")
        Me.grpMessageDetails.Name = "grpMessageDetails"
        Me.grpMessageDetails.TabStop = False
        '
        'KryManager
        '
        Me.KryManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tlpMain, "tlpMain")
        Me.tlpMain.Controls.Add(Me.tabCtrlMainMenu, 0, 1)
        Me.tlpMain.Controls.Add(Me.tlpActionBar, 0, 0)
        Me.tlpMain.Controls.Add(Me.tlpStatusBar, 0, 4)
        Me.tlpMain.Controls.Add(Me.pnlMain, 0, 2)
        Me.tlpMain.Name = "tlpMain"
        '
        'tabCtrlMainMenu
        '
        Me.tabCtrlMainMenu.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.tabCtrlMainMenu.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.tabCtrlMainMenu.Button.ContextButtonAction = ComponentFactory.Krypton.Navigator.ContextButtonAction.None
        Me.tabCtrlMainMenu.Button.ContextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        resources.ApplyResources(Me.tabCtrlMainMenu, "tabCtrlMainMenu")
        Me.tabCtrlMainMenu.Name = "tabCtrlMainMenu"
        Me.tabCtrlMainMenu.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarRibbonTabGroup
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabFile, Me.tabMessage})
        Me.tabCtrlMainMenu.SelectedIndex = 1
        '
        'tabFile
        '
        Me.tabFile.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.tabFile.Controls.Add(Me.tlpFileWrap)
        Me.tabFile.Flags = 65534
        Me.tabFile.LastVisibleSet = True
        resources.ApplyResources(Me.tabFile, "tabFile")
        Me.tabFile.Name = "tabFile"
        Me.tabFile.UniqueName = "783B8C64B6DE417F1C8D72A4BEB53666"
        '
        'tlpFileWrap
        '
        Me.tlpFileWrap.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tlpFileWrap, "tlpFileWrap")
        Me.tlpFileWrap.Controls.Add(Me.tlpMainPage, 1, 0)
        Me.tlpFileWrap.Controls.Add(Me.tlpFileLeftMenu, 0, 0)
        Me.tlpFileWrap.Name = "tlpFileWrap"
        '
        'tlpMainPage
        '
        resources.ApplyResources(Me.tlpMainPage, "tlpMainPage")
        Me.tlpMainPage.Controls.Add(Me.TableLayoutPanel6, 1, 0)
        Me.tlpMainPage.Name = "tlpMainPage"
        '
        'TableLayoutPanel6
        '
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox1, 0, 1)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'tlpFileLeftMenu
        '
        Me.tlpFileLeftMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.tlpFileLeftMenu, "tlpFileLeftMenu")
        Me.tlpFileLeftMenu.Controls.Add(Me.btnSave, 0, 1)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnOfficeAccount, 0, 8)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnClose, 0, 7)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnOptions, 0, 9)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnPrint, 0, 5)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnInfo, 0, 0)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnSaveAs, 0, 3)
        Me.tlpFileLeftMenu.Controls.Add(Me.btnSaveAttachments, 0, 4)
        Me.tlpFileLeftMenu.Controls.Add(Me.KryptonSeparator1, 0, 6)
        Me.tlpFileLeftMenu.ForeColor = System.Drawing.Color.Black
        Me.tlpFileLeftMenu.Name = "tlpFileLeftMenu"
        '
        'btnSave
        '
        Me.btnSave.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        Me.btnSave.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnSave.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnSave.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSave.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSave.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSave.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSave.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSave.Values.Text = resources.GetString("btnSave.Values.Text")
        '
        'btnOfficeAccount
        '
        Me.btnOfficeAccount.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnOfficeAccount, "btnOfficeAccount")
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
        Me.btnOfficeAccount.StateCheckedPressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOfficeAccount.StateCheckedTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOfficeAccount.StateCheckedTracking.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Border.Color2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOfficeAccount.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottom
        Me.btnOfficeAccount.StateCheckedTracking.Border.Width = 1
        Me.btnOfficeAccount.StateCheckedTracking.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCheckedTracking.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedTracking.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnOfficeAccount.StateCheckedTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOfficeAccount.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottom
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
        Me.btnOfficeAccount.Values.Text = resources.GetString("btnOfficeAccount.Values.Text")
        '
        'btnClose
        '
        Me.btnClose.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.StateCheckedPressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnClose.StateCheckedPressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnClose.StateCheckedPressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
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
        Me.btnClose.Values.Text = resources.GetString("btnClose.Values.Text")
        '
        'btnOptions
        '
        Me.btnOptions.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnOptions, "btnOptions")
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
        Me.btnOptions.Values.Text = resources.GetString("btnOptions.Values.Text")
        '
        'btnPrint
        '
        Me.btnPrint.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnPrint, "btnPrint")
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
        Me.btnPrint.Values.Text = resources.GetString("btnPrint.Values.Text")
        '
        'btnInfo
        '
        Me.btnInfo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.btnInfo.Checked = True
        resources.ApplyResources(Me.btnInfo, "btnInfo")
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
        Me.btnInfo.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottom
        Me.btnInfo.StateCheckedTracking.Border.Width = 1
        Me.btnInfo.StateCheckedTracking.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCheckedTracking.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedTracking.Content.ShortText.Color2 = System.Drawing.Color.White
        Me.btnInfo.StateCheckedTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInfo.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottom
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
        Me.btnInfo.Values.Text = resources.GetString("btnInfo.Values.Text")
        '
        'btnSaveAs
        '
        Me.btnSaveAs.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnSaveAs, "btnSaveAs")
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnSaveAs.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnSaveAs.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAs.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAs.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAs.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSaveAs.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSaveAs.Values.Text = resources.GetString("btnSaveAs.Values.Text")
        '
        'btnSaveAttachments
        '
        Me.btnSaveAttachments.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnSaveAttachments, "btnSaveAttachments")
        Me.btnSaveAttachments.Name = "btnSaveAttachments"
        Me.btnSaveAttachments.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAttachments.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAttachments.StateCommon.Content.Padding = New System.Windows.Forms.Padding(15, -1, -1, -1)
        Me.btnSaveAttachments.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.White
        Me.btnSaveAttachments.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSaveAttachments.StatePressed.Back.Color1 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAttachments.StatePressed.Back.Color2 = System.Drawing.Color.CornflowerBlue
        Me.btnSaveAttachments.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSaveAttachments.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btnSaveAttachments.Values.Text = resources.GetString("btnSaveAttachments.Values.Text")
        '
        'KryptonSeparator1
        '
        resources.ApplyResources(Me.KryptonSeparator1, "KryptonSeparator1")
        Me.KryptonSeparator1.Name = "KryptonSeparator1"
        Me.KryptonSeparator1.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.LowProfile
        Me.KryptonSeparator1.StateCommon.Back.Color1 = System.Drawing.SystemColors.GradientActiveCaption
        Me.KryptonSeparator1.StateCommon.Back.Color2 = System.Drawing.SystemColors.GradientActiveCaption
        '
        'tabMessage
        '
        Me.tabMessage.AllowDrop = True
        Me.tabMessage.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.tabMessage.Controls.Add(Me.tlpMessage)
        Me.tabMessage.Flags = 65534
        Me.tabMessage.LastVisibleSet = True
        resources.ApplyResources(Me.tabMessage, "tabMessage")
        Me.tabMessage.Name = "tabMessage"
        Me.tabMessage.UniqueName = "6E5554F0D2E74DE9939A271505ED3C64"
        '
        'tlpMessage
        '
        Me.tlpMessage.BackColor = System.Drawing.Color.Transparent
        Me.tlpMessage.BackgroundImage = My.Resources.Resources.outlook_OpenMessage_Empty_bg13
        resources.ApplyResources(Me.tlpMessage, "tlpMessage")
        Me.tlpMessage.Controls.Add(Me.tlpMessageLargeSmall, 6, 0)
        Me.tlpMessage.Controls.Add(Me.tlpStyle, 2, 0)
        Me.tlpMessage.Controls.Add(Me.tlpRespondFamily, 1, 0)
        Me.tlpMessage.Controls.Add(Me.tlpDelete, 0, 0)
        Me.tlpMessage.Controls.Add(Me.tlpTransfer, 3, 0)
        Me.tlpMessage.Controls.Add(Me.tlpTags, 4, 0)
        Me.tlpMessage.Controls.Add(Me.tlpEdit, 5, 0)
        Me.tlpMessage.Name = "tlpMessage"
        '
        'tlpMessageLargeSmall
        '
        resources.ApplyResources(Me.tlpMessageLargeSmall, "tlpMessageLargeSmall")
        Me.tlpMessageLargeSmall.Controls.Add(Me.btnMessageLargeSmall, 0, 0)
        Me.tlpMessageLargeSmall.Name = "tlpMessageLargeSmall"
        '
        'btnMessageLargeSmall
        '
        Me.btnMessageLargeSmall.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnMessageLargeSmall, "btnMessageLargeSmall")
        Me.btnMessageLargeSmall.Name = "btnMessageLargeSmall"
        Me.btnMessageLargeSmall.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMessageLargeSmall.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessageLargeSmall.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnMessageLargeSmall.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnMessageLargeSmall, resources.GetString("btnMessageLargeSmall.ToolTip"))
        Me.btnMessageLargeSmall.Values.Image = My.Resources.Resources.Message_Zoom13
        Me.btnMessageLargeSmall.Values.Text = resources.GetString("btnMessageLargeSmall.Values.Text")
        '
        'tlpStyle
        '
        resources.ApplyResources(Me.tlpStyle, "tlpStyle")
        Me.tlpStyle.Controls.Add(Me.ListOMViewQuickSteps, 0, 0)
        Me.tlpStyle.Name = "tlpStyle"
        Me.tolTip.SetToolTip(Me.tlpStyle, resources.GetString("tlpStyle.ToolTip"))
        '
        'ListOMViewQuickSteps
        '
        Me.ListOMViewQuickSteps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.ListOMViewQuickSteps, "ListOMViewQuickSteps")
        Me.ListOMViewQuickSteps.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListOMViewQuickSteps.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListOMViewQuickSteps.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListOMViewQuickSteps.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListOMViewQuickSteps.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListOMViewQuickSteps.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListOMViewQuickSteps.Items5"), System.Windows.Forms.ListViewItem)})
        Me.ListOMViewQuickSteps.LargeImageList = Me.imgShowListIcons
        Me.ListOMViewQuickSteps.Name = "ListOMViewQuickSteps"
        Me.ListOMViewQuickSteps.SmallImageList = Me.imgShowListIcons
        Me.ListOMViewQuickSteps.UseCompatibleStateImageBehavior = False
        '
        'imgShowListIcons
        '
        Me.imgShowListIcons.ImageStream = CType(resources.GetObject("imgShowListIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgShowListIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgShowListIcons.Images.SetKeyName(0, "MoveTo13.png")
        Me.imgShowListIcons.Images.SetKeyName(1, "ToManager13.png")
        Me.imgShowListIcons.Images.SetKeyName(2, "Team13.png")
        Me.imgShowListIcons.Images.SetKeyName(3, "Done13.png")
        Me.imgShowListIcons.Images.SetKeyName(4, "Reply&Delete13.png")
        Me.imgShowListIcons.Images.SetKeyName(5, "CreateNew13.png")
        '
        'tlpRespondFamily
        '
        resources.ApplyResources(Me.tlpRespondFamily, "tlpRespondFamily")
        Me.tlpRespondFamily.Controls.Add(Me.tlpRespondWrap1, 3, 0)
        Me.tlpRespondFamily.Controls.Add(Me.btnReplyAll, 1, 0)
        Me.tlpRespondFamily.Controls.Add(Me.btnReply, 0, 0)
        Me.tlpRespondFamily.Controls.Add(Me.btnForward, 2, 0)
        Me.tlpRespondFamily.Name = "tlpRespondFamily"
        '
        'tlpRespondWrap1
        '
        resources.ApplyResources(Me.tlpRespondWrap1, "tlpRespondWrap1")
        Me.tlpRespondWrap1.Controls.Add(Me.btnMore, 0, 1)
        Me.tlpRespondWrap1.Controls.Add(Me.btnMeeting, 0, 0)
        Me.tlpRespondWrap1.Name = "tlpRespondWrap1"
        '
        'btnMore
        '
        Me.btnMore.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnMore, "btnMore")
        Me.btnMore.Name = "btnMore"
        Me.btnMore.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMore.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMore.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMore.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnMore.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnMore, resources.GetString("btnMore.ToolTip"))
        Me.btnMore.Values.Image = My.Resources.Resources.More13
        Me.btnMore.Values.Text = resources.GetString("btnMore.Values.Text")
        '
        'btnMeeting
        '
        Me.btnMeeting.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnMeeting, "btnMeeting")
        Me.btnMeeting.Name = "btnMeeting"
        Me.btnMeeting.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMeeting.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeeting.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeeting.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnMeeting, resources.GetString("btnMeeting.ToolTip"))
        Me.btnMeeting.Values.Image = My.Resources.Resources.Meeting13
        Me.btnMeeting.Values.Text = resources.GetString("btnMeeting.Values.Text")
        '
        'btnReplyAll
        '
        Me.btnReplyAll.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnReplyAll, "btnReplyAll")
        Me.btnReplyAll.Name = "btnReplyAll"
        Me.btnReplyAll.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReplyAll.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReplyAll.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnReplyAll.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnReplyAll.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnReplyAll, resources.GetString("btnReplyAll.ToolTip"))
        Me.btnReplyAll.Values.Image = My.Resources.Resources.ReplyAll13
        Me.btnReplyAll.Values.Text = resources.GetString("btnReplyAll.Values.Text")
        '
        'btnReply
        '
        Me.btnReply.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnReply, "btnReply")
        Me.btnReply.Name = "btnReply"
        Me.btnReply.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReply.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReply.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnReply.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnReply.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnReply, resources.GetString("btnReply.ToolTip"))
        Me.btnReply.Values.Image = My.Resources.Resources.Reply13
        Me.btnReply.Values.Text = resources.GetString("btnReply.Values.Text")
        '
        'btnForward
        '
        Me.btnForward.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnForward, "btnForward")
        Me.btnForward.Name = "btnForward"
        Me.btnForward.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnForward.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnForward.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnForward.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnForward, resources.GetString("btnForward.ToolTip"))
        Me.btnForward.Values.Image = My.Resources.Resources.Forward13
        Me.btnForward.Values.Text = resources.GetString("btnForward.Values.Text")
        '
        'tlpDelete
        '
        resources.ApplyResources(Me.tlpDelete, "tlpDelete")
        Me.tlpDelete.Controls.Add(Me.btnDelete, 1, 0)
        Me.tlpDelete.Controls.Add(Me.tlpDeleteDetail, 0, 0)
        Me.tlpDelete.Name = "tlpDelete"
        '
        'btnDelete
        '
        Me.btnDelete.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnDelete.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.btnDelete.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnDelete, resources.GetString("btnDelete.ToolTip"))
        Me.btnDelete.Values.Image = My.Resources.Resources.MessageOpen_Delete13
        Me.btnDelete.Values.Text = resources.GetString("btnDelete.Values.Text")
        '
        'tlpDeleteDetail
        '
        resources.ApplyResources(Me.tlpDeleteDetail, "tlpDeleteDetail")
        Me.tlpDeleteDetail.Controls.Add(Me.btnJunk, 0, 1)
        Me.tlpDeleteDetail.Controls.Add(Me.btnIgnore, 0, 0)
        Me.tlpDeleteDetail.Name = "tlpDeleteDetail"
        '
        'btnJunk
        '
        Me.btnJunk.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnJunk, "btnJunk")
        Me.btnJunk.Name = "btnJunk"
        Me.btnJunk.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnJunk.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJunk.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnJunk.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnJunk, resources.GetString("btnJunk.ToolTip"))
        Me.btnJunk.Values.Image = My.Resources.Resources.Junk13
        Me.btnJunk.Values.Text = resources.GetString("btnJunk.Values.Text")
        '
        'btnIgnore
        '
        Me.btnIgnore.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnIgnore, "btnIgnore")
        Me.btnIgnore.Name = "btnIgnore"
        Me.btnIgnore.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnIgnore.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgnore.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgnore.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnIgnore, resources.GetString("btnIgnore.ToolTip"))
        Me.btnIgnore.Values.Image = My.Resources.Resources.Ignore13
        Me.btnIgnore.Values.Text = resources.GetString("btnIgnore.Values.Text")
        '
        'tlpTransfer
        '
        resources.ApplyResources(Me.tlpTransfer, "tlpTransfer")
        Me.tlpTransfer.Controls.Add(Me.btnMove, 0, 0)
        Me.tlpTransfer.Controls.Add(Me.tlpTransferDetail, 1, 0)
        Me.tlpTransfer.Name = "tlpTransfer"
        '
        'btnMove
        '
        Me.btnMove.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnMove, "btnMove")
        Me.btnMove.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnMove.Name = "btnMove"
        Me.btnMove.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMove.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnMove, resources.GetString("btnMove.ToolTip"))
        Me.btnMove.Values.Image = My.Resources.Resources.Move13
        Me.btnMove.Values.Text = resources.GetString("btnMove.Values.Text")
        '
        'tlpTransferDetail
        '
        resources.ApplyResources(Me.tlpTransferDetail, "tlpTransferDetail")
        Me.tlpTransferDetail.Controls.Add(Me.btnProcedure, 0, 2)
        Me.tlpTransferDetail.Controls.Add(Me.btnRules, 0, 0)
        Me.tlpTransferDetail.Controls.Add(Me.btnOneNote, 0, 1)
        Me.tlpTransferDetail.Name = "tlpTransferDetail"
        '
        'btnProcedure
        '
        Me.btnProcedure.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnProcedure, "btnProcedure")
        Me.btnProcedure.Name = "btnProcedure"
        Me.btnProcedure.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnProcedure.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcedure.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnProcedure.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnProcedure.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcedure.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnProcedure, resources.GetString("btnProcedure.ToolTip"))
        Me.btnProcedure.Values.Image = My.Resources.Resources.MessageOpen_Action_Sm13
        Me.btnProcedure.Values.Text = resources.GetString("btnProcedure.Values.Text")
        '
        'btnRules
        '
        Me.btnRules.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnRules, "btnRules")
        Me.btnRules.Name = "btnRules"
        Me.btnRules.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnRules.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRules.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnRules.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRules.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnRules, resources.GetString("btnRules.ToolTip"))
        Me.btnRules.Values.Image = My.Resources.Resources.MessageOpen_Rules_Sm13
        Me.btnRules.Values.Text = resources.GetString("btnRules.Values.Text")
        '
        'btnOneNote
        '
        Me.btnOneNote.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnOneNote, "btnOneNote")
        Me.btnOneNote.Name = "btnOneNote"
        Me.btnOneNote.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOneNote.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOneNote.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnOneNote.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnOneNote.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnOneNote, resources.GetString("btnOneNote.ToolTip"))
        Me.btnOneNote.Values.Image = My.Resources.Resources.MessageOpen_OneNote_Sm13
        Me.btnOneNote.Values.Text = resources.GetString("btnOneNote.Values.Text")
        '
        'tlpTags
        '
        resources.ApplyResources(Me.tlpTags, "tlpTags")
        Me.tlpTags.Controls.Add(Me.btnUnreadRead, 0, 0)
        Me.tlpTags.Controls.Add(Me.btnCategorize, 1, 0)
        Me.tlpTags.Controls.Add(Me.btnMessageFollowUp, 2, 0)
        Me.tlpTags.Name = "tlpTags"
        '
        'btnUnreadRead
        '
        Me.btnUnreadRead.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnUnreadRead, "btnUnreadRead")
        Me.btnUnreadRead.Name = "btnUnreadRead"
        Me.btnUnreadRead.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnUnreadRead.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnreadRead.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnUnreadRead.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnUnreadRead, resources.GetString("btnUnreadRead.ToolTip"))
        Me.btnUnreadRead.Values.Image = My.Resources.Resources.MessageOpen_MarkUnRead13
        Me.btnUnreadRead.Values.Text = resources.GetString("btnUnreadRead.Values.Text")
        '
        'btnCategorize
        '
        Me.btnCategorize.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCategorize.ContextMenuStrip = Me.cmsHomeTagsCategorize
        resources.ApplyResources(Me.btnCategorize, "btnCategorize")
        Me.btnCategorize.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnCategorize.Name = "btnCategorize"
        Me.btnCategorize.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnCategorize.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategorize.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategorize.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnCategorize, resources.GetString("btnCategorize.ToolTip"))
        Me.btnCategorize.Values.Image = My.Resources.Resources.Categorize13
        Me.btnCategorize.Values.Text = resources.GetString("btnCategorize.Values.Text")
        '
        'cmsHomeTagsCategorize
        '
        resources.ApplyResources(Me.cmsHomeTagsCategorize, "cmsHomeTagsCategorize")
        Me.cmsHomeTagsCategorize.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator2, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripSeparator3, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9})
        Me.cmsHomeTagsCategorize.Name = "cmsHomeClean"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Red
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Blue
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Green
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Orange
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Purple
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = My.Resources.Resources.outlook_Home_Tags_Categorize_Yellow
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = My.Resources.Resources.Categorize_Sm13
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'btnMessageFollowUp
        '
        Me.btnMessageFollowUp.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnMessageFollowUp.ContextMenuStrip = Me.cmsHomeTagsFollowUp
        resources.ApplyResources(Me.btnMessageFollowUp, "btnMessageFollowUp")
        Me.btnMessageFollowUp.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnMessageFollowUp.Name = "btnMessageFollowUp"
        Me.btnMessageFollowUp.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMessageFollowUp.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessageFollowUp.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnMessageFollowUp.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-1, -1, -1, -4)
        Me.btnMessageFollowUp.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessageFollowUp.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnMessageFollowUp, resources.GetString("btnMessageFollowUp.ToolTip"))
        Me.btnMessageFollowUp.Values.Image = My.Resources.Resources.FollowUp13
        Me.btnMessageFollowUp.Values.Text = resources.GetString("btnMessageFollowUp.Values.Text")
        '
        'cmsHomeTagsFollowUp
        '
        resources.ApplyResources(Me.cmsHomeTagsFollowUp, "cmsHomeTagsFollowUp")
        Me.cmsHomeTagsFollowUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.ToolStripSeparator1, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31, Me.ToolStripMenuItem32})
        Me.cmsHomeTagsFollowUp.Name = "cmsHomeClean"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem23.Image = My.Resources.Resources.FollowUpToday13
        resources.ApplyResources(Me.ToolStripMenuItem23, "ToolStripMenuItem23")
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem24.Image = My.Resources.Resources.FollowUpTommorrow13
        resources.ApplyResources(Me.ToolStripMenuItem24, "ToolStripMenuItem24")
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = My.Resources.Resources.FollowUpThisWeek13
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        resources.ApplyResources(Me.ToolStripMenuItem25, "ToolStripMenuItem25")
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Image = My.Resources.Resources.FollowUpNextWeek13
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        resources.ApplyResources(Me.ToolStripMenuItem26, "ToolStripMenuItem26")
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Image = My.Resources.Resources.FollowUpToday13
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        resources.ApplyResources(Me.ToolStripMenuItem27, "ToolStripMenuItem27")
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Image = My.Resources.Resources.FollowUpToday13
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        resources.ApplyResources(Me.ToolStripMenuItem28, "ToolStripMenuItem28")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = My.Resources.Resources.FollowUpReminder13
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        resources.ApplyResources(Me.ToolStripMenuItem29, "ToolStripMenuItem29")
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = My.Resources.Resources.FollowUpMarkcoplete13
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        resources.ApplyResources(Me.ToolStripMenuItem30, "ToolStripMenuItem30")
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        resources.ApplyResources(Me.ToolStripMenuItem31, "ToolStripMenuItem31")
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        resources.ApplyResources(Me.ToolStripMenuItem32, "ToolStripMenuItem32")
        '
        'tlpEdit
        '
        resources.ApplyResources(Me.tlpEdit, "tlpEdit")
        Me.tlpEdit.Controls.Add(Me.btnReviewTranslation, 0, 0)
        Me.tlpEdit.Controls.Add(Me.tlpEditDetail, 1, 0)
        Me.tlpEdit.Name = "tlpEdit"
        '
        'btnReviewTranslation
        '
        Me.btnReviewTranslation.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnReviewTranslation, "btnReviewTranslation")
        Me.btnReviewTranslation.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnReviewTranslation.Name = "btnReviewTranslation"
        Me.btnReviewTranslation.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReviewTranslation.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnReviewTranslation.StateCommon.Content.LongText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnReviewTranslation.StateCommon.Content.LongText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnReviewTranslation.StateCommon.Content.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnReviewTranslation.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.btnReviewTranslation.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnReviewTranslation.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.tolTip.SetToolTip(Me.btnReviewTranslation, resources.GetString("btnReviewTranslation.ToolTip"))
        Me.btnReviewTranslation.Values.Image = My.Resources.Resources.Message_Review_Translate13
        Me.btnReviewTranslation.Values.Text = resources.GetString("btnReviewTranslation.Values.Text")
        '
        'tlpEditDetail
        '
        resources.ApplyResources(Me.tlpEditDetail, "tlpEditDetail")
        Me.tlpEditDetail.Controls.Add(Me.btnDetict, 0, 2)
        Me.tlpEditDetail.Controls.Add(Me.btnFind, 0, 0)
        Me.tlpEditDetail.Controls.Add(Me.btnFindElement, 0, 1)
        Me.tlpEditDetail.Name = "tlpEditDetail"
        '
        'btnDetict
        '
        Me.btnDetict.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnDetict, "btnDetict")
        Me.btnDetict.Name = "btnDetict"
        Me.btnDetict.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnDetict.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetict.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnDetict.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnDetict.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnDetict, resources.GetString("btnDetict.ToolTip"))
        Me.btnDetict.Values.Image = My.Resources.Resources.Message_TextFormat_Select13
        Me.btnDetict.Values.Text = resources.GetString("btnDetict.Values.Text")
        '
        'btnFind
        '
        Me.btnFind.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnFind, "btnFind")
        Me.btnFind.Name = "btnFind"
        Me.btnFind.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnFind.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnFind, resources.GetString("btnFind.ToolTip"))
        Me.btnFind.Values.Image = My.Resources.Resources.Message_TextFormat_Find13
        Me.btnFind.Values.Text = resources.GetString("btnFind.Values.Text")
        '
        'btnFindElement
        '
        Me.btnFindElement.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnFindElement, "btnFindElement")
        Me.btnFindElement.Name = "btnFindElement"
        Me.btnFindElement.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnFindElement.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindElement.StateCommon.Content.Padding = New System.Windows.Forms.Padding(-2)
        Me.btnFindElement.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.5!)
        Me.btnFindElement.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.tolTip.SetToolTip(Me.btnFindElement, resources.GetString("btnFindElement.ToolTip"))
        Me.btnFindElement.Values.Image = My.Resources.Resources.MessageOpen_Related13
        Me.btnFindElement.Values.Text = resources.GetString("btnFindElement.Values.Text")
        '
        'tlpActionBar
        '
        Me.tlpActionBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer))
        resources.ApplyResources(Me.tlpActionBar, "tlpActionBar")
        Me.tlpActionBar.Controls.Add(Me.btnRedo, 2, 0)
        Me.tlpActionBar.Name = "tlpActionBar"
        '
        'btnRedo
        '
        Me.btnRedo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnRedo, "btnRedo")
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Values.Text = resources.GetString("btnRedo.Values.Text")
        '
        'tlpStatusBar
        '
        Me.tlpStatusBar.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tlpStatusBar, "tlpStatusBar")
        Me.tlpStatusBar.Controls.Add(Me.lblPageNumber, 0, 0)
        Me.tlpStatusBar.Controls.Add(Me.lblWords, 1, 0)
        Me.tlpStatusBar.Name = "tlpStatusBar"
        '
        'lblPageNumber
        '
        resources.ApplyResources(Me.lblPageNumber, "lblPageNumber")
        Me.lblPageNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblPageNumber.Name = "lblPageNumber"
        '
        'lblWords
        '
        resources.ApplyResources(Me.lblWords, "lblWords")
        Me.lblWords.BackColor = System.Drawing.Color.Transparent
        Me.lblWords.Name = "lblWords"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.tlpMessageGroup)
        resources.ApplyResources(Me.pnlMain, "pnlMain")
        Me.pnlMain.Name = "pnlMain"
        '
        'tlpMessageGroup
        '
        Me.tlpMessageGroup.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tlpMessageGroup, "tlpMessageGroup")
        Me.tlpMessageGroup.Controls.Add(Me.pnlMeesageBody, 0, 1)
        Me.tlpMessageGroup.Controls.Add(Me.pnlHeaderMessage, 0, 0)
        Me.tlpMessageGroup.Name = "tlpMessageGroup"
        '
        'pnlMeesageBody
        '
        Me.pnlMeesageBody.Controls.Add(Me.SplitContainerMessageBody)
        resources.ApplyResources(Me.pnlMeesageBody, "pnlMeesageBody")
        Me.pnlMeesageBody.Name = "pnlMeesageBody"
        '
        'pnlHeaderMessage
        '
        Me.pnlHeaderMessage.Controls.Add(Me.grpFieldsHeaderMessage)
        resources.ApplyResources(Me.pnlHeaderMessage, "pnlHeaderMessage")
        Me.pnlHeaderMessage.Name = "pnlHeaderMessage"
        '
        'grpFieldsHeaderMessage
        '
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
        resources.ApplyResources(Me.grpFieldsHeaderMessage, "grpFieldsHeaderMessage")
        Me.grpFieldsHeaderMessage.Name = "grpFieldsHeaderMessage"
        Me.grpFieldsHeaderMessage.TabStop = False
        Me.tolTip.SetToolTip(Me.grpFieldsHeaderMessage, resources.GetString("grpFieldsHeaderMessage.ToolTip"))
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnMessage)
        Me.Panel1.Controls.Add(Me.lstViewAttachments)
        Me.Panel1.Controls.Add(Me.lblAttachement)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnMessage
        '
        Me.btnMessage.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.btnMessage, "btnMessage")
        Me.btnMessage.FlatAppearance.BorderSize = 0
        Me.btnMessage.Image = My.Resources.Resources.Message_Message13
        Me.btnMessage.Name = "btnMessage"
        Me.btnMessage.UseVisualStyleBackColor = False
        '
        'lstViewAttachments
        '
        resources.ApplyResources(Me.lstViewAttachments, "lstViewAttachments")
        Me.lstViewAttachments.BackColor = System.Drawing.Color.White
        Me.lstViewAttachments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstViewAttachments.Name = "lstViewAttachments"
        Me.lstViewAttachments.UseCompatibleStateImageBehavior = False
        Me.lstViewAttachments.View = System.Windows.Forms.View.List
        '
        'lblAttachement
        '
        resources.ApplyResources(Me.lblAttachement, "lblAttachement")
        Me.lblAttachement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttachement.Name = "lblAttachement"
        '
        'txtDate
        '
        resources.ApplyResources(Me.txtDate, "txtDate")
        Me.txtDate.BackColor = System.Drawing.Color.White
        Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        '
        'lblDate
        '
        resources.ApplyResources(Me.lblDate, "lblDate")
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDate.Name = "lblDate"
        '
        'txtSubject
        '
        resources.ApplyResources(Me.txtSubject, "txtSubject")
        Me.txtSubject.BackColor = System.Drawing.Color.White
        Me.txtSubject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.ReadOnly = True
        '
        'txtCC
        '
        resources.ApplyResources(Me.txtCC, "txtCC")
        Me.txtCC.BackColor = System.Drawing.Color.White
        Me.txtCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtCC.Name = "txtCC"
        Me.txtCC.ReadOnly = True
        '
        'txtTo
        '
        resources.ApplyResources(Me.txtTo, "txtTo")
        Me.txtTo.BackColor = System.Drawing.Color.White
        Me.txtTo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        '
        'txtFrom
        '
        resources.ApplyResources(Me.txtFrom, "txtFrom")
        Me.txtFrom.BackColor = System.Drawing.Color.White
        Me.txtFrom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        '
        'lblTo
        '
        resources.ApplyResources(Me.lblTo, "lblTo")
        Me.lblTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTo.Name = "lblTo"
        '
        'lblFrom
        '
        resources.ApplyResources(Me.lblFrom, "lblFrom")
        Me.lblFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFrom.Name = "lblFrom"
        '
        'lblAttachments
        '
        resources.ApplyResources(Me.lblAttachments, "lblAttachments")
        Me.lblAttachments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttachments.Name = "lblAttachments"
        '
        'lblSubject
        '
        resources.ApplyResources(Me.lblSubject, "lblSubject")
        Me.lblSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSubject.Name = "lblSubject"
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
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.KryptonButton1, "KryptonButton1")
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton1.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.KryptonButton1.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonButton1.Values.Image = My.Resources.Resources.MessageOpen_Delete13
        Me.KryptonButton1.Values.Text = resources.GetString("KryptonButton1.Values.Text")
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.KryptonButton2, "KryptonButton2")
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton2.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton2.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.KryptonButton2.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonButton2.Values.Image = My.Resources.Resources.MessageOpen_Delete13
        Me.KryptonButton2.Values.Text = resources.GetString("KryptonButton2.Values.Text")
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonButton3, 0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.KryptonButton3, "KryptonButton3")
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton3.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton3.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.KryptonButton3.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonButton3.Values.Image = My.Resources.Resources.OneNote13
        Me.KryptonButton3.Values.Text = resources.GetString("KryptonButton3.Values.Text")
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonDropButton1.DropDownPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        resources.ApplyResources(Me.KryptonDropButton1, "KryptonDropButton1")
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonDropButton1.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonDropButton1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonDropButton1.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonDropButton1.Values.Image = My.Resources.Resources.outlook_Move_Rules
        Me.KryptonDropButton1.Values.Text = resources.GetString("KryptonDropButton1.Values.Text")
        '
        'tlpMessageBodyPanel
        '
        resources.ApplyResources(Me.tlpMessageBodyPanel, "tlpMessageBodyPanel")
        Me.tlpMessageBodyPanel.Name = "tlpMessageBodyPanel"
        '
        'TableLayoutPanel15
        '
        resources.ApplyResources(Me.TableLayoutPanel15, "TableLayoutPanel15")
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        '
        'KryptonGallery1
        '
        Me.KryptonGallery1.DropButtonRanges.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonGalleryRange() {Me.KryptonGalleryRange3})
        Me.KryptonGallery1.ImageList = Nothing
        resources.ApplyResources(Me.KryptonGallery1, "KryptonGallery1")
        Me.KryptonGallery1.Name = "KryptonGallery1"
        '
        'KryptonContextMenuItem4
        '
        resources.ApplyResources(Me.KryptonContextMenuItem4, "KryptonContextMenuItem4")
        '
        'KryptonContextMenuMonthCalendar1
        '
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
        Me.KryptonContextMenuItem1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuImageSelect7})
        resources.ApplyResources(Me.KryptonContextMenuItem1, "KryptonContextMenuItem1")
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
        'frmOpenMessageSimulator_En
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tlpMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpenMessageSimulator_En"
        Me.StateCommon.Header.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.StateCommon.Header.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TextExtra = ""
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
        Me.tlpMainPage.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpFileLeftMenu.ResumeLayout(False)
        CType(Me.KryptonSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.cmsHomeTagsCategorize.ResumeLayout(False)
        Me.cmsHomeTagsFollowUp.ResumeLayout(False)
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
    Friend WithEvents ListOMViewQuickSteps As System.Windows.Forms.ListView
    Friend WithEvents imgShowListIcons As System.Windows.Forms.ImageList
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
    Friend WithEvents btnUnreadRead As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCategorize As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmsHomeTagsCategorize As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMessageFollowUp As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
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
