Partial Class frmCreateNewContactsSimulator_En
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabCtrlMainMenu = New ComponentFactory.Krypton.Docking.KryptonDockableNavigator()
        Me.tabFile = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tlpFileLeftMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.btnInfo = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnPrint = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnOfficeAccount = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnClose = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.tlpMainPage = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tabContact = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpContact = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSaveAndClose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSaveAndNew = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnDelete = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnGeneral = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnDetail = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnAddressBook = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabTextFormat = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpTextFormat = New System.Windows.Forms.FlowLayoutPanel()
        Me.ddlFont = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ddlFontSize = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnGrowFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnShrinkFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChangeChar = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnClearFormating = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnBold = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnItalic = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnUnderLine = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnStrikethrough = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatSubscript = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatSuperscript = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextHighlightColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.btnFontColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.btnTextFormatBullets = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatNumbering = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatMultiLevelList = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnDecreaseIndent = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnIncreaseIndent = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatSort = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatParagraphMark = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignCenter = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignJustify = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnLtrDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnRtlDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatPargraphSpace = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatShading = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatButtomBorder = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatClipboardCut = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatClipboardCopy = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatEdit = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnReplace = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.galConTextFormatStyle = New ComponentFactory.Krypton.Ribbon.KryptonGallery()
        Me.ddlTextFormatFont = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ddlTextFormatFontSize = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.grpFieldsHeaderMessage = New System.Windows.Forms.GroupBox()
        Me.grpFieldsHeaderMessageDetail = New System.Windows.Forms.GroupBox()
        Me.btnName = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEmailAddress = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmsEmailAddress = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripcmsEmailAddress1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsEmailAddress2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripcmsEmailAddress3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtAllName = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblFirst = New System.Windows.Forms.Label()
        Me.txtFirst = New System.Windows.Forms.TextBox()
        Me.lblMiddle = New System.Windows.Forms.Label()
        Me.txtMiddle = New System.Windows.Forms.TextBox()
        Me.lblLast = New System.Windows.Forms.Label()
        Me.txtLast = New System.Windows.Forms.TextBox()
        Me.lblSubSequent = New System.Windows.Forms.Label()
        Me.txtSubSequent = New System.Windows.Forms.TextBox()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.lblJob = New System.Windows.Forms.Label()
        Me.txtJob = New System.Windows.Forms.TextBox()
        Me.lblCalsification = New System.Windows.Forms.Label()
        Me.comCalsification = New System.Windows.Forms.ComboBox()
        Me.PanelContactInfo = New System.Windows.Forms.Panel()
        Me.usrCntl2 = New UserControlHomeContactDetailButtons2_En()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lstEmails = New System.Windows.Forms.ListView()
        Me.lblShowingAs = New System.Windows.Forms.Label()
        Me.txtShowingAs = New System.Windows.Forms.TextBox()
        Me.lblWebPage = New System.Windows.Forms.Label()
        Me.txtWebPage = New System.Windows.Forms.TextBox()
        Me.lblIM = New System.Windows.Forms.Label()
        Me.txtIM = New System.Windows.Forms.TextBox()
        Me.lblWorkPhone = New System.Windows.Forms.Label()
        Me.txtWorkPhone = New System.Windows.Forms.TextBox()
        Me.lblHomePhone = New System.Windows.Forms.Label()
        Me.txtHomePhone = New System.Windows.Forms.TextBox()
        Me.lblWorkFax = New System.Windows.Forms.Label()
        Me.txtWorkFax = New System.Windows.Forms.TextBox()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblBDept = New System.Windows.Forms.Label()
        Me.txtBDept = New System.Windows.Forms.TextBox()
        Me.lblBOffice = New System.Windows.Forms.Label()
        Me.txtBOffice = New System.Windows.Forms.TextBox()
        Me.lblJobDetail = New System.Windows.Forms.Label()
        Me.txtJobDetail = New System.Windows.Forms.TextBox()
        Me.lblManager = New System.Windows.Forms.Label()
        Me.txtManager = New System.Windows.Forms.TextBox()
        Me.lblAssistantManager = New System.Windows.Forms.Label()
        Me.txtAssistantManager = New System.Windows.Forms.TextBox()
        Me.lblBWebPage = New System.Windows.Forms.Label()
        Me.txtBWebPage = New System.Windows.Forms.TextBox()
        Me.lblNickName = New System.Windows.Forms.Label()
        Me.txtNickName = New System.Windows.Forms.TextBox()
        Me.lblTitleDetail = New System.Windows.Forms.Label()
        Me.cobTitleDetail = New System.Windows.Forms.ComboBox()
        Me.lblSubSequentDetail = New System.Windows.Forms.Label()
        Me.cobSubSequentDetail = New System.Windows.Forms.ComboBox()
        Me.lblSpouse = New System.Windows.Forms.Label()
        Me.txtSpouse = New System.Windows.Forms.TextBox()
        Me.lblBirthDate = New System.Windows.Forms.Label()
        Me.dtpBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.lblAnniversary = New System.Windows.Forms.Label()
        Me.dtpAnniversary = New System.Windows.Forms.DateTimePicker()
        Me.rtbNotes = New System.Windows.Forms.RichTextBox()
        Me.TimerEnabeld = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tabCtrlMainMenu
        '
        Me.tabCtrlMainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabCtrlMainMenu.Height = 125
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabFile, Me.tabContact, Me.tabTextFormat})
        Me.tabFile.Controls.Add(Me.tlpMainPage)
        Me.tabFile.Controls.Add(Me.tlpFileLeftMenu)
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Text = "File"
        Me.tlpFileLeftMenu.BackColor = System.Drawing.Color.FromArgb(43, 87, 154)
        Me.tlpFileLeftMenu.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnInfo, Me.btnPrint, Me.btnOfficeAccount, Me.btnClose})
        Me.tlpFileLeftMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlpFileLeftMenu.Width = 130
        Me.btnInfo.Text = "Info"
        Me.btnInfo.Width = 120
        Me.btnPrint.Text = "Print"
        Me.btnPrint.Width = 120
        Me.btnOfficeAccount.Text = "Office Account"
        Me.btnOfficeAccount.Width = 120
        Me.btnClose.Text = "Close"
        Me.btnClose.Width = 120
        Me.tlpMainPage.ColumnCount = 2
        Me.tlpMainPage.Controls.Add(Me.PictureBox1, 0, 0)
        Me.tlpMainPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Size = New System.Drawing.Size(1, 1)
        Me.tabContact.Controls.Add(Me.flpContact)
        Me.tabContact.Name = "tabContact"
        Me.tabContact.Text = "Contact"
        Me.flpContact.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSaveAndClose, Me.btnSaveAndNew, Me.btnDelete, Me.btnGeneral, Me.btnDetail, Me.btnAddressBook})
        Me.flpContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveAndClose.Size = New System.Drawing.Size(80, 60)
        Me.btnSaveAndClose.Text = "Save && Close"
        Me.btnSaveAndNew.Size = New System.Drawing.Size(80, 60)
        Me.btnSaveAndNew.Text = "Save && New"
        Me.btnDelete.Size = New System.Drawing.Size(80, 60)
        Me.btnDelete.Text = "Delete"
        Me.btnGeneral.Size = New System.Drawing.Size(80, 60)
        Me.btnGeneral.Text = "General"
        Me.btnDetail.Size = New System.Drawing.Size(80, 60)
        Me.btnDetail.Text = "Details"
        Me.btnAddressBook.Size = New System.Drawing.Size(80, 60)
        Me.btnAddressBook.Text = "Address Book"
        Me.tabTextFormat.Controls.Add(Me.flpTextFormat)
        Me.tabTextFormat.Name = "tabTextFormat"
        Me.tabTextFormat.Text = "Format Text"
        Me.flpTextFormat.Controls.AddRange(New System.Windows.Forms.Control() {Me.ddlFont, Me.ddlFontSize, Me.btnGrowFont, Me.btnShrinkFont, Me.btnChangeChar, Me.btnClearFormating, Me.btnBold, Me.btnItalic, Me.btnUnderLine, Me.btnStrikethrough, Me.btnTextFormatSubscript, Me.btnTextFormatSuperscript, Me.btnTextHighlightColor, Me.btnFontColor, Me.btnTextFormatBullets, Me.btnTextFormatNumbering, Me.btnTextFormatMultiLevelList, Me.btnDecreaseIndent, Me.btnIncreaseIndent, Me.btnTextFormatSort, Me.btnTextFormatParagraphMark, Me.btnTextFormatAlignLeft, Me.btnTextFormatAlignCenter, Me.btnTextFormatAlignRight, Me.btnTextFormatAlignJustify, Me.btnLtrDirection, Me.btnRtlDirection, Me.btnTextFormatPargraphSpace, Me.btnTextFormatShading, Me.btnTextFormatButtomBorder, Me.btnTextFormatClipboardCut, Me.btnTextFormatClipboardCopy, Me.btnTextFormatEdit, Me.btnReplace, Me.galConTextFormatStyle})
        Me.flpTextFormat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ddlFont.Items.AddRange(New Object() {"Arial", "Calibri", "Tahoma", "Times New Roman", "Verdana"})
        Me.ddlFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72"})
        Me.ddlFontSize.Width = 50
        Me.btnGrowFont.Text = "A+"
        Me.btnShrinkFont.Text = "A-"
        Me.btnChangeChar.Text = "Aa"
        Me.btnClearFormating.Text = "Clear Formatting"
        Me.btnBold.Text = "Bold"
        Me.btnItalic.Text = "Italic"
        Me.btnUnderLine.Text = "Underline"
        Me.btnStrikethrough.Text = "Strikethrough"
        Me.btnTextFormatSubscript.Text = "Subscript"
        Me.btnTextFormatSuperscript.Text = "Superscript"
        Me.btnTextHighlightColor.Text = "Highlight"
        Me.btnFontColor.Text = "Font Color"
        Me.btnTextFormatBullets.Text = "Bullets"
        Me.btnTextFormatNumbering.Text = "Numbering"
        Me.btnTextFormatMultiLevelList.Text = "Multilevel List"
        Me.btnDecreaseIndent.Text = "Decrease Indent"
        Me.btnIncreaseIndent.Text = "Increase Indent"
        Me.btnTextFormatSort.Text = "Sort"
        Me.btnTextFormatParagraphMark.Text = "¶"
        Me.btnTextFormatAlignLeft.Text = "Align Left"
        Me.btnTextFormatAlignCenter.Text = "Center"
        Me.btnTextFormatAlignRight.Text = "Align Right"
        Me.btnTextFormatAlignJustify.Text = "Justify"
        Me.btnLtrDirection.Text = "Left-to-Right"
        Me.btnRtlDirection.Text = "Right-to-Left"
        Me.btnTextFormatPargraphSpace.Text = "Spacing"
        Me.btnTextFormatShading.Text = "Shading"
        Me.btnTextFormatButtomBorder.Text = "Bottom Border"
        Me.btnTextFormatClipboardCut.Text = "Cut"
        Me.btnTextFormatClipboardCopy.Text = "Copy"
        Me.btnTextFormatEdit.Text = "Editing"
        Me.btnReplace.Text = "Replace"
        Me.galConTextFormatStyle.Size = New System.Drawing.Size(75, 23)
        'ddlTextFormatFont and ddlTextFormatFontSize are not placed: the code only mirrors ddlFont and ddlFontSize in them.
        '
        'grpFieldsHeaderMessage
        '
        Me.btnName.Location = New System.Drawing.Point(10, 19)
        Me.btnName.Size = New System.Drawing.Size(100, 23)
        Me.btnName.Text = "Full Name..."
        Me.txtAllName.Location = New System.Drawing.Point(120, 20)
        Me.txtAllName.Size = New System.Drawing.Size(360, 20)
        Me.lblTitle.Location = New System.Drawing.Point(10, 50)
        Me.lblTitle.Text = "Title:"
        Me.txtTitle.Location = New System.Drawing.Point(120, 47)
        Me.txtTitle.Size = New System.Drawing.Size(360, 20)
        Me.lblFirst.Location = New System.Drawing.Point(10, 77)
        Me.lblFirst.Text = "First:"
        Me.txtFirst.Location = New System.Drawing.Point(120, 74)
        Me.txtFirst.Size = New System.Drawing.Size(360, 20)
        Me.lblMiddle.Location = New System.Drawing.Point(10, 104)
        Me.lblMiddle.Text = "Middle:"
        Me.txtMiddle.Location = New System.Drawing.Point(120, 101)
        Me.txtMiddle.Size = New System.Drawing.Size(360, 20)
        Me.lblLast.Location = New System.Drawing.Point(10, 131)
        Me.lblLast.Text = "Last:"
        Me.txtLast.Location = New System.Drawing.Point(120, 128)
        Me.txtLast.Size = New System.Drawing.Size(360, 20)
        Me.lblSubSequent.Location = New System.Drawing.Point(10, 158)
        Me.lblSubSequent.Text = "Suffix:"
        Me.txtSubSequent.Location = New System.Drawing.Point(120, 155)
        Me.txtSubSequent.Size = New System.Drawing.Size(360, 20)
        Me.lblCompany.Location = New System.Drawing.Point(10, 185)
        Me.lblCompany.Text = "Company:"
        Me.txtCompany.Location = New System.Drawing.Point(120, 182)
        Me.txtCompany.Size = New System.Drawing.Size(360, 20)
        Me.lblJob.Location = New System.Drawing.Point(10, 212)
        Me.lblJob.Text = "Job title:"
        Me.txtJob.Location = New System.Drawing.Point(120, 209)
        Me.txtJob.Size = New System.Drawing.Size(360, 20)
        Me.lblCalsification.Location = New System.Drawing.Point(10, 239)
        Me.lblCalsification.Text = "File as:"
        Me.comCalsification.Location = New System.Drawing.Point(120, 236)
        Me.comCalsification.Size = New System.Drawing.Size(360, 20)
        Me.PanelContactInfo.Controls.Add(Me.usrCntl2)
        Me.PanelContactInfo.Location = New System.Drawing.Point(120, 268)
        Me.PanelContactInfo.Size = New System.Drawing.Size(250, 150)
        Me.btnEmailAddress.ContextMenuStrip = Me.cmsEmailAddress
        Me.btnEmailAddress.Location = New System.Drawing.Point(500, 19)
        Me.btnEmailAddress.Size = New System.Drawing.Size(100, 23)
        Me.btnEmailAddress.Text = "E-mail"
        Me.cmsEmailAddress.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripcmsEmailAddress1, Me.ToolStripcmsEmailAddress2, Me.ToolStripcmsEmailAddress3})
        Me.ToolStripcmsEmailAddress1.Text = "E-mail"
        Me.ToolStripcmsEmailAddress2.Text = "E-mail 2"
        Me.ToolStripcmsEmailAddress3.Text = "E-mail 3"
        Me.txtEmailAddress.Location = New System.Drawing.Point(610, 20)
        Me.txtEmailAddress.Size = New System.Drawing.Size(370, 20)
        Me.lstEmails.Columns.Add("", 350)
        Me.lstEmails.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstEmails.Location = New System.Drawing.Point(610, 47)
        Me.lstEmails.Size = New System.Drawing.Size(370, 48)
        Me.lstEmails.View = System.Windows.Forms.View.Details
        Me.lblShowingAs.Location = New System.Drawing.Point(500, 104)
        Me.lblShowingAs.Text = "Display as:"
        Me.txtShowingAs.Location = New System.Drawing.Point(610, 101)
        Me.txtShowingAs.Size = New System.Drawing.Size(370, 20)
        Me.lblWebPage.Location = New System.Drawing.Point(500, 131)
        Me.lblWebPage.Text = "Web page:"
        Me.txtWebPage.Location = New System.Drawing.Point(610, 128)
        Me.txtWebPage.Size = New System.Drawing.Size(370, 20)
        Me.lblIM.Location = New System.Drawing.Point(500, 158)
        Me.lblIM.Text = "IM address:"
        Me.txtIM.Location = New System.Drawing.Point(610, 155)
        Me.txtIM.Size = New System.Drawing.Size(370, 20)
        Me.lblWorkPhone.Location = New System.Drawing.Point(500, 185)
        Me.lblWorkPhone.Text = "Business:"
        Me.txtWorkPhone.Location = New System.Drawing.Point(610, 182)
        Me.txtWorkPhone.Size = New System.Drawing.Size(370, 20)
        Me.lblHomePhone.Location = New System.Drawing.Point(500, 212)
        Me.lblHomePhone.Text = "Home:"
        Me.txtHomePhone.Location = New System.Drawing.Point(610, 209)
        Me.txtHomePhone.Size = New System.Drawing.Size(370, 20)
        Me.lblWorkFax.Location = New System.Drawing.Point(500, 239)
        Me.lblWorkFax.Text = "Business fax:"
        Me.txtWorkFax.Location = New System.Drawing.Point(610, 236)
        Me.txtWorkFax.Size = New System.Drawing.Size(370, 20)
        Me.lblMobile.Location = New System.Drawing.Point(500, 266)
        Me.lblMobile.Text = "Mobile:"
        Me.txtMobile.Location = New System.Drawing.Point(610, 263)
        Me.txtMobile.Size = New System.Drawing.Size(370, 20)
        Me.lblAddress.Location = New System.Drawing.Point(500, 293)
        Me.lblAddress.Text = "Address:"
        Me.txtAddress.Location = New System.Drawing.Point(610, 290)
        Me.txtAddress.Size = New System.Drawing.Size(370, 20)
        Me.grpFieldsHeaderMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnName, Me.btnEmailAddress, Me.txtAllName, Me.lblTitle, Me.txtTitle, Me.lblFirst, Me.txtFirst, Me.lblMiddle, Me.txtMiddle, Me.lblLast, Me.txtLast, Me.lblSubSequent, Me.txtSubSequent, Me.lblCompany, Me.txtCompany, Me.lblJob, Me.txtJob, Me.lblCalsification, Me.comCalsification, Me.PanelContactInfo, Me.txtEmailAddress, Me.lstEmails, Me.lblShowingAs, Me.txtShowingAs, Me.lblWebPage, Me.txtWebPage, Me.lblIM, Me.txtIM, Me.lblWorkPhone, Me.txtWorkPhone, Me.lblHomePhone, Me.txtHomePhone, Me.lblWorkFax, Me.txtWorkFax, Me.lblMobile, Me.txtMobile, Me.lblAddress, Me.txtAddress})
        Me.grpFieldsHeaderMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFieldsHeaderMessage.Text = "General"
        '
        'grpFieldsHeaderMessageDetail
        '
        Me.lblBDept.Location = New System.Drawing.Point(10, 23)
        Me.lblBDept.Text = "Department:"
        Me.txtBDept.Location = New System.Drawing.Point(120, 20)
        Me.txtBDept.Size = New System.Drawing.Size(360, 20)
        Me.lblBOffice.Location = New System.Drawing.Point(10, 50)
        Me.lblBOffice.Text = "Office:"
        Me.txtBOffice.Location = New System.Drawing.Point(120, 47)
        Me.txtBOffice.Size = New System.Drawing.Size(360, 20)
        Me.lblJobDetail.Location = New System.Drawing.Point(10, 77)
        Me.lblJobDetail.Text = "Profession:"
        Me.txtJobDetail.Location = New System.Drawing.Point(120, 74)
        Me.txtJobDetail.Size = New System.Drawing.Size(360, 20)
        Me.lblManager.Location = New System.Drawing.Point(10, 104)
        Me.lblManager.Text = "Manager's name:"
        Me.txtManager.Location = New System.Drawing.Point(120, 101)
        Me.txtManager.Size = New System.Drawing.Size(360, 20)
        Me.lblAssistantManager.Location = New System.Drawing.Point(10, 131)
        Me.lblAssistantManager.Text = "Assistant's name:"
        Me.txtAssistantManager.Location = New System.Drawing.Point(120, 128)
        Me.txtAssistantManager.Size = New System.Drawing.Size(360, 20)
        Me.lblBWebPage.Location = New System.Drawing.Point(10, 158)
        Me.lblBWebPage.Text = "Business web:"
        Me.txtBWebPage.Location = New System.Drawing.Point(120, 155)
        Me.txtBWebPage.Size = New System.Drawing.Size(360, 20)
        Me.lblNickName.Location = New System.Drawing.Point(500, 23)
        Me.lblNickName.Text = "Nickname:"
        Me.txtNickName.Location = New System.Drawing.Point(610, 20)
        Me.txtNickName.Size = New System.Drawing.Size(370, 20)
        Me.lblTitleDetail.Location = New System.Drawing.Point(500, 50)
        Me.lblTitleDetail.Text = "Title:"
        Me.cobTitleDetail.Location = New System.Drawing.Point(610, 47)
        Me.cobTitleDetail.Size = New System.Drawing.Size(370, 20)
        Me.lblSubSequentDetail.Location = New System.Drawing.Point(500, 77)
        Me.lblSubSequentDetail.Text = "Suffix:"
        Me.cobSubSequentDetail.Location = New System.Drawing.Point(610, 74)
        Me.cobSubSequentDetail.Size = New System.Drawing.Size(370, 20)
        Me.lblSpouse.Location = New System.Drawing.Point(500, 104)
        Me.lblSpouse.Text = "Spouse/Partner:"
        Me.txtSpouse.Location = New System.Drawing.Point(610, 101)
        Me.txtSpouse.Size = New System.Drawing.Size(370, 20)
        Me.lblBirthDate.Location = New System.Drawing.Point(500, 131)
        Me.lblBirthDate.Text = "Birthday:"
        Me.dtpBirthDate.Location = New System.Drawing.Point(610, 128)
        Me.dtpBirthDate.Size = New System.Drawing.Size(370, 20)
        Me.lblAnniversary.Location = New System.Drawing.Point(500, 158)
        Me.lblAnniversary.Text = "Anniversary:"
        Me.dtpAnniversary.Location = New System.Drawing.Point(610, 155)
        Me.dtpAnniversary.Size = New System.Drawing.Size(370, 20)
        Me.cobTitleDetail.Items.AddRange(New Object() {"Dr.", "Miss", "Mr.", "Mrs.", "Ms.", "Prof."})
        Me.cobSubSequentDetail.Items.AddRange(New Object() {"I", "II", "III", "Jr.", "Sr."})
        Me.dtpBirthDate.ShowCheckBox = True
        Me.dtpAnniversary.ShowCheckBox = True
        Me.grpFieldsHeaderMessageDetail.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblBDept, Me.txtBDept, Me.lblBOffice, Me.txtBOffice, Me.lblJobDetail, Me.txtJobDetail, Me.lblManager, Me.txtManager, Me.lblAssistantManager, Me.txtAssistantManager, Me.lblBWebPage, Me.txtBWebPage, Me.lblNickName, Me.txtNickName, Me.lblTitleDetail, Me.cobTitleDetail, Me.lblSubSequentDetail, Me.cobSubSequentDetail, Me.lblSpouse, Me.txtSpouse, Me.lblBirthDate, Me.dtpBirthDate, Me.lblAnniversary, Me.dtpAnniversary})
        Me.grpFieldsHeaderMessageDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFieldsHeaderMessageDetail.Text = "Details"
        Me.grpFieldsHeaderMessageDetail.Visible = False
        '
        'rtbNotes
        '
        Me.rtbNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.rtbNotes.Height = 120
        Me.TimerEnabeld.Enabled = True
        '
        'frmCreateNewContactsSimulator_En
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpFieldsHeaderMessage, Me.grpFieldsHeaderMessageDetail, Me.rtbNotes, Me.tabCtrlMainMenu})
        Me.Name = "frmCreateNewContactsSimulator_En"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Contact"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents btnTextFormatClipboardPaste As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatClipboardFormat As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatClipboardCut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatClipboardCopy As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpTextFormatStyle As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatChangeStyle As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents galConTextFormatStyle As ComponentFactory.Krypton.Ribbon.KryptonGallery
    Friend WithEvents tlpTextFormatFont As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatFontDetail1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatFontDeatil2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatParagraph As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatParagraphDetail1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatParagraphDetail2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatEdit As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnCategorize As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnFollowUp As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnSaveAndClose As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnOneNote As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnRedirect As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnSaveAndNew As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnDelete As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnFields As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnDetail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCertificates As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnMore As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnMeeting As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnEmail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnContactPicture As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnContactBusinessCard As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnSpecial As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnShapes As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnHyperLink As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents ddlFont As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents ddlFontSize As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents btnGrowFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnShrinkFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChangeChar As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnClearFormating As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnBold As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnItalic As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnUnderLine As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnStrikethrough As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatSubscript As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatSuperscript As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextHighlightColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnFontColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnTextFormatBullets As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatNumbering As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatMultiLevelList As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnDecreaseIndent As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnIncreaseIndent As ComponentFactory.Krypton.Toolkit.KryptonButton

    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Friend WithEvents tabFile As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tlpMainPage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tabContact As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpContact As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnAddressBook As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tabTextFormat As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpTextFormat As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnTextFormatSort As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatParagraphMark As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignLeft As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignCenter As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignRight As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignJustify As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnLtrDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnRtlDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatPargraphSpace As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatShading As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatButtomBorder As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatEdit As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnReplace As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents ddlTextFormatFont As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents grpFieldsHeaderMessage As System.Windows.Forms.GroupBox
    Friend WithEvents grpFieldsHeaderMessageDetail As System.Windows.Forms.GroupBox
    Private WithEvents btnName As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnEmailAddress As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmsEmailAddress As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripcmsEmailAddress1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsEmailAddress2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsEmailAddress3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAllName As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblFirst As System.Windows.Forms.Label
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents lblMiddle As System.Windows.Forms.Label
    Friend WithEvents txtMiddle As System.Windows.Forms.TextBox
    Friend WithEvents lblLast As System.Windows.Forms.Label
    Friend WithEvents txtLast As System.Windows.Forms.TextBox
    Friend WithEvents lblSubSequent As System.Windows.Forms.Label
    Friend WithEvents txtSubSequent As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblJob As System.Windows.Forms.Label
    Friend WithEvents txtJob As System.Windows.Forms.TextBox
    Friend WithEvents lblCalsification As System.Windows.Forms.Label
    Friend WithEvents comCalsification As System.Windows.Forms.ComboBox
    Friend WithEvents PanelContactInfo As System.Windows.Forms.Panel
    Friend WithEvents usrCntl2 As UserControlHomeContactDetailButtons2_En
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents lstEmails As System.Windows.Forms.ListView
    Friend WithEvents lblShowingAs As System.Windows.Forms.Label
    Friend WithEvents txtShowingAs As System.Windows.Forms.TextBox
    Friend WithEvents lblWebPage As System.Windows.Forms.Label
    Friend WithEvents txtWebPage As System.Windows.Forms.TextBox
    Friend WithEvents lblIM As System.Windows.Forms.Label
    Friend WithEvents txtIM As System.Windows.Forms.TextBox
    Friend WithEvents lblWorkPhone As System.Windows.Forms.Label
    Friend WithEvents txtWorkPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblHomePhone As System.Windows.Forms.Label
    Friend WithEvents txtHomePhone As System.Windows.Forms.TextBox
    Friend WithEvents lblWorkFax As System.Windows.Forms.Label
    Friend WithEvents txtWorkFax As System.Windows.Forms.TextBox
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblBDept As System.Windows.Forms.Label
    Friend WithEvents txtBDept As System.Windows.Forms.TextBox
    Friend WithEvents lblBOffice As System.Windows.Forms.Label
    Friend WithEvents txtBOffice As System.Windows.Forms.TextBox
    Friend WithEvents lblJobDetail As System.Windows.Forms.Label
    Friend WithEvents txtJobDetail As System.Windows.Forms.TextBox
    Friend WithEvents lblManager As System.Windows.Forms.Label
    Friend WithEvents txtManager As System.Windows.Forms.TextBox
    Friend WithEvents lblAssistantManager As System.Windows.Forms.Label
    Friend WithEvents txtAssistantManager As System.Windows.Forms.TextBox
    Friend WithEvents lblBWebPage As System.Windows.Forms.Label
    Friend WithEvents txtBWebPage As System.Windows.Forms.TextBox
    Friend WithEvents lblNickName As System.Windows.Forms.Label
    Friend WithEvents txtNickName As System.Windows.Forms.TextBox
    Friend WithEvents lblTitleDetail As System.Windows.Forms.Label
    Friend WithEvents cobTitleDetail As System.Windows.Forms.ComboBox
    Friend WithEvents lblSubSequentDetail As System.Windows.Forms.Label
    Friend WithEvents cobSubSequentDetail As System.Windows.Forms.ComboBox
    Friend WithEvents lblSpouse As System.Windows.Forms.Label
    Friend WithEvents txtSpouse As System.Windows.Forms.TextBox
    Friend WithEvents lblBirthDate As System.Windows.Forms.Label
    Friend WithEvents dtpBirthDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnniversary As System.Windows.Forms.Label
    Friend WithEvents dtpAnniversary As System.Windows.Forms.DateTimePicker
    Friend WithEvents rtbNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents TimerEnabeld As System.Windows.Forms.Timer
    Private WithEvents btnSelect As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
