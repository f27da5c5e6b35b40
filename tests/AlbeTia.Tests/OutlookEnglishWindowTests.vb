Imports System.IO

''' <summary>
''' The English Outlook window (Part_120's) on the seeded English database: its own folder and message handlers, driven
''' through its menus as the candidate would.
''' </summary>
Public Class OutlookEnglishWindowTests

    Private frmOutlook As frmOutLookMainSimulator_En

    ''' <summary>Builds the database from src/DB/outlook_schema.sql and outlook_en.sql, points the window at it as Part_120 does and opens the window.</summary>
    <SetUp>
    Public Sub OpenTheWindowOnTheSeededDatabase()
        Dim strPath As String = Path.Combine(Path.GetTempPath(), "outlook_en_tests.accdb")
        MakeDbFromScripts(strPath, "outlook_schema.sql", "outlook_en.sql")
        strGlobalOutlookDNS = strProvider & strPath
        objGlobalCandidate = New Candidate("K1", "", Language.English, Level.Beginner)
        AnswerMessages(DialogResult.Yes)
        frmOutlook = Global.AlbeTia.My.MyProject.Forms.frmOutLookMainSimulator_En
        frmOutlook.Show()
    End Sub

    <TearDown>
    Public Sub CloseTheWindow()
        frmOutlook.Dispose()
        ' The window reports a fault of its handlers in a message "<handler number>:<error>".
        Assert.IsFalse(MessageTexts.Any(Function(t) t Like "#*:*"), String.Join(vbLf, MessageTexts))
    End Sub

    Private Function Folder(intFolderID As Integer) As DataRow
        Return OutlookDB.GetOutFolders(intFolderID).Rows.Cast(Of DataRow).FirstOrDefault()
    End Function

    Private Function Message(intMessageID As Integer) As DataRow
        Return OutlookDB.GetOneMessage(intMessageID).Rows.Cast(Of DataRow).FirstOrDefault()
    End Function

    ''' <summary>Selects the folder's node in the mail folders tree.</summary>
    Private Sub SelectFolder(intFolderID As Integer)
        frmOutlook.treeViewMailFolders.SelectedNode = FindNode(frmOutlook.treeViewMailFolders.Nodes, intFolderID)
    End Sub

    Private Function FindNode(nodes As TreeNodeCollection, intFolderID As Integer) As TreeNode
        For Each nod As TreeNode In nodes
            If nod.Tag = intFolderID Then Return nod
            If FindNode(nod.Nodes, intFolderID) IsNot Nothing Then Return FindNode(nod.Nodes, intFolderID)
        Next
        Return Nothing
    End Function

    ''' <summary>Selects only the message in the list (the window previews it).</summary>
    Private Sub SelectMessage(intMessageID As Integer)
        For Each itm As ListViewItem In frmOutlook.lstViewMessages.Items
            itm.Selected = itm.Tag = intMessageID
        Next
    End Sub

    ''' <summary>When the dialog T shows, types strName into its name box and presses its OK.</summary>
    Private Sub AnswerDialog(Of T As Form)(objNameBox As Func(Of T, TextBox), strName As String)
        Dim tmrDialog As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler tmrDialog.Tick, Sub()
                                       Dim frmDialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
                                       If frmDialog Is Nothing Then Exit Sub
                                       tmrDialog.Dispose()
                                       objNameBox(frmDialog).Text = strName
                                       frmDialog.AcceptButton.PerformClick()
                                   End Sub
    End Sub

    <Test>
    Public Sub AMailFolderIsCreatedRenamedMovedToDeletedItemsThenDeleted()
        SelectFolder(OutlookFolders.Inbox)
        AnswerDialog(Of frmFolder)(Function(f) f.txtName, "Work")
        frmOutlook.cmnuItemNewFolder.PerformClick()
        Dim intWork As Integer = OutlookDB.GetOutFolders(0).Rows.Cast(Of DataRow).Single(Function(r) r("fld_Name") = "Work")("fld_ID")
        Assert.AreEqual(CInt(OutlookFolders.Inbox), Folder(intWork)("fld_Parent"))

        SelectFolder(intWork)
        AnswerDialog(Of frmNewOutlookFolder)(Function(f) f.txtFolderName, "Jobs")
        frmOutlook.cmnuItemRenameFolder.PerformClick()
        Assert.AreEqual("Jobs", Folder(intWork)("fld_Name"))

        SelectFolder(intWork)
        frmOutlook.tsMailDeleteFolder.PerformClick()
        Assert.AreEqual(CInt(OutlookFolders.DeletedItems), Folder(intWork)("fld_Parent"), "a folder elsewhere goes to Deleted Items")
        SelectFolder(intWork)
        frmOutlook.tsMailDeleteFolder.PerformClick()
        Assert.IsNull(Folder(intWork), "a folder in Deleted Items is deleted for good")
        Assert.AreEqual(2, MessageTexts.Count, "each delete asked first")
    End Sub

    <Test>
    Public Sub TheAccountsFoldersAreNeitherRenamedNorDeleted()
        SelectFolder(OutlookFolders.Inbox)
        AnswerMessages(DialogResult.OK)
        AnswerDialog(Of frmNewOutlookFolder)(Function(f) f.txtFolderName, "Mail")
        frmOutlook.cmnuItemRenameFolder.PerformClick()
        frmOutlook.tsMailDeleteFolder.PerformClick()
        Assert.AreEqual("Inbox", Folder(OutlookFolders.Inbox)("fld_Name"))
        Assert.AreEqual(2, Folder(OutlookFolders.Inbox)("fld_Parent"))
        Assert.AreEqual({objGlobalKeys.GetKey(28, EVVENIXLanguage.Nothing).Replace("###", vbCr)}, MessageTexts, "the rename is refused; the delete asks nothing")
    End Sub

    <Test>
    Public Sub AMessageIsPreviewedMarkedReadAndDeletedAndDeletedItemsIsEmptied()
        SelectMessage(33)
        Assert.AreEqual("Academy monthly newsletter", frmOutlook.lblSubject.Text)
        frmOutlook.cmnuItemMarkAsRead.PerformClick()
        Assert.IsTrue(Message(33)("msgRead"))
        SelectMessage(33)
        frmOutlook.cmnuItemMarkAsUnread.PerformClick()
        Assert.IsFalse(Message(33)("msgRead"))

        SelectMessage(33)
        frmOutlook.cmnuItemDeleteMessage.PerformClick()
        Assert.AreEqual(CInt(OutlookFolders.DeletedItems), Message(33)("msgFolder"))
        Assert.IsFalse(frmOutlook.lstViewMessages.Items.Cast(Of ListViewItem).Any(Function(i) i.Tag = 33))

        ' Deleted Items, with no message selected: emptying it deletes its messages for good.
        SelectFolder(OutlookFolders.SentItems)
        SelectFolder(OutlookFolders.DeletedItems)
        frmOutlook.lstViewMessages.SelectedItems.Clear()
        frmOutlook.tsMailEmptyItems.PerformClick()
        Assert.IsNull(Message(33))
        Assert.AreEqual(0, frmOutlook.lstViewMessages.Items.Count)
    End Sub

    <Test>
    Public Sub AMeetingSentAtTenAMShowsInTheDayGrid()
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageCalendar")
        Click(frmOutlook, "btnNewMeeting")
        Dim frmMeeting As frmCreateNewMeeting_En = Application.OpenForms.OfType(Of frmCreateNewMeeting_En).Single
        frmMeeting.txtTo.Text = "saeed@academy.example"
        frmMeeting.txtSubject.Text = "Plan"
        frmMeeting.txtLocation.Text = "Hall"
        frmMeeting.cmbStartTime.SelectedItem = "10:00 AM"
        Click(frmMeeting, "btnSendEmail")
        ' In the day grid row 22 is labelled 10 AM; a meeting at that hour takes the row under it.
        Dim grdDay As DataGridView = frmOutlook.pnlListViewMessages.Controls.OfType(Of UserControlCalendar).Single.kryDGVCalendar
        Assert.AreEqual({"10", "Plan Hall"}, {"" & grdDay.Rows(22).Cells(0).Value, "" & grdDay.Rows(23).Cells(1).Value})
    End Sub

    Private Function ContactCards(ctlParent As Control) As IEnumerable(Of UserControlHomeContactDetailButtons2_En)
        Return ctlParent.Controls.OfType(Of UserControlHomeContactDetailButtons2_En).Concat(ctlParent.Controls.Cast(Of Control).SelectMany(Function(c) ContactCards(c)))
    End Function

    <Test>
    Public Sub AContactsFolderTheCandidateAddedListsItsOwnContacts()
        OutlookDB.InsertContactFolder("Work", 1)
        Dim intWork As Integer = OutlookDB.getFolders().Rows.Cast(Of DataRow).Single(Function(r) r("fld_name") = "Work")("fld_id")
        OutlookDB.ChangeContactFolder(33, intWork)
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageContacts")
        frmOutlook.trContactsFolders.SelectedNode = FindNode(frmOutlook.trContactsFolders.Nodes, intWork)
        Assert.AreEqual({"33"}, ContactCards(frmOutlook.pnlListViewMessages).Select(Function(c) c.lblHome_Contacts_Details_Info6.Text).ToArray())
    End Sub

    <Test>
    Public Sub AfterADeleteTheToDoBarShowsAButtonForEachFollowUpMessage()
        OutlookDB.FollowUpMsg(33, FollowUpMessage.FollowUpToday)
        SelectMessage(34)
        frmOutlook.cmnuItemDeleteMessage.PerformClick()
        Dim tlpBar As TableLayoutPanel = frmOutlook.SplitContainerToolsInbox.Panel2.Controls.OfType(Of TableLayoutPanel).Single
        Assert.AreEqual({"news@academy.example"}, tlpBar.Controls.Cast(Of Control).Select(Function(b) b.Text).ToArray())
    End Sub

    <Test>
    Public Sub ALetterButtonClickedAfterTheLanguageChangedMarksAContact()
        ' All contacts, as at the program's start (a contacts folder chosen in another test clears the flag).
        bolGetAllContact = True
        objGlobalCandidate.CAN_Language = Language.Arabic
        ShowPage(frmOutlook.kryptonNavigatorMain, "kryptonPageContacts")
        objGlobalCandidate.CAN_Language = Language.English
        Dim ctlLetters As UserControlHomeContactDetailButtons_En = frmOutlook.pnlListViewMessages.Controls.OfType(Of UserControlHomeContactDetailButtons_En).Single
        CType(GetType(UserControlHomeContactDetailButtons_En).GetProperty("btnChar1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ctlLetters), Button).PerformClick()
        Assert.AreEqual({"Saeed  Khatib"}, ContactCards(ctlLetters).Where(Function(c) c.lblHome_Contacts_Details_Info_Header.BackColor = Color.Orange).Select(Function(c) c.lblHome_Contacts_Details_Info_Header.Text).ToArray())
    End Sub

End Class
