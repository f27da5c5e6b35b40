Module mdlVariables

    ' Outlook simulators: the open mail folder and message, the selected tree node, task, note,
    ' contact (negative: a group), its folder and group, and the follow-up flag being set.
    Public intMessageFolder, intMessageID, intMsgId, intNodeID, intTaskID, intNoteID As Integer
    Public intContactID, intFolderID, intGroupID, intNewToFolderID, intNewToGroupID, intDefaultEmailIndex, intFollowUp As Integer
    ' "New" or "Edit" for the form being opened; strEntryCase "NewContact" for a new contact.
    Public strEditCase, strEntryCase, strFolderName, strMessageTo As String
    Public bolGetAllContact, bolSetSearchContact, bolIsHide As Boolean
    ' The calendar's shown day and the day a new appointment or meeting starts on.
    Public nextDate As Date, dateAppointment As String
End Module
