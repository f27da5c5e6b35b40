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
    ' What the English message and contact forms (frmOpenMessageSimulator_En, frmCreateNewContactsSimulator_En) reach of
    ' the window, declared in frmOutLookMainSimulator_En.vb, .2.vb, .4.vb and .5.vb. Until the window is in the build it
    ' has no list or pages: the navigator and pages are empty ones, and the methods have nothing to refresh.
    Friend WithEvents kryptonPageTasks As New ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kryptonPageContacts As New ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kryptonNavigatorMain As New ComponentFactory.Krypton.Navigator.KryptonNavigator
    Sub FillMessages(ByVal intFolderID As Integer, Optional ByVal intSelectedItem As Integer = 0)
    End Sub
    Sub FollowUpStatus(ByVal ImageIndex As Integer, Optional ByVal MsgIndex As Integer = -1)
    End Sub
    Public Shared Sub CreateToolsCalendarEmailsButtons()
    End Sub
End Class

''' <summary>
''' Until frmNewEntry (the English window's chooser of a new item) is in the build: the contact form closes it when it
''' was opened through it. Delete this when that form comes in.
''' </summary>
Public Class frmNewEntry
    Inherits System.Windows.Forms.Form
End Class
