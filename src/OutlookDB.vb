Imports System.Data.OleDb
Imports AlbeTia.TORVATEC.DataAccessLayer

''' <summary>
''' The Outlook simulators' data layer, over the exam's Outlook database (strGlobalOutlookDNS).
''' Every member is Shared; the project imports this class, so callers may leave off "OutlookDB.".
''' A select returns Nothing and a change returns False when the database fails.
''' </summary>
Public Class OutlookDB

    Public Enum eMeetingState
        NewMeeting
        ForwaredEmail
        ForwaredAsCalendar
    End Enum

    Public Enum TasksView
        ListView
        ListSimpleView
        Last7DaysView
    End Enum

    Public Enum TaskStatus
        Completed = 3
    End Enum

    Public Enum OperatorType
        AppointmentOper = 1
        MeetingOper
    End Enum

    ''' <summary>The address the candidate sends from.</summary>
    Private Const strAccount As String = "trainee@mail.example"

    Private Shared Function Cmd(strSQL As String, arrValues() As Object) As OleDbCommand
        Dim objCommand As New OleDbCommand(strSQL, New OleDbConnection(strGlobalOutlookDNS))
        For Each objValue As Object In arrValues
            objCommand.Parameters.AddWithValue("?", If(objValue, DBNull.Value))
        Next
        Return objCommand
    End Function

    Private Shared Function Sel(strSQL As String, ParamArray arrValues() As Object) As DataTable
        If arrValues.Length = 0 Then Return DBClass.ExecuteSelect(strSQL, strGlobalOutlookDNS)
        Try
            Dim tbl As New DataTable
            Dim objAdapter As New OleDbDataAdapter(Cmd(strSQL, arrValues))
            objAdapter.Fill(tbl)
            Return tbl
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Shared Function Exec(strSQL As String, ParamArray arrValues() As Object) As Boolean
        Try
            With Cmd(strSQL, arrValues)
                .Connection.Open()
                .ExecuteNonQuery()
                .Connection.Close()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#Region "Messages"
    Public Shared Function getMessages(intFolderID As Integer) As DataTable
        Return Sel("SELECT * FROM messages WHERE msgFolder = ? ORDER BY msgRecieved DESC", intFolderID)
    End Function

    Public Shared Function GetOneMessage(intMsgID As Integer) As DataTable
        Return Sel("SELECT * FROM messages WHERE msgID = ?", intMsgID)
    End Function

    ''' <summary>The messages whose To holds the address, newest first.</summary>
    Public Shared Function GetOneMessageByTo(strTo As String) As DataTable
        Return Sel("SELECT * FROM messages WHERE msgTo LIKE ? ORDER BY msgID DESC", "%" & strTo & "%")
    End Function

    Public Shared Function GetUnreadedMessages(intFolderID As Integer) As DataTable
        Return Sel("SELECT * FROM messages WHERE msgFolder = ? AND msgRead = ?", intFolderID, False)
    End Function

    ''' <summary>The flagged messages that are not deleted.</summary>
    Public Shared Function getFollowUpMessages() As DataTable
        Return Sel("SELECT * FROM messages WHERE msgfollowup_ID > ? AND msgFolder <> ?", CInt(FollowUpMessage.FollowUpClear), CInt(OutlookFolders.DeletedItems))
    End Function

    Public Shared Function getTip() As DataTable
        Return Sel("SELECT * FROM tips")
    End Function

    Public Shared Function ReadMsg(intMsgID As Integer) As Boolean
        Return Exec("UPDATE messages SET msgRead = ? WHERE msgID = ?", True, intMsgID)
    End Function

    Public Shared Function MarkAsUnread(intMsgID As Integer) As Boolean
        Return Exec("UPDATE messages SET msgRead = ? WHERE msgID = ?", False, intMsgID)
    End Function

    ''' <summary>Removes the message for good, or else moves it to Deleted Items.</summary>
    Public Shared Function DeleteMsg(intMsgID As Integer, bolPermanently As Boolean) As Boolean
        If bolPermanently Then Return Exec("DELETE FROM messages WHERE msgID = ?", intMsgID)
        Return MoveMsg(intMsgID, OutlookFolders.DeletedItems)
    End Function

    Public Shared Function MoveMsg(intMsgID As Integer, intFolderID As Integer) As Boolean
        Return Exec("UPDATE messages SET msgFolder = ? WHERE msgID = ?", intFolderID, intMsgID)
    End Function

    Public Shared Function ChangeMsgFolder(intFolderID As Integer, intMsgID As Integer) As Boolean
        Return MoveMsg(intMsgID, intFolderID)
    End Function

    ''' <summary>Adds a read copy of a message to the folder.</summary>
    Public Shared Function CopyMsg(strFrom As String, strTo As String, strAttachment As String, intFolderID As Integer, strBody As String, strSubject As String) As Boolean
        Return Exec("INSERT INTO messages (msgFrom, msgTo, msgAttachment, msgFolder, msgBody, msgSubject, msgRead, msgRecieved, msgAccount) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)",
                    strFrom, strTo, strAttachment, intFolderID, strBody, strSubject, True, Now, strAccount)
    End Function

    ''' <summary>Saves an edited message (a draft) in the folder; bolSent stamps it as sent.</summary>
    Public Shared Function UpdateMessage(intMsgID As Integer, strTo As String, strAttachment As String, intFolderID As Integer, strBody As String, strSubject As String, bolSent As Boolean, strColor As String) As Boolean
        Return Exec("UPDATE messages SET msgTo = ?, msgAttachment = ?, msgFolder = ?, msgBody = ?, msgSubject = ?, msgSent = ?, msgColor = ? WHERE msgID = ?",
                    strTo, strAttachment, intFolderID, strBody, strSubject, If(bolSent, CObj(Now), Nothing), strColor, intMsgID)
    End Function

    ''' <summary>
    ''' Writes a message from the candidate into the folder (6 to send it); bolSent stamps it as sent.
    ''' With intMsgID above 0 it answers that message: a subject starting "Re:" marks it replied to,
    ''' any other marks it forwarded.
    ''' </summary>
    Public Shared Function ForwardMsg(intMsgID As Integer, strTo As String, strAttachment As String, intFolderID As Integer, strBody As String, strSubject As String, bolSent As Boolean, strColor As String) As Boolean
        If Not Exec("INSERT INTO messages (msgFrom, msgTo, msgAttachment, msgFolder, msgBody, msgSubject, msgRead, msgRecieved, msgSent, msgAccount, msgSize, msgColor) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                    strAccount, strTo, strAttachment, intFolderID, strBody, strSubject, True, Now, If(bolSent, CObj(Now), Nothing), strAccount, Len(strBody) \ 1024 + 1 & " KB", strColor) Then Return False
        If intMsgID <= 0 Then Return True
        If ("" & strSubject).Trim.StartsWith("Re:", StringComparison.OrdinalIgnoreCase) Then Return Exec("UPDATE messages SET msgIsReplayed = ? WHERE msgID = ?", True, intMsgID)
        Return Exec("UPDATE messages SET msgIsForwarded = ? WHERE msgID = ?", True, intMsgID)
    End Function

    ''' <summary>Forwards with the meeting attached as an iCalendar (.ics) file.</summary>
    Public Shared Function ForwardMsgAsICalendar(intMsgID As Integer, strTo As String, strAttachment As String, intFolderID As Integer, strBody As String, strSubject As String, bolSent As Boolean) As Boolean
        Return ForwardMsg(intMsgID, strTo, strAttachment & strSubject & ".ics;", intFolderID, strBody, strSubject, bolSent, "Black")
    End Function

    Public Shared Function FollowUpMsg(intMsgID As Integer, intFollowUp As Integer) As Boolean
        Return Exec("UPDATE messages SET msgfollowup_ID = ? WHERE msgID = ?", intFollowUp, intMsgID)
    End Function

    ''' <summary>Records that the message was printed (saved as a file).</summary>
    Public Shared Function PrintMsg(intMsgID As Integer) As Boolean
        Return Exec("UPDATE messages SET msgPrinted = ? WHERE msgID = ?", True, intMsgID)
    End Function

    Public Shared Function ShowAsConversation(bolShow As Boolean) As Boolean
        Return Exec("UPDATE options SET opt_ShowAsConversation = ? WHERE opt_ID = 0", bolShow)
    End Function
#End Region

#Region "Mail folders"
    ''' <summary>One folder, or all (parents first) for 0.</summary>
    Public Shared Function GetOutFolders(intFolderID As Integer) As DataTable
        Return Sel("SELECT * FROM folders WHERE ? IN (0, fld_ID) ORDER BY fld_ID", intFolderID)
    End Function

    ''' <summary>The search folders (True) or the other folders, one or all (0).</summary>
    Public Shared Function GetOutFoldersSearch(bolSearch As Boolean, intFolderID As Integer) As DataTable
        Return Sel("SELECT * FROM folders WHERE fld_Search = ? AND ? IN (0, fld_ID) ORDER BY fld_ID", bolSearch, intFolderID)
    End Function

    ''' <summary>Returns the new folder's ID.</summary>
    Public Shared Function InsertOutlookFolder(strName As String, intParentID As Integer, bolSearch As Boolean) As Integer
        Exec("INSERT INTO folders (fld_Name, fld_Parent, fld_img, fld_Search) VALUES (?, ?, 1, ?)", strName, intParentID, bolSearch)
        Return Sel("SELECT MAX(fld_ID) FROM folders").Rows(0)(0)
    End Function

    Public Shared Function RenameFolder(intFolderID As Integer, strName As String) As Boolean
        Return Exec("UPDATE folders SET fld_Name = ? WHERE fld_ID = ?", strName, intFolderID)
    End Function

    Public Shared Function MoveFolder(intFolderID As Integer, intParentID As Integer) As Boolean
        Return Exec("UPDATE folders SET fld_Parent = ? WHERE fld_ID = ?", intParentID, intFolderID)
    End Function

    ''' <summary>Deletes the folder for good, with its subfolders and messages.</summary>
    Public Shared Function DeleteOutFolder(intFolderID As Integer) As Boolean
        For Each row As DataRow In Sel("SELECT fld_ID FROM folders WHERE fld_Parent = ?", intFolderID).Rows
            DeleteOutFolder(row(0))
        Next
        Exec("DELETE FROM messages WHERE msgFolder = ?", intFolderID)
        Return Exec("DELETE FROM folders WHERE fld_ID = ?", intFolderID)
    End Function
#End Region

#Region "Contact folders and groups"
    Public Shared Function getFolders() As DataTable
        Return Sel("SELECT * FROM cfolders ORDER BY fld_id")
    End Function

    Public Shared Function getGroups() As DataTable
        Return Sel("SELECT * FROM cgroups ORDER BY grp_id")
    End Function

    Public Shared Function RenameContactFolder(intFolderID As Integer, strName As String) As Boolean
        Return Exec("UPDATE cfolders SET fld_name = ? WHERE fld_id = ?", strName, intFolderID)
    End Function

    ''' <summary>Deletes the folder for good, with its groups and contacts.</summary>
    Public Shared Function DeleteContactFolder(intFolderID As Integer) As Boolean
        For Each row As DataRow In Sel("SELECT cnt_id FROM contacts WHERE cnt_FolderID = ?", intFolderID).Rows
            DeleteData(row(0))
        Next
        Exec("DELETE FROM cgroups WHERE grp_fld_id = ?", intFolderID)
        Return Exec("DELETE FROM cfolders WHERE fld_id = ?", intFolderID)
    End Function

    Public Shared Function ChangeContactFolder(intContactID As Integer, intFolderID As Integer) As Boolean
        Return Exec("UPDATE contacts SET cnt_FolderID = ? WHERE cnt_id = ?", intFolderID, intContactID)
    End Function

    ''' <summary>Puts the contact in the group (0: none).</summary>
    Public Shared Function ChangeGroup(intContactID As Integer, intGroupID As Integer) As Boolean
        Return Exec("UPDATE contacts SET cnt_GroupID = ? WHERE cnt_id = ?", intGroupID, intContactID)
    End Function

    Public Shared Function ChangeGroupFolder(intGroupID As Integer, intFolderID As Integer) As Boolean
        Return Exec("UPDATE cgroups SET grp_fld_id = ? WHERE grp_id = ?", intFolderID, intGroupID)
    End Function

    ''' <summary>Deletes the group; its contacts stay, in no group.</summary>
    Public Shared Function deleteGroup(intGroupID As Integer) As Boolean
        Exec("UPDATE contacts SET cnt_GroupID = 0 WHERE cnt_GroupID = ?", intGroupID)
        Return Exec("DELETE FROM cgroups WHERE grp_id = ?", intGroupID)
    End Function
#End Region

#Region "Contacts"
    ''' <summary>The OutlookContacts fields, each stored in column cnt_ + name (HomePhone in cnt_HomePhon).</summary>
    Private Shared ReadOnly arrFields() As String = Split("FirstName MiddleName LastName Title SubSequent NickName Company JobTitle Notes HomeStreet HomePhone HomeFax HomeMobile BusinessPhone BusinessWebPage HomeWebPage ShowWebPageAs IM Spouse Birthday Anniversary Departmant Office JobDetail ManagerName AssistantManagerName TitleDetail SubsequentDetail FolderID GroupID")
    Private Shared ReadOnly arrColumns() As String = arrFields.Select(Function(f) "cnt_" & f.Replace("HomePhone", "HomePhon")).ToArray

    Private Shared Function FieldValues(objContact As OutlookContacts, ParamArray arrMore() As Object) As Object()
        Return arrFields.Select(Function(f) CallByName(objContact, f, CallType.Get)).Concat(arrMore).ToArray
    End Function

    ''' <summary>Replaces the contact's e-mail addresses with the object's.</summary>
    Private Shared Function SaveEmails(intContactID As Integer, objContact As OutlookContacts) As Boolean
        Exec("DELETE FROM emails WHERE eml_cnt_id = ?", intContactID)
        For Each objEmail As OutlookEmails In objContact.EmailAddress
            Exec("INSERT INTO emails (eml_cnt_id, eml_Email, eml_Default) VALUES (?, ?, ?)", intContactID, objEmail.Email, objEmail.Default)
        Next
        Return True
    End Function

    Public Shared Function GetAllContacts() As DataTable
        Return Sel("SELECT * FROM contacts ORDER BY cnt_id")
    End Function

    Public Shared Function GetByFolder(intFolderID As Integer) As DataTable
        Return Sel("SELECT * FROM contacts WHERE cnt_FolderID = ?", intFolderID)
    End Function

    Public Shared Function GetByGroup(intGroupID As Integer) As DataTable
        Return Sel("SELECT * FROM contacts WHERE cnt_GroupID = ?", intGroupID)
    End Function

    ''' <summary>The contacts whose first, middle or last name holds the text.</summary>
    Public Shared Function GetContactsByName(strFirstName As String, strMiddleName As String, strLastName As String) As DataTable
        Return Sel("SELECT * FROM contacts WHERE cnt_FirstName LIKE ? OR cnt_MiddleName LIKE ? OR cnt_LastName LIKE ?", "%" & strFirstName & "%", "%" & strMiddleName & "%", "%" & strLastName & "%")
    End Function

    ''' <summary>Fills the object with the contact and its e-mails; sets it to Nothing when there is no such contact.</summary>
    Public Shared Sub GetContact(intContactID As Integer, ByRef objContact As OutlookContacts)
        Dim tbl As DataTable = Sel("SELECT * FROM contacts WHERE cnt_id = ?", intContactID)
        If tbl Is Nothing OrElse tbl.Rows.Count = 0 Then
            objContact = Nothing
            Return
        End If
        For i As Integer = 0 To arrFields.Length - 1
            Dim objValue As Object = tbl.Rows(0)(arrColumns(i))
            CallByName(objContact, arrFields(i), CallType.Let, If(IsDBNull(objValue), Nothing, objValue))
        Next
        For Each row As DataRow In Sel("SELECT * FROM emails WHERE eml_cnt_id = ? ORDER BY eml_id", intContactID).Rows
            objContact.EmailAddress.Add(New OutlookEmails(row("eml_Email"), row("eml_Default")))
        Next
    End Sub

    Public Shared Function Add(objContact As OutlookContacts) As Boolean
        If Not Exec("INSERT INTO contacts (" & Join(arrColumns, ", ") & ") VALUES (" & Join(arrColumns.Select(Function(c) "?").ToArray, ", ") & ")", FieldValues(objContact)) Then Return False
        Return SaveEmails(Sel("SELECT MAX(cnt_id) FROM contacts").Rows(0)(0), objContact)
    End Function

    Public Shared Function UpdateContact(intContactID As Integer, objContact As OutlookContacts) As Boolean
        If Not Exec("UPDATE contacts SET " & Join(arrColumns, " = ?, ") & " = ? WHERE cnt_id = ?", FieldValues(objContact, intContactID)) Then Return False
        Return SaveEmails(intContactID, objContact)
    End Function

    ''' <summary>Deletes the contact and its e-mails.</summary>
    Public Shared Function DeleteData(intContactID As Integer) As Boolean
        Exec("DELETE FROM emails WHERE eml_cnt_id = ?", intContactID)
        Return Exec("DELETE FROM contacts WHERE cnt_id = ?", intContactID)
    End Function
#End Region

#Region "Options"
    Public Shared Function GetGeneralOptions(intOptionID As Integer) As DataTable
        Return Sel("SELECT * FROM options WHERE opt_ID = ?", intOptionID)
    End Function

    ''' <summary>Saves the notes view: 0 icons, 1 list, 2 list of the last seven days.</summary>
    Public Shared Function UpdateNotesView(intView As Integer) As Boolean
        Return Exec("UPDATE options SET opt_Notes_View = ? WHERE opt_ID = 0", intView)
    End Function

    ''' <summary>Saves the tasks view (a TasksView).</summary>
    Public Shared Function UpdateTasksView(intView As Integer) As Boolean
        Return Exec("UPDATE options SET opt_Tasks_View = ? WHERE opt_ID = 0", intView)
    End Function
#End Region

#Region "Notes"
    Public Shared Function GetAllNotes() As DataTable
        Return Sel("SELECT * FROM notes ORDER BY Note_ID")
    End Function

    Public Shared Function getNotesByText(strText As String) As DataTable
        Return Sel("SELECT * FROM notes WHERE Note_Text LIKE ?", "%" & strText & "%")
    End Function

    ''' <summary>The notes written after the date, newest first.</summary>
    Public Shared Function getNotesByOneWeek(dtFrom As Date) As DataTable
        Return Sel("SELECT * FROM notes WHERE Note_Date > ? ORDER BY Note_Date DESC", dtFrom)
    End Function

    Public Shared Function getNoteByNoteID(intNoteID As Integer) As DataTable
        Return Sel("SELECT * FROM notes WHERE Note_ID = ?", intNoteID)
    End Function

    Public Shared Function insertNote(strText As String, dtDate As Date, strDate As String) As Boolean
        Return Exec("INSERT INTO notes (Note_Text, Note_Date, Note_StrDate) VALUES (?, ?, ?)", strText, dtDate, strDate)
    End Function

    Public Shared Function UpdateNote(strText As String, dtDate As Date, strDate As String, intNoteID As Integer) As Boolean
        Return Exec("UPDATE notes SET Note_Text = ?, Note_Date = ?, Note_StrDate = ? WHERE Note_ID = ?", strText, dtDate, strDate, intNoteID)
    End Function

    Public Shared Function deleteNote(intNoteID As Integer) As Boolean
        Return Exec("DELETE FROM notes WHERE Note_ID = ?", intNoteID)
    End Function
#End Region

#Region "Tasks"
    Public Shared Function getAllTaks() As DataTable
        Return Sel("SELECT * FROM tasks ORDER BY Task_ID")
    End Function

    ''' <summary>The tasks starting after the date, newest first.</summary>
    Public Shared Function getTasksByOneWeek(dtFrom As Date) As DataTable
        Return Sel("SELECT * FROM tasks WHERE Task_StartDate > ? ORDER BY Task_StartDate DESC", dtFrom)
    End Function

    Public Shared Function getTaskByTaskID(intTaskID As Integer) As DataTable
        Return Sel("SELECT * FROM tasks WHERE Task_ID = ?", intTaskID)
    End Function

    ''' <summary>The status row: Status_Name (English), Status_NameAr.</summary>
    Public Shared Function getTaskStatesByID(intStatusID As Integer) As DataTable
        Return Sel("SELECT * FROM taskstatus WHERE Status_ID = ?", intStatusID)
    End Function

    Public Shared Function DeleteTask(intTaskID As Integer) As Boolean
        Return Exec("DELETE FROM tasks WHERE Task_ID = ?", intTaskID)
    End Function

    ''' <summary>Sets the status; a completed task gets today's completed date.</summary>
    Public Shared Function UpdateTaskStatus(intTaskID As Integer, intStatusID As Integer) As Boolean
        Return Exec("UPDATE tasks SET Task_StatusID = ?, Task_ModifiedDate = ?, Task_CompletedDate = ? WHERE Task_ID = ?",
                    intStatusID, Now, If(intStatusID = TaskStatus.Completed, CObj(Now), Nothing), intTaskID)
    End Function
#End Region

#Region "Calendar"
    ''' <summary>The day's appointments (column 5 the start time); the grid is not used.</summary>
    Public Shared Function getAppointments(objGrid As Object, dtDay As Date) As DataTable
        Return Sel("SELECT * FROM appointments WHERE app_StartDate >= ? AND app_StartDate < ?", dtDay.Date, dtDay.Date.AddDays(1))
    End Function

    ''' <summary>The day's meetings (column 6 the start time); the grid is not used.</summary>
    Public Shared Function getMeeting(objGrid As Object, dtDay As Date) As DataTable
        Return Sel("SELECT * FROM meetings WHERE meet_StartDate >= ? AND meet_StartDate < ?", dtDay.Date, dtDay.Date.AddDays(1))
    End Function

    Public Shared Function getOneMeeting(intMeetingID As Integer) As DataTable
        Return Sel("SELECT * FROM meetings WHERE meet_ID = ?", intMeetingID)
    End Function

    Public Shared Function NewMeeting(strTo As String, strSubject As String, strLocation As String, dtStart As Date, dtEnd As Date, strStartTime As String, strEndTime As String, strMessage As String, intState As Integer, intHighImportance As Integer) As Boolean
        Return Exec("INSERT INTO meetings (meet_To, meet_Subject, meet_Location, meet_StartDate, meet_EndDate, meet_StartTime, meet_EndTime, meet_Message, meet_State, meet_High_Importance) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                    strTo, strSubject, strLocation, dtStart, dtEnd, strStartTime, strEndTime, strMessage, intState, intHighImportance)
    End Function

    Public Shared Function UpdateMeeting(intMeetingID As Integer, strTo As String, strSubject As String, strLocation As String, dtStart As Date, dtEnd As Date, strStartTime As String, strEndTime As String, strMessage As String, intHighImportance As Integer) As Boolean
        Return Exec("UPDATE meetings SET meet_To = ?, meet_Subject = ?, meet_Location = ?, meet_StartDate = ?, meet_EndDate = ?, meet_StartTime = ?, meet_EndTime = ?, meet_Message = ?, meet_High_Importance = ? WHERE meet_ID = ?",
                    strTo, strSubject, strLocation, dtStart, dtEnd, strStartTime, strEndTime, strMessage, intHighImportance, intMeetingID)
    End Function

    Public Shared Function DeleteMeeting(intMeetingID As Integer) As Boolean
        Return Exec("DELETE FROM meetings WHERE meet_ID = ?", intMeetingID)
    End Function
#End Region

    ''' <summary>Opens the file with the program that handles it.</summary>
    Public Shared Sub ShellExecute(strPath As String)
        Process.Start(strPath)
    End Sub

End Class

''' <summary>A contact as the contact forms fill it; GetContact reads one back.</summary>
Public Class OutlookContacts
    Public FirstName, MiddleName, LastName, Title, SubSequent, NickName, Company, JobTitle, Notes, HomeStreet, HomePhone, HomeFax,
        HomeMobile, BusinessPhone, BusinessWebPage, HomeWebPage, ShowWebPageAs, IM, Spouse, Departmant, Office, JobDetail,
        ManagerName, AssistantManagerName, TitleDetail, SubsequentDetail As String
    Public Birthday, Anniversary As Date
    Public FolderID, GroupID As Integer
    Public EmailAddress As New List(Of OutlookEmails)
End Class

Public Class OutlookEmails
    Public Email As String, [Default] As Boolean

    Public Sub New(strEmail As String, bolDefault As Boolean)
        Email = strEmail : [Default] = bolDefault
    End Sub
End Class

Public Enum eMessageState
    [New]
    Update
    Reply
    Forwared
End Enum

''' <summary>The msgfollowup_ID values (a null or 0 counts as FollowUpClear).</summary>
Public Enum FollowUpMessage
    FollowUpClear = 1
    FollowUpToday
    FollowUpTomorow
    FollowUpThisWeek
    FollowUpNextWeek
    FollowUpWithoutDate
    FollowUpSpecial
End Enum

''' <summary>Indexes in the message list's image list.</summary>
Public Enum MessageImages
    imgFollowupClear = 3
    imgRead
    imgUnRead
    imgFollowupToday
    imgFollowupTomorrow
    imgFollowupNextWeek
End Enum

''' <summary>Columns of the message list.</summary>
Public Enum OUTLOOKMESSAGE
    followUp = 2
End Enum

''' <summary>Mail folder IDs (fld_ID); IDs up to Contacts are the account roots.</summary>
Public Enum OutlookFolders
    Contacts = 3
    Inbox
    Outbox
    SentItems
    DeletedItems
    Drafts
    JunkEmail
End Enum
