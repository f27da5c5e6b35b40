''' <summary>
''' Until frmOutLookMainSimulator_En.vb, which declares these, is in the build: what the forms and user controls that
''' both Outlook windows use (UserControlCalendar, UserControlHomeNoteDetailsButton_En, frmNotes) reach of the English
''' window. Delete this file when that file comes in.
''' </summary>
Partial Class frmOutLookMainSimulator_En
    Friend WithEvents SplitContainerToolsInboxMessage As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlListViewMessages As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
End Class
