''' <summary>
''' Until frmOutLookMainSimulator_En.vb, which declares these, is in the build: what the forms and user controls that
''' both Outlook windows use (UserControlCalendar, UserControlHomeNoteDetailsButton_En, frmNotes) reach of the English
''' window. Delete this file when that file comes in.
''' </summary>
Partial Class frmOutLookMainSimulator_En
    Friend WithEvents SplitContainerToolsInboxMessage As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlListViewMessages As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared in frmOutLookMainSimulator_En.2.vb (delete this one when that file comes in): frmEdit refreshes the English
    ''' window's folder tree with it. Until that window is in the build it has no folder tree, so there is nothing to refresh.
    ''' </summary>
    Sub LoadFolders(Optional ByRef bCheckEmpty As Boolean = True)
    End Sub
End Class
