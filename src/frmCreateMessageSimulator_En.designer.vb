Partial Class frmCreateMessageSimulator_En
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
        Me.btnAlignLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnAlignCenter = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnAlignRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnLtrDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnRtlDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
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
        Me.btnTextFormatDecreaseIndent = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatIncreaseIndent = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTextFormatAlignLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignCenter = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatAlignRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatLtrDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnTextFormatRtlDirection = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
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
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabMessage, Me.tabTextFormat, Me.tabReview})
        '
        'tabMessage
        '
        Me.tabMessage.Controls.Add(Me.flpMessage)
        Me.tabMessage.Name = "tabMessage"
        Me.tabMessage.Text = "Message"
        Me.flpMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnPaste, Me.btnCut, Me.btnCopy, Me.ddlFont, Me.ddlFontSize, Me.btnGrowFont, Me.btnShrinkFont, Me.btnClearFormating, Me.btnAttachFile, Me.btnBold, Me.btnItalic, Me.btnUnderLine, Me.btnTextHighlightColor, Me.btnFontColor, Me.btnBullets, Me.btnNumbering, Me.btnAlignLeft, Me.btnAlignCenter, Me.btnAlignRight, Me.btnLtrDirection, Me.btnRtlDirection})
        Me.flpMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPaste.Text = "Paste"
        Me.btnCut.Text = "Cut"
        Me.btnCopy.Text = "Copy"
        Me.ddlFont.Items.AddRange(New Object() {"Arial", "Calibri", "Tahoma", "Times New Roman", "Verdana"})
        Me.ddlFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72"})
        Me.ddlFontSize.Width = 50
        Me.btnGrowFont.Text = "A+"
        Me.btnShrinkFont.Text = "A-"
        Me.btnClearFormating.Text = "Clear Formatting"
        Me.btnAttachFile.Text = "Attach File"
        Me.btnBold.Text = "Bold"
        Me.btnItalic.Text = "Italic"
        Me.btnUnderLine.Text = "Underline"
        Me.btnTextHighlightColor.Text = "Highlight"
        Me.btnFontColor.Text = "Font Color"
        Me.btnBullets.Text = "Bullets"
        Me.btnNumbering.Text = "Numbering"
        Me.btnAlignLeft.Text = "Align Left"
        Me.btnAlignCenter.Text = "Center"
        Me.btnAlignRight.Text = "Align Right"
        Me.btnLtrDirection.Text = "Left-to-Right"
        Me.btnRtlDirection.Text = "Right-to-Left"
        '
        'tabTextFormat
        '
        Me.tabTextFormat.Controls.Add(Me.flpTextFormat)
        Me.tabTextFormat.Name = "tabTextFormat"
        Me.tabTextFormat.Text = "Format Text"
        Me.flpTextFormat.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnTextFormatClipboardPaste, Me.btnTextFormatClipboardCut, Me.btnTextFormatClipboardCopy, Me.ddlTextFormatFont, Me.ddlTextFormatFontSize, Me.btnTextFormatGrowFont, Me.btnTextFormatShrinkFont, Me.btnTextFormatDecreaseIndent, Me.btnTextFormatIncreaseIndent, Me.btnTextFormatBold, Me.btnTextFormatItalic, Me.btnTextFormatUnderLine, Me.btnTextFormatTextHighlightColor, Me.btnTextFormatFontColor, Me.btnTextFormatBullets, Me.btnTextFormatAlignLeft, Me.btnTextFormatAlignCenter, Me.btnTextFormatAlignRight, Me.btnTextFormatLtrDirection, Me.btnTextFormatRtlDirection})
        Me.flpTextFormat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTextFormatClipboardPaste.Text = "Paste"
        Me.btnTextFormatClipboardCut.Text = "Cut"
        Me.btnTextFormatClipboardCopy.Text = "Copy"
        Me.ddlTextFormatFont.Items.AddRange(New Object() {"Arial", "Calibri", "Tahoma", "Times New Roman", "Verdana"})
        Me.ddlTextFormatFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72"})
        Me.ddlTextFormatFontSize.Width = 50
        Me.btnTextFormatGrowFont.Text = "A+"
        Me.btnTextFormatShrinkFont.Text = "A-"
        Me.btnTextFormatDecreaseIndent.Text = "Decrease Indent"
        Me.btnTextFormatIncreaseIndent.Text = "Increase Indent"
        Me.btnTextFormatBold.Text = "Bold"
        Me.btnTextFormatItalic.Text = "Italic"
        Me.btnTextFormatUnderLine.Text = "Underline"
        Me.btnTextFormatTextHighlightColor.Text = "Highlight"
        Me.btnTextFormatFontColor.Text = "Font Color"
        Me.btnTextFormatBullets.Text = "Bullets"
        Me.btnTextFormatAlignLeft.Text = "Align Left"
        Me.btnTextFormatAlignCenter.Text = "Center"
        Me.btnTextFormatAlignRight.Text = "Align Right"
        Me.btnTextFormatLtrDirection.Text = "Left-to-Right"
        Me.btnTextFormatRtlDirection.Text = "Right-to-Left"
        '
        'tabReview
        '
        Me.tabReview.Controls.Add(Me.btnReviewSpelling)
        Me.tabReview.Name = "tabReview"
        Me.tabReview.Text = "Review"
        Me.btnReviewSpelling.Location = New System.Drawing.Point(10, 5)
        Me.btnReviewSpelling.Size = New System.Drawing.Size(110, 50)
        Me.btnReviewSpelling.Text = "Spelling"
        '
        'pnlHeaderMessage
        '
        Me.pnlHeaderMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstViewAttach, Me.lblAttachments, Me.grpFieldsHeaderMessage})
        Me.pnlHeaderMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeaderMessage.Height = 140
        Me.grpFieldsHeaderMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSendEmail, Me.btnTo, Me.txtTo, Me.btnCc, Me.txtCc, Me.lblSubject, Me.txtSubject})
        Me.grpFieldsHeaderMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFieldsHeaderMessage.Height = 100
        Me.btnSendEmail.Location = New System.Drawing.Point(10, 14)
        Me.btnSendEmail.Size = New System.Drawing.Size(70, 78)
        Me.btnSendEmail.Text = "Send"
        Me.btnTo.Location = New System.Drawing.Point(90, 14)
        Me.btnTo.Text = "To..."
        Me.txtTo.Location = New System.Drawing.Point(180, 15)
        Me.txtTo.Size = New System.Drawing.Size(810, 20)
        Me.btnCc.Location = New System.Drawing.Point(90, 41)
        Me.btnCc.Text = "Cc..."
        Me.txtCc.Location = New System.Drawing.Point(180, 42)
        Me.txtCc.Size = New System.Drawing.Size(810, 20)
        Me.lblSubject.Location = New System.Drawing.Point(90, 72)
        Me.lblSubject.Text = "Subject:"
        Me.txtSubject.Location = New System.Drawing.Point(180, 69)
        Me.txtSubject.Size = New System.Drawing.Size(810, 20)
        Me.lblAttachments.Location = New System.Drawing.Point(90, 110)
        Me.lblAttachments.Text = "Attached:"
        Me.lstViewAttach.Location = New System.Drawing.Point(180, 104)
        Me.lstViewAttach.Size = New System.Drawing.Size(810, 32)
        Me.lstViewAttach.View = System.Windows.Forms.View.List
        '
        'rtbMessageBody
        '
        Me.rtbMessageBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbMessageBody.Font = New System.Drawing.Font("Calibri", 11.0!)
        Me.tmrClipboard.Enabled = True
        '
        'frmCreateMessageSimulator_En
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtbMessageBody, Me.pnlHeaderMessage, Me.tabCtrlMainMenu})
        Me.Name = "frmCreateMessageSimulator_En"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Message"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chbReceiptRequest As System.Windows.Forms.CheckBox
    Friend WithEvents tlpAdditionalOptions As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnDirectResponsesTo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnPostponementDelivery As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnOptionsSaveSendElement As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpTextFormat As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatClipboard As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatClipboardPaste As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatClipboardFormat As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatClipboardCut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatClipboardCopy As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpTextFormat_Format As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatRichText As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatHTML As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatNormalText As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnLtrDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnUnderLine As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents tlpTextFormatStyle As System.Windows.Forms.TableLayoutPanel
    Private WithEvents galTextFormatStyle As ComponentFactory.Krypton.Ribbon.KryptonGallery
    Friend WithEvents imgListStyleBox As System.Windows.Forms.ImageList
    Private WithEvents btnTextFormatEdit As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpReviewLanguage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpReviewAudit As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnReviewThesaurus As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewNumberOfWords As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewSpelling As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewResearch As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewLanguage As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnReviewTranslation As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tmrClipboard As System.Windows.Forms.Timer
    Friend WithEvents imgListIcons As System.Windows.Forms.ImageList
    Private WithEvents btnTextFormatChangeStyle As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents rtbMessageBody As System.Windows.Forms.RichTextBox
    Friend WithEvents tlbTextFormatEdit As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatFont As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTextFormatFontDetail1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatChangeCase As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatClearFormating As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents ddlTextFormatFontSize As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents ddlTextFormatFont As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents btnTextFormatShrinkFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatGrowFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpTextFormatFontDetail2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatUnderLine As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatFontColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnTextFormatItalic As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatTextHighlightColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnTextFormatBold As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatStrikethrough As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Friend WithEvents tabMessage As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpMessage As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnPaste As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents ddlFont As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents ddlFontSize As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents btnGrowFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnShrinkFont As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnClearFormating As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnBold As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnItalic As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextHighlightColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnFontColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Private WithEvents btnBullets As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnNumbering As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAlignLeft As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAlignCenter As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAlignRight As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnRtlDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnAttachFile As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tabTextFormat As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpTextFormat As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnTextFormatBullets As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatDecreaseIndent As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatIncreaseIndent As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatAlignLeft As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignCenter As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignRight As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatLtrDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatRtlDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents tabReview As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents pnlHeaderMessage As System.Windows.Forms.Panel
    Friend WithEvents grpFieldsHeaderMessage As System.Windows.Forms.GroupBox
    Private WithEvents btnSendEmail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCc As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtCc As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblAttachments As System.Windows.Forms.Label
End Class
