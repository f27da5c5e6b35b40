Partial Class frmCreateMessageSimulator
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
        Me.tabMessage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpMessage = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnPaste = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnCut = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCopy = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ddlFont = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ddlFontSize = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnGrowFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnShrinkFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnClearFormating = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnBold = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnItalic = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnUnderLine = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextHighlightColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.btnFontColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.btnBullets = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnNumbering = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnAlignRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnAlignCenter = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnAlignLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnRtlDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnLtrDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnAttachFile = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.tabTextFormat = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpTextFormat = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnTextFormatClipboardPaste = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatClipboardCut = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatClipboardCopy = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ddlTextFormatFont = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ddlTextFormatFontSize = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnTextFormatGrowFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatShrinkFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatBold = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatItalic = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatUnderLine = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatTextHighlightColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.btnTextFormatFontColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.btnTextFormatBullets = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatNumbering = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.btnTextFormatDecreaseIndent = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatIncreaseIndent = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatAlignRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignCenter = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatRtlDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatLtrDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatParagraphMark = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.tabReview = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.btnReviewSpelling = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.pnlHeaderMessage = New System.Windows.Forms.Panel()
        Me.grpFieldsHeaderMessage = New System.Windows.Forms.GroupBox()
        Me.btnSendEmail = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.btnCc = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtCc = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblAttachments = New System.Windows.Forms.Label()
        Me.lstViewAttach = New System.Windows.Forms.ListView()
        Me.rtbMessageBody = New System.Windows.Forms.RichTextBox()
        Me.tmrClipboard = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tabCtrlMainMenu
        '
        Me.tabCtrlMainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabCtrlMainMenu.Height = 116
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabFile, Me.tabMessage, Me.tabTextFormat, Me.tabReview})
        '
        'tabFile
        '
        Me.tabFile.Controls.Add(Me.tlpMainPage)
        Me.tabFile.Controls.Add(Me.tlpFileLeftMenu)
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Text = "ملف"
        '
        'tlpFileLeftMenu
        '
        Me.tlpFileLeftMenu.BackColor = System.Drawing.Color.FromArgb(43, 87, 154)
        Me.tlpFileLeftMenu.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnInfo, Me.btnPrint, Me.btnOfficeAccount, Me.btnClose})
        Me.tlpFileLeftMenu.Dock = System.Windows.Forms.DockStyle.Right
        Me.tlpFileLeftMenu.Width = 130
        Me.btnInfo.Text = "معلومات"
        Me.btnInfo.Width = 120
        Me.btnPrint.Text = "طباعة"
        Me.btnPrint.Width = 120
        Me.btnOfficeAccount.Text = "حساب Office"
        Me.btnOfficeAccount.Width = 120
        Me.btnClose.Text = "إغلاق"
        Me.btnClose.Width = 120
        '
        'tlpMainPage
        '
        Me.tlpMainPage.ColumnCount = 2
        Me.tlpMainPage.Controls.Add(Me.PictureBox1, 0, 0)
        Me.tlpMainPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Size = New System.Drawing.Size(1, 1)
        '
        'tabMessage
        '
        Me.tabMessage.Controls.Add(Me.flpMessage)
        Me.tabMessage.Name = "tabMessage"
        Me.tabMessage.Text = "رسالة"
        Me.flpMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnPaste, Me.btnCut, Me.btnCopy, Me.ddlFont, Me.ddlFontSize, Me.btnGrowFont, Me.btnShrinkFont, Me.btnClearFormating, Me.btnAttachFile, Me.btnBold, Me.btnItalic, Me.btnUnderLine, Me.btnTextHighlightColor, Me.btnFontColor, Me.btnBullets, Me.btnNumbering, Me.btnAlignRight, Me.btnAlignCenter, Me.btnAlignLeft, Me.btnRtlDirection, Me.btnLtrDirection})
        Me.flpMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPaste.Text = "لصق"
        Me.btnCut.Text = "قص"
        Me.btnCopy.Text = "نسخ"
        Me.ddlFont.Items.AddRange(New Object() {"Arial", "Calibri", "Simplified Arabic", "Tahoma", "Times New Roman", "Traditional Arabic"})
        Me.ddlFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72"})
        Me.ddlFontSize.Width = 50
        Me.btnGrowFont.Text = "A+"
        Me.btnShrinkFont.Text = "A-"
        Me.btnClearFormating.Text = "مسح التنسيق"
        Me.btnAttachFile.Text = "إرفاق ملف"
        Me.btnBold.Text = "غامق"
        Me.btnItalic.Text = "مائل"
        Me.btnUnderLine.Text = "تسطير"
        Me.btnTextHighlightColor.Text = "تمييز"
        Me.btnFontColor.Text = "لون الخط"
        Me.btnBullets.Text = "تعداد نقطي"
        Me.btnNumbering.Text = "تعداد رقمي"
        Me.btnAlignRight.Text = "محاذاة لليمين"
        Me.btnAlignCenter.Text = "توسيط"
        Me.btnAlignLeft.Text = "محاذاة لليسار"
        Me.btnRtlDirection.Text = "من اليمين"
        Me.btnLtrDirection.Text = "من اليسار"
        '
        'tabTextFormat
        '
        Me.tabTextFormat.Controls.Add(Me.flpTextFormat)
        Me.tabTextFormat.Name = "tabTextFormat"
        Me.tabTextFormat.Text = "تنسيق النص"
        Me.flpTextFormat.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnTextFormatClipboardPaste, Me.btnTextFormatClipboardCut, Me.btnTextFormatClipboardCopy, Me.ddlTextFormatFont, Me.ddlTextFormatFontSize, Me.btnTextFormatGrowFont, Me.btnTextFormatShrinkFont, Me.btnTextFormatParagraphMark, Me.btnTextFormatDecreaseIndent, Me.btnTextFormatIncreaseIndent, Me.btnTextFormatBold, Me.btnTextFormatItalic, Me.btnTextFormatUnderLine, Me.btnTextFormatTextHighlightColor, Me.btnTextFormatFontColor, Me.btnTextFormatBullets, Me.btnTextFormatNumbering, Me.btnTextFormatAlignRight, Me.btnTextFormatAlignCenter, Me.btnTextFormatAlignLeft, Me.btnTextFormatRtlDirection, Me.btnTextFormatLtrDirection})
        Me.flpTextFormat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTextFormatClipboardPaste.Text = "لصق"
        Me.btnTextFormatClipboardCut.Text = "قص"
        Me.btnTextFormatClipboardCopy.Text = "نسخ"
        Me.ddlTextFormatFont.Items.AddRange(New Object() {"Arial", "Calibri", "Simplified Arabic", "Tahoma", "Times New Roman", "Traditional Arabic"})
        Me.ddlTextFormatFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72"})
        Me.ddlTextFormatFontSize.Width = 50
        Me.btnTextFormatGrowFont.Text = "A+"
        Me.btnTextFormatShrinkFont.Text = "A-"
        Me.btnTextFormatParagraphMark.Text = "¶"
        Me.btnTextFormatDecreaseIndent.Text = "إنقاص المسافة"
        Me.btnTextFormatIncreaseIndent.Text = "زيادة المسافة"
        Me.btnTextFormatBold.Text = "غامق"
        Me.btnTextFormatItalic.Text = "مائل"
        Me.btnTextFormatUnderLine.Text = "تسطير"
        Me.btnTextFormatTextHighlightColor.Text = "تمييز"
        Me.btnTextFormatFontColor.Text = "لون الخط"
        Me.btnTextFormatBullets.Text = "تعداد نقطي"
        Me.btnTextFormatNumbering.Text = "تعداد رقمي"
        Me.btnTextFormatAlignRight.Text = "محاذاة لليمين"
        Me.btnTextFormatAlignCenter.Text = "توسيط"
        Me.btnTextFormatAlignLeft.Text = "محاذاة لليسار"
        Me.btnTextFormatRtlDirection.Text = "من اليمين"
        Me.btnTextFormatLtrDirection.Text = "من اليسار"
        '
        'tabReview
        '
        Me.tabReview.Controls.Add(Me.btnReviewSpelling)
        Me.tabReview.Name = "tabReview"
        Me.tabReview.Text = "مراجعة"
        Me.btnReviewSpelling.Location = New System.Drawing.Point(880, 5)
        Me.btnReviewSpelling.Size = New System.Drawing.Size(110, 50)
        Me.btnReviewSpelling.Text = "التدقيق الإملائي"
        '
        'pnlHeaderMessage
        '
        Me.pnlHeaderMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstViewAttach, Me.lblAttachments, Me.grpFieldsHeaderMessage})
        Me.pnlHeaderMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeaderMessage.Height = 140
        Me.grpFieldsHeaderMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSendEmail, Me.btnTo, Me.txtTo, Me.btnCc, Me.txtCc, Me.lblSubject, Me.txtSubject})
        Me.grpFieldsHeaderMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSendEmail.Location = New System.Drawing.Point(920, 14)
        Me.btnSendEmail.Size = New System.Drawing.Size(70, 78)
        Me.btnSendEmail.Text = "إرسال"
        Me.btnTo.Location = New System.Drawing.Point(830, 14)
        Me.btnTo.Text = "إلى..."
        Me.txtTo.Location = New System.Drawing.Point(10, 15)
        Me.txtTo.Size = New System.Drawing.Size(810, 20)
        Me.btnCc.Location = New System.Drawing.Point(830, 41)
        Me.btnCc.Text = "نسخة..."
        Me.txtCc.Location = New System.Drawing.Point(10, 42)
        Me.txtCc.Size = New System.Drawing.Size(810, 20)
        Me.lblSubject.Location = New System.Drawing.Point(830, 72)
        Me.lblSubject.Text = "الموضوع:"
        Me.txtSubject.Location = New System.Drawing.Point(10, 69)
        Me.txtSubject.Size = New System.Drawing.Size(810, 20)
        Me.lblAttachments.Location = New System.Drawing.Point(830, 110)
        Me.lblAttachments.Text = "مرفق:"
        Me.lstViewAttach.Location = New System.Drawing.Point(10, 104)
        Me.lstViewAttach.Size = New System.Drawing.Size(810, 32)
        Me.lstViewAttach.View = System.Windows.Forms.View.List
        '
        'rtbMessageBody
        '
        Me.rtbMessageBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbMessageBody.Font = New System.Drawing.Font("Calibri", 11.0!)
        Me.tmrClipboard.Enabled = True
        '
        'frmCreateMessageSimulator
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtbMessageBody, Me.pnlHeaderMessage, Me.tabCtrlMainMenu})
        Me.Name = "frmCreateMessageSimulator"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "رسالة"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents imageListSmall As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonGallery1 As ComponentFactory.Krypton.Ribbon.KryptonGallery
    Friend WithEvents KryptonGalleryRange3 As ComponentFactory.Krypton.Ribbon.KryptonGalleryRange
    Friend WithEvents tabReview As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tlpMessage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpInsert As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpReview As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents tlpMessageGroup As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlMeesageBody As System.Windows.Forms.Panel
    Friend WithEvents SplitContainerMessageBody As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlHeaderMessage As System.Windows.Forms.Panel
    Friend WithEvents grpFieldsHeaderMessage As System.Windows.Forms.GroupBox
    Friend WithEvents txtCc As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents lblAttachments As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lstViewAttach As System.Windows.Forms.ListView
    Private WithEvents btnTo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnSendEmail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCc As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpFileWrap As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMainPage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlGroupMessageDetails As System.Windows.Forms.Panel
    Friend WithEvents rtbMessageBody As System.Windows.Forms.RichTextBox
    Friend WithEvents grpMessageDetails As System.Windows.Forms.GroupBox
    Friend WithEvents tlpClipBoard As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpClipBoardDeatails As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnPaste As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpFontFormat As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpFontFamily As System.Windows.Forms.TableLayoutPanel
    Private WithEvents ddlFontSize As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents ddlFont As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents btnGrowFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnShrinkFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnBullets As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnNumbering As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnClearFormating As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpFontFamily2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnBold As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnItalic As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextHighlightColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnFontColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnAlignRight As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAlignCenter As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAlignLeft As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Friend WithEvents tabFile As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabMessage As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabTextFormat As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpMessage As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpTextFormat As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnRtlDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAttachFile As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
