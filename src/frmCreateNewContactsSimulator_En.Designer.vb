Partial Class frmCreateNewContactsSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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

End Class
