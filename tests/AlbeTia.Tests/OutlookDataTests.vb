Public Class OutlookDataTests

    ''' <summary>Builds the seeded Arabic Outlook database where Part_45's StartPart looks for it and points strGlobalOutlookDNS at it.</summary>
    <SetUp>
    Public Sub MakeDb()
        MakeDb("04010105.accdb", "outlook_ar.sql")
    End Sub

    ''' <summary>Builds the Outlook database strFile in the temp folder from outlook_schema.sql and strSeed and points strGlobalOutlookDNS at it.</summary>
    Private Shared Sub MakeDb(strFile As String, strSeed As String)
        Dim strPath As String = IO.Path.GetTempPath() & strFile
        MakeDbFromScripts(strPath, "outlook_schema.sql", strSeed)
        strGlobalOutlookDNS = strProvider & strPath
    End Sub

    Private Shared Function Ids(tbl As DataTable) As Integer()
        Return tbl.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("msgID"))).ToArray()
    End Function

    <Test>
    Public Sub OutlookDBSendsAReplyMovesAndDeletesMessages()
        Assert.IsTrue(OutlookDB.ForwardMsg(34, "info@academy.example", "", OutlookFolders.SentItems, "شكرا", "Re: طلب السيرة الذاتية", True, "Black"))
        Dim tblSent = OutlookDB.getMessages(OutlookFolders.SentItems)
        Assert.AreEqual({36, 31}, Ids(tblSent))
        Assert.AreEqual(New Object() {"trainee@mail.example", "info@academy.example", "شكرا", True}, {tblSent.Rows(0)("msgFrom"), tblSent.Rows(0)("msgTo"), tblSent.Rows(0)("msgBody"), Not IsDBNull(tblSent.Rows(0)("msgSent"))})
        Dim rowOriginal = OutlookDB.GetOneMessage(34).Rows(0)
        Assert.AreEqual(New Object() {True, False}, {rowOriginal("msgIsReplayed"), rowOriginal("msgIsForwarded")})

        Assert.IsTrue(OutlookDB.MoveMsg(30, OutlookFolders.Drafts))
        Assert.AreEqual({32, 30}, Ids(OutlookDB.getMessages(OutlookFolders.Drafts)))
        Assert.IsTrue(OutlookDB.DeleteMsg(30, False))
        Assert.AreEqual({30}, Ids(OutlookDB.getMessages(OutlookFolders.DeletedItems)))
        Assert.IsTrue(OutlookDB.DeleteMsg(30, True))
        Assert.AreEqual(0, OutlookDB.GetOneMessage(30).Rows.Count)
    End Sub

    <Test>
    Public Sub OutlookDBAddsAContactANoteAndATask()
        Dim objNew As New OutlookContacts With {.FirstName = "Samer", .LastName = "Najjar", .HomePhone = "065550105", .Birthday = #3/1/1990#}
        objNew.EmailAddress.Add(New OutlookEmails("samer@home.example", False))
        objNew.EmailAddress.Add(New OutlookEmails("samer@org.example", True))
        Assert.IsTrue(OutlookDB.Add(objNew))
        Dim objRead As New OutlookContacts
        OutlookDB.GetContact(34, objRead)
        Assert.AreEqual(New Object() {"Samer", "Najjar", "065550105", #3/1/1990#}, {objRead.FirstName, objRead.LastName, objRead.HomePhone, objRead.Birthday})
        Assert.AreEqual({"samer@home.example", "samer@org.example"}, objRead.EmailAddress.Select(Function(m) m.Email).ToArray())
        Assert.AreEqual({False, True}, objRead.EmailAddress.Select(Function(m) m.Default).ToArray())
        OutlookDB.GetContact(99, objRead)
        Assert.IsNull(objRead)

        Assert.IsTrue(OutlookDB.insertNote("Call Samer", #3/3/2015 9:00:00 AM#, "Tue 03/03/2015 9:00 AM"))
        Assert.AreEqual(New Object() {3, "Call Samer", #3/3/2015 9:00:00 AM#}, OutlookDB.getNotesByText("Samer").Rows(0).ItemArray.Take(3).ToArray())
        Assert.IsTrue(OutlookDB.NewTask("Send the CV", #3/3/2015#, #3/6/2015#, OutlookDB.TaskStatus.Completed))
        Dim rowTask = OutlookDB.getTaskByTaskID(3).Rows(0)
        Assert.AreEqual(New Object() {"Send the CV", #3/6/2015#, 3, False}, {rowTask("Task_Subject"), rowTask("Task_DueDate"), rowTask("Task_StatusID"), IsDBNull(rowTask("Task_CompletedDate"))})
    End Sub

    ''' <summary>Corrects the part on the database; gives the ids marked right and the part mark.</summary>
    Private Function Correct(objPart As PartsBase, intPartID As Integer) As Object()
        NewCandidateInOnePartExam(Language.Arabic)
        objPart.CorrectPart(intPartID)
        Assert.AreEqual(6, tblGlobalQuestionReport.Rows.Count)
        Dim arrRight = tblGlobalQuestionReport.Rows.Cast(Of DataRow).Where(Function(r) CBool(r("rep_answer"))).Select(Function(r) CInt(r("rep_sub_ques_id"))).ToArray()
        Return {arrRight, objGlobalCandidate.Can_Part_Mark}
    End Function

    <Test>
    Public Sub TheArabicOutlookPartMarksTheCandidatesWork()
        Assert.AreEqual(New Object() {Array.Empty(Of Integer), 0}, Correct(New Part_45, 45))

        OutlookDB.ReadMsg(33)
        OutlookDB.ReadMsg(35)
        OutlookDB.ForwardMsg(34, "info@academy.example;", "", OutlookFolders.SentItems, "تحية وبعد، استلمت رسالتكم مع الشكر، مرفق طيه السيرة الذاتية للأستاذ سعيد وشكرا." & vbNewLine & "-- الرسالة الأصلية  --",
                             "Re: طلب السيرة الذاتية", True, "Black")
        OutlookDB.ForwardMsg(34, "certificate@org.example;", "", OutlookFolders.SentItems, "-- الرسالة الأصلية  --", "Fw: طلب السيرة الذاتية", True, "Black")
        Dim objContact As New OutlookContacts
        OutlookDB.GetContact(33, objContact)
        OutlookDB.ForwardMsg(-1, objContact.EmailAddress.Single(Function(m) m.Default).Email & ";", strArabicFolderPath & "\المجمع العربي.docx;", OutlookFolders.SentItems,
                             "صباح الخير، أرجو الرد على الأستاذ عاصم بالسرعة الممكنة.", "الأستاذ عاصم", True, "Black")
        Assert.AreEqual(New Object() {New Integer() {544, 545, 546, 547, 548, 549}, 100}, Correct(New Part_45, 45))
    End Sub

    <Test>
    Public Sub TheEnglishOutlookPartMarksTheCandidatesWork()
        MakeDb("04000102.accdb", "outlook_en.sql")
        Assert.AreEqual(New Object() {Array.Empty(Of Integer), 0}, Correct(New Part_120, 120))

        OutlookDB.ReadMsg(33)
        OutlookDB.ReadMsg(35)
        OutlookDB.ForwardMsg(34, "info@academy.example;", "", OutlookFolders.SentItems, "Greetings, I received your message with gratitude. Enclosed therewith is the C.V. of Mr. Saeed. Thank you." & vbNewLine & "--Original Message --",
                             "Re: C.V. request", True, "Black")
        OutlookDB.ForwardMsg(34, "certificate@org.example;", "", OutlookFolders.SentItems, "--Original Message --", "Fw: C.V. request", True, "Black")
        Dim objContact As New OutlookContacts
        OutlookDB.GetContact(33, objContact)
        OutlookDB.ForwardMsg(-1, objContact.EmailAddress.Single(Function(m) m.Default).Email & ";", strEnglishFolderPath & "\Arab Society.docx;", OutlookFolders.SentItems,
                             "Good morning, please respond to Mr. Asem as soon as possible.", "Mr. Asem", True, "Black")
        Assert.AreEqual(New Object() {New Integer() {1503, 1504, 1505, 1506, 1507, 1508}, 100}, Correct(New Part_120, 120))
    End Sub

End Class
