Public Class OutlookEnglishFormsTests

    ''' <summary>The English Outlook database from src/DB in a temp file, opened as Part_120 opens its own.</summary>
    <SetUp>
    Public Sub MakeDb()
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "OutlookEnglishFormsTests.accdb")
        MakeDbFromScripts(strPath, "outlook_schema.sql", "outlook_en.sql")
        strGlobalOutlookDNS = strProvider & strPath
        objGlobalCandidate = New Candidate("O1", "", Language.English, Level.Beginner)
    End Sub

    ''' <summary>Types into a box and leaves it, as the candidate does.</summary>
    Private Shared Sub TypeAndLeave(txt As Control, strText As String, ctlNext As Control)
        txt.Focus()
        txt.Text = strText
        ctlNext.Focus()
        Application.DoEvents()
    End Sub

    Private Shared Function Sent(strSubject As String) As DataRow
        Return OutlookDB.getMessages(OutlookFolders.SentItems).Rows.Cast(Of DataRow).Single(Function(r) "" & r("msgSubject") = strSubject)
    End Function

    <Test>
    Public Sub SendPutsANewMessageWithItsAttachmentInSentItems()
        Dim frmMessage As New frmCreateMessageSimulator_En(eMessageState.New)
        frmMessage.Show()
        frmMessage.txtTo.Text = "saeed@academy.example"
        frmMessage.txtSubject.Text = "Programme"
        frmMessage.rtbMessageBody.Text = "The programme is attached."
        frmMessage.AddAttachment(strEnglishFolderPath & "\Programme.docx")
        Click(frmMessage, "btnSendEmail")

        Dim rowSent As DataRow = Sent("Programme")
        Assert.AreEqual("saeed@academy.example", rowSent("msgTo"))
        Assert.AreEqual("The programme is attached.", rowSent("msgBody"))
        Assert.AreEqual(strEnglishFolderPath & "\Programme.docx;", rowSent("msgAttachment"))
        Assert.IsFalse(frmMessage.Visible)
    End Sub

    <Test>
    Public Sub AReplyFromAnOpenMessageIsSentAndMarksTheOriginalReplied()
        intMessageID = 34
        Dim frmOpen As New frmOpenMessageSimulator_En(OutlookFolders.Inbox, 34)
        Click(frmOpen, "btnReply")
        Dim frmReply As frmCreateMessageSimulator_En = Application.OpenForms.OfType(Of frmCreateMessageSimulator_En).Single
        StringAssert.Contains("Please send us the C.V.", frmReply.rtbMessageBody.Text)
        frmReply.rtbMessageBody.Text = "The C.V. of Mr. Saeed is enclosed." & frmReply.rtbMessageBody.Text
        Click(frmReply, "btnSendEmail")
        frmOpen.Close()

        Assert.AreEqual("info@academy.example", Sent("Re: C.V. request")("msgTo"))
        Dim rowOriginal As DataRow = OutlookDB.GetOneMessage(34).Rows(0)
        Assert.IsTrue(CBool(rowOriginal("msgIsReplayed")))
        Assert.IsTrue(CBool(rowOriginal("msgRead")))
    End Sub

    <Test>
    Public Sub SaveAndCloseSavesANewContactWithBothItsEmails()
        strEditCase = "New"
        intFolderID = 1
        intGroupID = 0
        Dim frmContact As New frmCreateNewContactsSimulator_En
        frmContact.Show()
        TypeAndLeave(frmContact.txtAllName, "Sara Adams", frmContact.txtCompany)
        TypeAndLeave(frmContact.txtEmailAddress, "sara@academy.example", frmContact.txtWebPage)
        TypeAndLeave(frmContact.txtEmailAddress, "sara@home.example", frmContact.txtWebPage)
        Click(frmContact, "btnSaveAndClose")

        Assert.IsFalse(frmContact.Visible)
        Dim rowContact As DataRow = OutlookDB.GetContactsByName("Sara", "Sara", "Sara").Rows.Cast(Of DataRow).Single
        Dim objContact As New OutlookContacts
        OutlookDB.GetContact(rowContact("cnt_id"), objContact)
        Assert.AreEqual("Adams", objContact.LastName)
        Assert.AreEqual({"sara@academy.example", "sara@home.example"}, objContact.EmailAddress.Cast(Of OutlookEmails).Select(Function(m) m.Email).ToArray)
        Assert.AreEqual({True, False}, objContact.EmailAddress.Cast(Of OutlookEmails).Select(Function(m) CBool(m.Default)).ToArray)
    End Sub

    <Test>
    Public Sub SaveAndCloseWithoutANameKeepsTheWindowOpen()
        strEditCase = "New"
        AnswerMessages(DialogResult.OK)
        Dim frmContact As New frmCreateNewContactsSimulator_En
        frmContact.Show()
        Click(frmContact, "btnSaveAndClose")

        Assert.AreEqual({objGlobalKeys.GetKey(29, EVVENIXLanguage.Nothing).Replace("###", vbCr)}, MessageTexts)
        Assert.IsTrue(frmContact.Visible)
        Assert.AreEqual(3, OutlookDB.GetAllContacts().Rows.Count)
        frmContact.Close()
    End Sub

    <Test>
    Public Sub SaveAndNewWithoutANameKeepsWhatWasTyped()
        strEditCase = "New"
        AnswerMessages(DialogResult.OK)
        Dim frmContact As New frmCreateNewContactsSimulator_En
        frmContact.Show()
        TypeAndLeave(frmContact.txtCompany, "Arab Society", frmContact.txtWebPage)
        Click(frmContact, "btnSaveAndNew")

        Assert.AreEqual("Arab Society", frmContact.txtCompany.Text)
        Assert.AreEqual({objGlobalKeys.GetKey(29, EVVENIXLanguage.Nothing).Replace("###", vbCr)}, MessageTexts)
        frmContact.Close()
    End Sub

    <Test>
    Public Sub AContactAfterSaveAndNewGetsNoneOfThePreviousContactsEmails()
        strEditCase = "New"
        intFolderID = 1
        intGroupID = 0
        AnswerMessages(DialogResult.OK)
        Dim frmContact As New frmCreateNewContactsSimulator_En
        frmContact.Show()
        TypeAndLeave(frmContact.txtAllName, "Sara Adams", frmContact.txtCompany)
        TypeAndLeave(frmContact.txtEmailAddress, "sara@academy.example", frmContact.txtWebPage)
        Click(frmContact, "btnSaveAndNew")
        TypeAndLeave(frmContact.txtAllName, "Omar Haddad", frmContact.txtCompany)
        Click(frmContact, "btnSaveAndClose")

        Dim objContact As New OutlookContacts
        OutlookDB.GetContact(OutlookDB.GetContactsByName("Omar", "Omar", "Omar").Rows.Cast(Of DataRow).Single()("cnt_id"), objContact)
        Assert.AreEqual("Haddad", objContact.LastName)
        Assert.IsEmpty(objContact.EmailAddress)
    End Sub

    <Test>
    Public Sub WithAnEmptyClipboardAndTextSelectedOutsideTheFocusTheClipboardButtonsGoDisabled()
        Clipboard.Clear()
        Dim frmMessage As New frmCreateMessageSimulator_En(eMessageState.New)
        frmMessage.Show()
        frmMessage.rtbMessageBody.Text = "Dear Saeed"
        frmMessage.rtbMessageBody.SelectAll()
        frmMessage.txtSubject.Focus()
        Dim arrButtons As Control() = {"btnPaste", "btnCopy", "btnCut"}.Select(Function(s) CType(GetType(frmCreateMessageSimulator_En).GetProperty(s, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmMessage), Control)).ToArray
        Dim dtWait As Date = Now.AddSeconds(2)
        Do While arrButtons.Any(Function(b) b.Enabled) AndAlso Now < dtWait
            Application.DoEvents()
        Loop
        Assert.AreEqual({False, False, False}, arrButtons.Select(Function(b) b.Enabled).ToArray)
        frmMessage.Close()
    End Sub

    <Test>
    Public Sub AnInstalledFontTypedInTheContactsFontBoxIsTaken()
        strEditCase = "New"
        Dim frmContact As New frmCreateNewContactsSimulator_En
        frmContact.Show()
        Assert.AreEqual(FontFamily.GenericSansSerif.Name, LeaveFontBox(frmContact, FontFamily.GenericSansSerif.Name))
        frmContact.Close()
    End Sub

    <Test>
    Public Sub SaveAsOfAnOpenMessageWritesItsTextToTheChosenFile()
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "open_message_en.txt")
        IO.File.Delete(strPath)
        Dim frmOpen As New frmOpenMessageSimulator_En(OutlookFolders.Inbox, 34)
        ShowFileTab(frmOpen)
        SaveAsWhenShown(strPath)
        Click(frmOpen, "btnSaveAs")
        frmOpen.Close()
        Assert.AreEqual("Please send us the C.V. of Mr. Saeed to complete the nomination file.", IO.File.ReadAllText(strPath))
    End Sub

End Class
