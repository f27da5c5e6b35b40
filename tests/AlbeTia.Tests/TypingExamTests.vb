''' <summary>
''' The typing exam as the exam list starts it: the candidate's parts 131 (Arabic) and 132
''' (English) in the history, the passage unpacked and read through Word, the typed text graded.
''' </summary>
Public Class TypingExamTests

    Private Shared Function StartTypingExam() As frmTypingExam
        objGlobalCandidate = New Candidate("T1", "", Language.Arabic, Level.Beginner)
        objGlobalCenter = New Center()
        objGlobalExam = New Exam(6, "")
        GlobalSetCurrentExam()
        Dim objData As New GetSDFData
        objData.ClearTestedParts(objGlobalCandidate.CAN_ID)
        objData.InsertExamHistory(objGlobalCandidate.CAN_ID, Now, 0, 15, 6, 131, False)
        objData.InsertExamHistory(objGlobalCandidate.CAN_ID, Now, 0, 15, 6, 132, False)
        intArabicPartTime = 10
        intEnglishPartTime = 5
        intPartNumber = 0
        Global.AlbeTia.My.MyProject.Forms.frmTypingExam.Show()
        Return Global.AlbeTia.My.MyProject.Forms.frmTypingExam
    End Function

    Private Shared Sub FinishArabicPart(ByVal frmTyping As frmTypingExam, ByVal strTyped As String)
        frmTyping.richFileTypied.Text = strTyped
        AnswerMessages(DialogResult.Yes)
        frmTyping.btnFinishExam.PerformClick()
        frmTyping.Dispose()
    End Sub

    <Test>
    Public Sub AWrongAndAMissingWordAreCountedAndTheMarkIsNotGiven()
        Dim frmTyping As frmTypingExam = StartTypingExam()
        StringAssert.StartsWith("الحاسوب جهاز", frmTyping.richFileOrderd.Text)
        Dim lstTyped As List(Of String) = arrFileWords.Cast(Of String).Take(10).ToList()
        Dim strMissing As String = lstTyped(3)
        Dim intPunctuation As Integer = arrFileWords.Cast(Of String).Count(Function(w) ",،?؟.!:".Contains(w))
        Dim intPassage As Integer = CInt(arrFileWords.Cast(Of String).Count(Function(w) w <> "******") - intPunctuation + intPunctuation / 5)
        lstTyped(1) = "خطا"
        lstTyped.RemoveAt(3)
        FinishArabicPart(frmTyping, String.Join(" ", lstTyped))

        Assert.AreEqual(8, intCorrectWordAr)
        Assert.AreEqual(1, intWrongWordAr)
        Assert.AreEqual({"خطا"}, arrWrongWord.Cast(Of String).Where(Function(w) w <> "******").ToArray(), "the wrong word, besides the paragraph mark Word ends the text with")
        Assert.AreEqual({strMissing}, arrForgetWord.ToArray())
        Assert.AreEqual(intPassage - 9, intForgetWordAr, "the rest of the passage was not typed")
        Assert.AreEqual(0, objGlobalCandidate.Can_Mark)
    End Sub

    <Test>
    Public Sub TheWholePassageTypedInTimePassesTheArabicPart()
        Dim frmTyping As frmTypingExam = StartTypingExam()
        Dim intWords As Integer = arrFileWords.Cast(Of String).Count(Function(w) w <> "******" AndAlso Not ",،?؟.!:".Contains(w))
        Assert.That(intWords, [Is].AtLeast(250))
        FinishArabicPart(frmTyping, frmTyping.richFileOrderd.Text)

        Assert.That(intCorrectWordAr, [Is].AtLeast(250))
        Assert.That(intSpeedOfTypingAr, [Is].AtLeast(25))
        Assert.AreEqual(1, objGlobalCandidate.Can_Mark)
    End Sub

End Class
