Public Class OutlookArabicTests

    Private frmOutlook As frmOutLookMainSimulator
    Private lstFormsBefore As List(Of Form)

    ''' <summary>
    ''' Builds the Arabic Outlook database from src/DB/outlook_schema.sql and outlook_ar.sql and points the
    ''' simulator at it, as Part_45's StartPart does; then opens the main window for an Arabic candidate.
    ''' </summary>
    <SetUp>
    Public Sub OpenOutlook()
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "outlook_ar_tests.accdb")
        MakeDbFromScripts(strPath, "outlook_schema.sql", "outlook_ar.sql")
        strGlobalOutlookDNS = strProvider & strPath
        objGlobalCandidate = New Candidate() With {.CAN_Language = Language.Arabic}
        AnswerMessages(DialogResult.Yes)
        lstFormsBefore = Application.OpenForms.Cast(Of Form).ToList
        frmOutlook = Global.AlbeTia.My.MyProject.Forms.frmOutLookMainSimulator
        frmOutlook.Show()
    End Sub

    <TearDown>
    Public Sub CloseOutlook()
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).Except(lstFormsBefore).ToList
            frmOpen.Dispose()
        Next
        frmOutlook.Dispose()
        Global.AlbeTia.My.MyProject.Forms.frmFolder.Dispose()
        Global.AlbeTia.My.MyProject.Forms.frmNewOutlookFolder.Dispose()
        Global.AlbeTia.My.MyProject.Forms.frmEditProperties.Dispose()
        bolGetAllContact = True
        bolSetSearchContact = True
    End Sub

    ''' <summary>Once frmDialog shows (a modal dialog the next step opens), does what the candidate does in it.</summary>
    Private Sub WhenShown(ByVal frmDialog As Form, ByVal actCandidate As Action)
        Dim tmrWait As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler tmrWait.Tick, Sub()
                                     If Not frmDialog.Visible Then Exit Sub
                                     tmrWait.Dispose()
                                     actCandidate()
                                 End Sub
    End Sub

    Private Function Folder(ByVal strName As String) As DataRow
        Return OutlookDB.GetOutFolders(0).Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("fld_Name") = strName)
    End Function

    Private Function SelectNode(ByVal intFolderID As Integer) As TreeNode
        frmOutlook.treeViewMailFolders.SelectedNode = AllNodes(frmOutlook.treeViewMailFolders.Nodes).First(Function(n) n.Tag = intFolderID)
        Return frmOutlook.treeViewMailFolders.SelectedNode
    End Function

    Private Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Private Function AllControls(ByVal ctlParent As Control) As IEnumerable(Of Control)
        Return ctlParent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Sub SelectMessage(ByVal intMsgID As Integer)
        frmOutlook.lstViewMessages.Items.Cast(Of ListViewItem).First(Function(i) i.Tag = intMsgID).Selected = True
    End Sub

    <Test>
    Public Sub AFolderIsCreatedRenamedAndDeletedFromTheFolderMenus()
        SelectNode(OutlookFolders.Inbox)
        Dim frmNew As frmFolder = Global.AlbeTia.My.MyProject.Forms.frmFolder
        WhenShown(frmNew, Sub()
                              frmNew.txtName.Text = "Projects"
                              frmNew.btnOK.PerformClick()
                          End Sub)
        frmOutlook.cmnuItemNewFolder.PerformClick()
        Dim rowNew As DataRow = Folder("Projects")
        Assert.AreEqual(CInt(OutlookFolders.Inbox), rowNew("fld_Parent"))
        Assert.AreEqual("Projects", SelectNode(rowNew("fld_ID")).Text, "the tree shows the new folder")

        Dim frmName As frmNewOutlookFolder = Global.AlbeTia.My.MyProject.Forms.frmNewOutlookFolder
        WhenShown(frmName, Sub()
                               frmName.txtFolderName.Text = "Work"
                               frmName.btnOK.PerformClick()
                           End Sub)
        frmOutlook.cmnuItemRenameFolder.PerformClick()
        Assert.AreEqual("Work", SelectNode(rowNew("fld_ID")).Text)

        ' Deleting moves the folder to Deleted Items; deleting it there removes it for good.
        frmOutlook.tsMailDeleteFolder.PerformClick()
        Assert.AreEqual(CInt(OutlookFolders.DeletedItems), Folder("Work")("fld_Parent"))
        SelectNode(rowNew("fld_ID"))
        frmOutlook.tsMailDeleteFolder.PerformClick()
        Assert.IsNull(Folder("Work"))
        Assert.AreEqual(2, MessageTexts.Count)
        StringAssert.Contains("العناصر المحذوفة", MessageTexts(0))
        StringAssert.Contains("نهائيا", MessageTexts(1))
    End Sub

    <Test>
    Public Sub AMessageIsMarkedReadThenUnreadAndDeletedFromTheMessageMenu()
        SelectNode(OutlookFolders.Inbox)
        SelectMessage(35)
        frmOutlook.cmnuItemMarkAsRead.PerformClick()
        Assert.IsTrue(OutlookDB.GetOneMessage(35).Rows(0)("msgRead"))
        SelectMessage(35)
        frmOutlook.cmnuItemMarkAsUnread.PerformClick()
        Assert.IsFalse(OutlookDB.GetOneMessage(35).Rows(0)("msgRead"))

        ' Deleting moves the message to Deleted Items; deleting it there removes it for good.
        SelectMessage(34)
        frmOutlook.cmnuItemDeleteMessage.PerformClick()
        Assert.AreEqual(CInt(OutlookFolders.DeletedItems), OutlookDB.GetOneMessage(34).Rows(0)("msgFolder"))
        Assert.IsFalse(frmOutlook.lstViewMessages.Items.Cast(Of ListViewItem).Any(Function(i) i.Tag = 34))
        SelectNode(OutlookFolders.DeletedItems)
        SelectMessage(34)
        frmOutlook.cmnuItemDeleteMessage.PerformClick()
        Assert.AreEqual(0, OutlookDB.GetOneMessage(34).Rows.Count)
        Assert.AreEqual(2, MessageTexts.Count)
    End Sub

    <Test>
    Public Sub ANewMessageIsSentToSentItemsWithItsAttachment()
        Dim frmNew As New frmCreateMessageSimulator(eMessageState.New)
        frmNew.Show()
        frmNew.txtTo.Text = "assistant@org.example"
        frmNew.txtSubject.Text = "Reminder"
        frmNew.rtbMessageBody.Text = "Good morning"
        frmNew.AddAttachment(IO.Path.Combine(strArabicFolderPath, "المجمع العربي.docx"))
        Click(frmNew, "btnSendEmail")

        Dim rowSent As DataRow = OutlookDB.GetOneMessageByTo("assistant@org.example").Rows(0)
        Assert.AreEqual({CObj(CInt(OutlookFolders.SentItems)), "Reminder", "Good morning", IO.Path.Combine(strArabicFolderPath, "المجمع العربي.docx") & ";"},
                        {rowSent("msgFolder"), rowSent("msgSubject"), rowSent("msgBody"), rowSent("msgAttachment")})
        Assert.IsTrue(frmNew.IsDisposed, "the message window closes once sent")
        Assert.AreEqual(0, MessageTexts.Count)
    End Sub

    <Test>
    Public Sub ReplyingToAnOpenedMessageMarksItReplied()
        ' As the list's double-click does: the message to answer, then its window.
        intMessageID = 34
        Dim frmOpen As New frmOpenMessageSimulator(OutlookFolders.Inbox, 34)
        frmOpen.btnReply.PerformClick()
        Dim frmReply As frmCreateMessageSimulator = Application.OpenForms.OfType(Of frmCreateMessageSimulator).Single
        Click(frmReply, "btnSendEmail")

        Assert.IsTrue(OutlookDB.GetOneMessage(34).Rows(0)("msgIsReplayed"))
        Dim rowSent As DataRow = OutlookDB.GetOneMessageByTo("info@academy.example").Rows(0)
        Assert.AreEqual({CObj(CInt(OutlookFolders.SentItems)), "Re: طلب السيرة الذاتية"}, {rowSent("msgFolder"), rowSent("msgSubject")})
    End Sub

    Private Function NewContact(ByVal intClassification As Integer) As frmCreateNewContactsSimulator
        strEditCase = "New"
        intFolderID = 1
        intGroupID = 0
        Dim frmContact As frmCreateNewContactsSimulator = Global.AlbeTia.My.MyProject.Forms.frmCreateNewContactsSimulator
        frmContact.Show()
        frmContact.txtFirst.Text = "Omar"
        frmContact.txtLast.Text = "Saleh"
        frmContact.AddEmailsList("omar@mail.example", True)
        frmContact.comCalsification.SelectedIndex = intClassification
        Return frmContact
    End Function

    <Test>
    Public Sub ANewContactIsSavedWithItsEmailAndListed()
        Click(NewContact(0), "btnSaveAndClose")

        Dim rowSaved As DataRow = OutlookDB.GetAllContacts().Rows.Cast(Of DataRow).Single(Function(r) r("cnt_FirstName") = "Omar")
        Assert.AreEqual("Saleh", rowSaved("cnt_LastName"))
        Dim objContact As New OutlookContacts
        OutlookDB.GetContact(rowSaved("cnt_id"), objContact)
        Assert.AreEqual({"omar@mail.example"}, objContact.EmailAddress.Where(Function(m) m.Default).Select(Function(m) m.Email).ToArray())
        Assert.AreEqual("kryptonPageContacts", frmOutlook.kryptonNavigatorMain.SelectedPage.Name, "the contacts are shown again")
        Assert.IsTrue(AllControls(frmOutlook.pnlListViewMessages).Any(Function(c) c.Text.Contains("Omar")), "with the new contact's card")
        Assert.AreEqual(0, MessageTexts.Count)
    End Sub

    <Test>
    Public Sub AContactWithoutAClassificationIsNotSaved()
        Dim intBefore As Integer = OutlookDB.GetAllContacts().Rows.Count
        Dim frmContact = NewContact(-1)
        Click(frmContact, "btnSaveAndClose")
        Assert.AreEqual(intBefore, OutlookDB.GetAllContacts().Rows.Count)
        Assert.IsTrue(frmContact.Visible, "the form stays open with what was typed")
        Assert.AreEqual(1, MessageTexts.Count, "the candidate is told to pick a classification")
    End Sub

    <Test>
    Public Sub AFlaggedMessageKeepsItsFlagAndBlockingItsSenderMovesHisMessagesToJunk()
        OutlookDB.CopyMsg("asem@academy.example", "trainee@mail.example", Nothing, OutlookFolders.Inbox, "", "متابعة")
        SelectNode(OutlookFolders.SentItems)
        SelectNode(OutlookFolders.Inbox)
        SelectMessage(34)
        frmOutlook.cmsHomeTagsFollowUp.Items(1).Select()
        frmOutlook.cmsHomeTagsFollowUp.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmOutlook.cmsHomeTagsFollowUp, {EventArgs.Empty})
        Assert.AreEqual(CInt(FollowUpMessage.FollowUpTomorow), OutlookDB.GetOneMessage(34).Rows(0)("msgfollowup_ID"))

        SelectMessage(35)
        frmOutlook.ToolStripcmsHomeCleanJunk1.PerformClick()
        Dim arrAsem = OutlookDB.getMessages(9).Rows.Cast(Of DataRow).Where(Function(r) r("msgFrom") = "asem@academy.example")
        Assert.AreEqual(2, arrAsem.Count, "both of the sender's messages are in Junk")
        Assert.AreEqual(CInt(OutlookFolders.Inbox), OutlookDB.GetOneMessage(34).Rows(0)("msgFolder"), "another sender's stays")
        Assert.IsFalse(frmOutlook.lstViewMessages.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "asem@academy.example"))
        Assert.AreEqual(1, MessageTexts.Count)
        StringAssert.Contains("asem@academy.example", MessageTexts(0))
    End Sub

    <Test>
    Public Sub AMeetingIsSentAndAnAppointmentSavedFromTheCalendarButtons()
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageCalendar")
        Click(frmOutlook, "btnNewMeeting")
        Dim frmMeeting As frmCreateNewMeeting = Application.OpenForms.OfType(Of frmCreateNewMeeting).Single
        frmMeeting.txtTo.Text = "asem@academy.example"
        frmMeeting.txtSubject.Text = "Plan"
        frmMeeting.txtLocation.Text = "Hall"
        frmMeeting.rtbMeetingDetail.Text = "Next term"
        Click(frmMeeting, "btnSendEmail")
        Dim rowMeeting As DataRow = OutlookDB.getMeeting(Nothing, frmMeeting.dtpStart.Value).Rows.Cast(Of DataRow).Single(Function(r) r("meet_Subject") = "Plan")
        Assert.AreEqual({"asem@academy.example", "Hall", "Next term"}, {rowMeeting("meet_To"), rowMeeting("meet_Location"), rowMeeting("meet_Message")})
        Dim rowSent As DataRow = OutlookDB.GetOneMessageByTo("asem@academy.example").Rows(0)
        Assert.AreEqual({CObj(CInt(OutlookFolders.SentItems)), "Plan"}, {rowSent("msgFolder"), rowSent("msgSubject")})
        Assert.IsTrue(frmMeeting.IsDisposed, "the meeting window closes once sent")

        Click(frmOutlook, "btnNewAppointment")
        Dim frmAppointment As frmCreateNewAppointment = Application.OpenForms.OfType(Of frmCreateNewAppointment).Single
        frmAppointment.txtSubject.Text = "Visit"
        frmAppointment.txtLocation.Text = "Library"
        frmAppointment.btnSave.PerformClick()
        Dim rowAppointment As DataRow = OutlookDB.getAppointments(Nothing, frmAppointment.dtpStart.Value).Rows.Cast(Of DataRow).Single(Function(r) r("app_Subject") = "Visit")
        Assert.AreEqual({"Library", "8:00 ص", "9:00 ص"}, {rowAppointment("app_Location"), rowAppointment("app_StartTime"), rowAppointment("app_EndTime")})
        Assert.AreEqual(0, MessageTexts.Count)
    End Sub

    <Test>
    Public Sub ANoteIsSavedWhenItsWindowClosesAndShownAmongTheNotes()
        frmOutlook.tsmNotes.PerformClick()
        Click(frmOutlook, "btnNewNote")
        Dim frmNote As frmNotes = Global.AlbeTia.My.MyProject.Forms.frmNotes
        frmNote.txtNoteText.Text = "Call the trainer"
        frmNote.Close()
        Assert.AreEqual("Call the trainer", OutlookDB.GetAllNotes().Rows.Cast(Of DataRow).Last()("Note_Text"))
        Assert.IsTrue(AllControls(frmOutlook.pnlListViewMessages).Any(Function(c) c.Text = "Call the trainer"), "with the new note's tile")
    End Sub

    <Test>
    Public Sub ATaskIsSavedWithItsStatusFromTheNewTaskButton()
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageTasks")
        Click(frmOutlook, "btnNewTask")
        Dim frmTask As frmCreateNewTasks = Application.OpenForms.OfType(Of frmCreateNewTasks).Single
        frmTask.txtSubject.Text = "Prepare slides"
        frmTask.dtpDue.Value = frmTask.dtpStart.Value.AddDays(3)
        frmTask.cmbStatus.SelectedIndex = 1
        frmTask.btnSave.PerformClick()
        Dim rowTask As DataRow = OutlookDB.getAllTaks().Rows.Cast(Of DataRow).Last()
        Assert.AreEqual({"Prepare slides", CObj(2), frmTask.dtpStart.Value.Date.AddDays(3)}, {rowTask("Task_Subject"), rowTask("Task_StatusID"), rowTask("Task_DueDate")})
        Assert.IsTrue(frmTask.IsDisposed, "the task window closes once saved")
    End Sub

    <Test>
    Public Sub TheLastSevenDaysTaskViewListsATaskStartedTwoDaysAgoInASaudiCulture()
        Assert.IsTrue(OutlookDB.NewTask("Review the plan", Date.Today.AddDays(-2), Date.Today, 1))
        Dim culBefore As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ar-SA")
        Try
            frmOutlook.LoadTasksList(True)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culBefore
        End Try
        Dim ucTasks As UserControlHomeTasksListTasks_Ar = frmOutlook.pnlListViewMessages.Controls.OfType(Of UserControlHomeTasksListTasks_Ar).Single
        Assert.AreEqual({"Review the plan"}, ucTasks.lstvTask.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
    End Sub

    <Test>
    Public Sub TheMoveFolderMenuMovesTheSelectedMessageToTheFolderPickedInItsDialog()
        SelectNode(OutlookFolders.Inbox)
        SelectMessage(35)
        frmOutlook.tsMailMoveFolder.PerformClick()
        Dim frmMove As frmEdit = Global.AlbeTia.My.MyProject.Forms.frmEdit
        frmMove.treeFolders.SelectedNode = AllNodes(frmMove.treeFolders.Nodes).First(Function(n) n.Tag = CInt(OutlookFolders.Drafts))
        frmMove.btnOK.PerformClick()
        Assert.AreEqual(CInt(OutlookFolders.Drafts), OutlookDB.GetOneMessage(35).Rows(0)("msgFolder"))
        Assert.IsTrue(frmMove.IsDisposed, "the dialog closes")
    End Sub

    <Test>
    Public Sub TheFolderPropertiesShowWhereTheFolderIsAndItsItemCounts()
        SelectNode(OutlookFolders.Inbox)
        Dim frmProperties As frmEditProperties = Global.AlbeTia.My.MyProject.Forms.frmEditProperties
        Dim arrShown As String() = Nothing
        WhenShown(frmProperties, Sub()
                                     arrShown = {frmProperties.lblLocationValue.Text, frmProperties.lblItemsValue.Text}
                                     frmProperties.btnOK.PerformClick()
                                 End Sub)
        frmOutlook.tsMailProperties.PerformClick()
        Assert.AreEqual("Outlook", arrShown(0))
        StringAssert.IsMatch("^4 \(.*: 3\)$", arrShown(1), "four messages, three unread")
    End Sub

    Private Function ContactCards() As IEnumerable(Of UserControlHomeContactDetailButtons2)
        Return AllControls(frmOutlook.pnlListViewMessages).OfType(Of UserControlHomeContactDetailButtons2)()
    End Function

    <Test>
    Public Sub TheContactsSearchBoxListsOnlyTheMatchingContact()
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageContacts")
        frmOutlook.txtSearch.Text = "النجار"
        Assert.AreEqual({"32"}, ContactCards().Select(Function(c) c.lblHome_Contacts_Details_Info6.Text).ToArray())
    End Sub

    <Test>
    Public Sub AContactIsDeletedOnceTheCandidateConfirms()
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageContacts")
        Dim lblName As Label = ContactCards().First(Function(c) c.lblHome_Contacts_Details_Info6.Text = "31").lblHome_Contacts_Details_Info_Header
        lblName.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lblName, {EventArgs.Empty})
        Click(frmOutlook, "btnHomeContactDelete")
        Dim objContact As New OutlookContacts
        OutlookDB.GetContact(31, objContact)
        Assert.IsNull(objContact)
        Assert.AreEqual({"32", "33"}, ContactCards().Select(Function(c) c.lblHome_Contacts_Details_Info6.Text).ToArray())
        Assert.AreEqual(1, MessageTexts.Count, "the candidate was asked to confirm")
    End Sub

    <Test>
    Public Sub AContactsFolderTheCandidateAddedListsItsOwnContacts()
        OutlookDB.InsertContactFolder("العمل", 1)
        Dim intWork As Integer = OutlookDB.getFolders().Rows.Cast(Of DataRow).Single(Function(r) r("fld_name") = "العمل")("fld_id")
        OutlookDB.ChangeContactFolder(33, intWork)
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageContacts")
        frmOutlook.trContactsFolders.SelectedNode = AllNodes(frmOutlook.trContactsFolders.Nodes).First(Function(n) n.Tag = intWork)
        Assert.AreEqual({"33"}, ContactCards().Select(Function(c) c.lblHome_Contacts_Details_Info6.Text).ToArray())
    End Sub

    <Test>
    Public Sub AContactWithoutAnEmailOpensWithItsOtherFields()
        OutlookDB.Add(New OutlookContacts With {.FirstName = "Omar", .Departmant = "Sales", .FolderID = 2})
        strEditCase = "Edit"
        intContactID = OutlookDB.GetAllContacts().Rows.Cast(Of DataRow).Last()("cnt_id")
        Dim frmContact As frmCreateNewContactsSimulator = Global.AlbeTia.My.MyProject.Forms.frmCreateNewContactsSimulator
        frmContact.Show()
        Assert.AreEqual({"Sales", "2"}, {frmContact.txtBDept.Text, CStr(intFolderID)})
        Assert.AreEqual(0, MessageTexts.Count)
    End Sub

    <Test>
    Public Sub AnInstalledFontTypedInTheFontBoxIsTaken()
        Dim frmContact As frmCreateNewContactsSimulator = NewContact(0)
        Assert.AreEqual(FontFamily.GenericSansSerif.Name, LeaveFontBox(frmContact, FontFamily.GenericSansSerif.Name))
    End Sub

    <Test>
    Public Sub AnAppointmentDoubleClickedInTheDayGridOpensInTheAppointmentForm()
        OutlookDB.NewAppointment("Visit", "Library", Date.Today, Date.Today, "8:00 ص", "9:00 ص")
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageCalendar")
        ' In the day grid row 18 is labelled 8 AM and holds the appointment.
        Dim grdDay As DataGridView = frmOutlook.pnlListViewMessages.Controls.OfType(Of UserControlCalendar).Single.kryDGVCalendar
        grdDay.Rows(18).Cells(1).Selected = True
        grdDay.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grdDay, {New DataGridViewCellEventArgs(1, 18)})
        Assert.AreEqual({"Visit"}, Application.OpenForms.OfType(Of frmCreateNewAppointment).Select(Function(f) f.txtSubject.Text).ToArray())
        Assert.IsFalse(Application.OpenForms.OfType(Of frmCreateNewMeeting).Any, "no meeting form opens for it")
    End Sub

    <Test>
    Public Sub SaveAsWritesTheSelectedMessagesTextToTheChosenFile()
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "message_ar.txt")
        IO.File.Delete(strPath)
        SelectNode(OutlookFolders.Inbox)
        frmOutlook.lstViewMessages.SelectedItems.Clear()
        SelectMessage(34)
        ShowFileTab(frmOutlook)
        SaveAsWhenShown(strPath)
        Click(frmOutlook, "btnSaveAs")
        Assert.AreEqual(OutlookDB.GetOneMessage(34).Rows(0)("msgBody"), IO.File.ReadAllText(strPath))
    End Sub

    <Test>
    Public Sub SaveAsOfAnOpenedMessageWritesItsTextToTheChosenFile()
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "open_message_ar.txt")
        IO.File.Delete(strPath)
        Dim frmOpen As New frmOpenMessageSimulator(OutlookFolders.Inbox, 35)
        ShowFileTab(frmOpen)
        SaveAsWhenShown(strPath)
        Click(frmOpen, "btnSaveAs")
        Assert.AreEqual(OutlookDB.GetOneMessage(35).Rows(0)("msgBody"), IO.File.ReadAllText(strPath))
    End Sub

End Class
