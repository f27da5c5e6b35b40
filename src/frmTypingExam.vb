' Runs a timed typing test in which the candidate retypes a Word document shown on screen, one
' part at a time, and then scores what was typed. On load, the ids of the unfinished parts are
' queued in arrParts. PopulateFile then decompresses the head part's files, reads the source
' document through Word automation into a word list, and starts the countdown that timExamTimer
' drives from DatDuration and datInitial. When time runs out or the finish button is confirmed,
' CorrectPart writes the typed text into a second Word document so both texts are split into words
' the same way, then aligns the two lists and sets the shared correct, wrong and omitted counts.
' FinishPart then clears the part's folders and loads the next part, while FinishExam scores the
' last part, clears the stored history and leads to the result form.
Imports System.IO
Imports Microsoft.Win32
Public Class frmTypingExam

    ''' <summary>
    ''' Rows of the current part's files, ordered by tefl_id, with [Temp] already expanded. Element
    ''' 0 is the source text shown to the candidate; element 1 is the document that CorrectPart
    ''' overwrites with the typed text.
    ''' </summary>
    Private iRow() As DataRow

    Private intPartsCount As Integer = 0
    ''' <summary>
    ''' Queue of unfinished part ids from GetDataUnfinished, with the part in progress at its head.
    ''' A count above 1 makes the timer and the finish button go to the next part instead of ending
    ''' the exam.
    ''' </summary>
    Private arrParts As New ArrayList
    ''' <summary>
    ''' Trimmed in step with arrParts whenever a part is finished.
    ''' </summary>
    Private arrHistory As New ArrayList
    ''' <summary>
    ''' Remaining time of the current part, recomputed each second by timExamTimer_Tick. CorrectPart
    ''' reads its Minutes to work out how long the candidate typed, and tmrPrintScreen_Tick reads it
    ''' as well.
    ''' </summary>
    Private span As TimeSpan
    ''' <summary>
    ''' Keyboard layouts found by GetLanguages; either one stays Nothing when no installed layout
    ''' name matches.
    ''' </summary>
    Private ArabicInput As InputLanguage
    Private EnglishInput As InputLanguage
    ''' <summary>
    ''' Filled by arrFillOrginalFile for the source text: the count of ordinary words and the count
    ''' of the seven punctuation tokens. CorrectPart combines them into intFileWords at five
    ''' punctuation marks per word.
    ''' </summary>
    Private intFileWordsWithoutPunctuation As Integer = 0
    Private intFileWordsPunctuation As Integer = 0
    Private intFileWords As Integer = 0
    ''' <summary>
    ''' DatDuration is the part length expressed as a time after midnight, and datInitial is the
    ''' elapsed time counted from midnight; their difference is the remaining time.
    ''' </summary>
    Private DatDuration As Date
    Private datInitial As Date
    ''' <summary>
    ''' Blink phase for tmrWarning_Tick. On the False phase the remaining-time text is blanked, and
    ''' timExamTimer_Tick writes it back on its next second.
    ''' </summary>
    Private bolWarning As Boolean = False
    Private tblQuestions As DataTable = Nothing
    Friend tblAnswers As DataTable = Nothing

    Public tblCandidateAnswers As DataTable = Nothing
    Public intCurrentQuestionNumber As Integer = 1

    Private Sub frmTypingExam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets the ACOptions and ReplaceText DWORD values to 1 under the current user's Office
        ' AutoCorrect key. This runs before PopulateFile creates the Word instance.
        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Office\16.0\Common\AutoCorrect", "ACOptions", 1, RegistryValueKind.DWord)
        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Office\16.0\Common\AutoCorrect", "ReplaceText", 1, RegistryValueKind.DWord)
        ' GetLanguages must run before PopulateFile, which switches the input language to
        ' ArabicInput or EnglishInput.
        GetLanguages()
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            Me.lblExamName.Text = objGlobalExam.EXAM_ARABIC_NAME
        Else
            Me.lblExamName.Text = objGlobalExam.EXAM_ENGLISH_NAME
        End If

        ' Each returned row is a part this candidate has not finished for this exam. Its
        ' texh_part_id is queued in row order, so a resumed exam begins at the first unfinished
        ' part.
        Dim oData As New GetSDFData
        Dim oTable As DataTable = oData.GetDataUnfinished(objGlobalCandidate.CAN_ID, objGlobalExam.EXAM_ID)

        For Each oRow As DataRow In oTable.Rows
            arrParts.Add(oRow("texh_part_id"))
        Next

        lblCandNameVal.Text = objGlobalCandidate.CAN_Name

        ' Builds a time string with intArabicPartTime as its minutes field and converts it to a
        ' Date. For example, a part time of 10 gives 00:10:00; datInitial starts at midnight, so
        ' after 30 ticks the remaining span is 9:30. The minutes must fit a clock's minute field
        ' for the conversion to succeed.
        DatDuration = ("#12:" & intArabicPartTime & ":00 AM#")
        datInitial = ("#12:00:00 AM#")
        timExamTimer.Enabled = True

        SetSizeOfMe()
        PopulateFile()

    End Sub
    ''' <summary>
    ''' Places the form at the top-left corner and sizes it to the full screen width and the screen
    ''' height minus 30 pixels. It then maximizes the form and passes it to
    ''' ExamForms.DisableCloseButton.
    ''' </summary>
    Private Sub SetSizeOfMe()
        Me.Location = New Point(0, 0)
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Height = My.Computer.Screen.Bounds.Height - 30
        Me.WindowState = FormWindowState.Maximized
        ExamForms.DisableCloseButton(Me)
    End Sub
    ''' <summary>
    ''' Loads the part at the head of arrParts: it decompresses the files, reads the source document
    ''' through a fresh Word instance and shows it in richFileOrderd. intPartNumber then sets
    ''' direction and input language: 0 gives right-to-left with the Arabic layout, and 1 gives
    ''' left-to-right with the English layout. Word is quit and the source file deleted before
    ''' returning, so afterwards the text exists only in the controls and in arrFileWords.
    ''' </summary>
    Private Sub PopulateFile()
        ' A failed decompression shows the copy error and ends the whole application with End, so
        ' the part is not presented.
        If Not CopyExamFiles(arrParts(0)) Then
            EVVENIXMessage.Show(objGlobalKeys.GetKey("key_copy_error", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
            End
        End If
        ' objWordApplication and objWordDocument are shared with arrFillOrginalFile and
        ' CorrectPart; this method leaves both set to Nothing.
        objWordApplication = CreateObject("Word.Application")

        Dim intPartID As Integer = arrParts(0)


        Dim odata As New GetSDFData
        Dim otblParts As DataTable = odata.GetPartFilesByPartID(intPartID)


        ' The filter keeps only this part's rows, sorted by tefl_id, which fixes which file is at
        ' index 0 (the source) and which is at index 1 (the document CorrectPart fills).
        iRow = otblParts.Select("tefl_texp_id_ExamsParts2013 = " + intPartID.ToString, "tefl_id")
        ' "[Temp]" is the temp folder here too, as when the files were decrypted.
        For Each rowFile As DataRow In iRow
            rowFile("tefl_filePath") = CStr(rowFile("tefl_filePath")).Replace("[Temp]", Path.GetTempPath)
        Next
        If intPartNumber = 0 Then

            ' Only the first file is checked here; CorrectPart checks the second file when it
            ' opens it.
            If Not My.Computer.FileSystem.FileExists(iRow(0)("tefl_filePath")) Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey("key_copy_error", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                End
            End If

            ' Keys 10 and 11 give the finish-button captions for part 0 and part 1.
            Me.btnFinishExam.Text = objGlobalKeys.GetKey(10, EVVENIXLanguage.[Nothing])

            objWordDocument = objWordApplication.Documents.Open(iRow(0)("tefl_filePath"), True)
            ' Must run while objWordDocument is open, because it walks the document's Words
            ' collection to build arrFileWords and the word counts.
            Call arrFillOrginalFile()
            richFileOrderd.RightToLeft = RightToLeft.Yes
            richFileTypied.RightToLeft = RightToLeft.Yes
            richFileOrderd.Text = objWordDocument.Content.Text
            ' With no Arabic layout installed the default one stays (Mono refuses Nothing, .NET takes it so).
            InputLanguage.CurrentInputLanguage = If(ArabicInput, InputLanguage.DefaultInputLanguage)


        ElseIf intPartNumber = 1 Then

            If Not My.Computer.FileSystem.FileExists(iRow(0)("tefl_filePath")) Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey("key_copy_error", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                End
            End If

            Me.btnFinishExam.Text = objGlobalKeys.GetKey(11, EVVENIXLanguage.[Nothing])

            objWordDocument = objWordApplication.Documents.Open(iRow(0)("tefl_filePath"), True)
            Call arrFillOrginalFile()
            richFileOrderd.RightToLeft = RightToLeft.No
            richFileTypied.RightToLeft = RightToLeft.No
            richFileOrderd.Text = objWordDocument.Content.Text
            InputLanguage.CurrentInputLanguage = If(EnglishInput, InputLanguage.DefaultInputLanguage)
            ' Part 1 restarts the countdown from midnight with intEnglishPartTime minutes,
            ' replacing whatever remained of the previous part's clock.
            DatDuration = ("#12:" & intEnglishPartTime & ":00 AM#")
            datInitial = ("#12:00:00 AM#")
            timExamTimer.Enabled = True

        End If

        ' Focus goes to the typing box so the candidate can start typing at once.
        richFileTypied.Focus()

        ' The source is closed unsaved and Word is quit here, because the text now lives in
        ' richFileOrderd and arrFileWords; CorrectPart starts its own Word instance later.
        objWordDocument.Close(SaveChanges:=False)
        objWordDocument = Nothing
        objWordApplication.Quit()
        objWordApplication = Nothing

        ' The decompressed source is deleted as soon as its text has been read; iRow still holds
        ' its path.
        If My.Computer.FileSystem.FileExists(iRow(0)("tefl_filePath")) Then
            My.Computer.FileSystem.DeleteFile(iRow(0)("tefl_filePath"))
        End If
    End Sub
    ''' <summary>
    ''' Turns the open source document into arrFileWords. Word's own word splitting supplies the
    ''' tokens. Paragraph marks become the sentinel ******, the hamza and madda alef forms are
    ''' folded to plain alef, and each token is trimmed and lower-cased. As a result, CorrectPart,
    ''' which tokenises the typed text the same way, can compare plain strings. For example, the
    ''' paragraph "Hello, world." yields hello , world . ******, which counts as two words and two
    ''' punctuation marks.
    ''' </summary>
    Private Sub arrFillOrginalFile()
        arrAllFileWords = New ArrayList
        intFileWordsWithoutPunctuation = 0
        intFileWordsPunctuation = 0
        Dim strLetter As String
        ' Word collections are 1-based, so the index runs from 1 to Count inclusive.
        For i As Object = 1 To objWordDocument.Words.Count Step 1

            ' A lone Chr(13) is a paragraph mark. The ****** sentinel keeps each line break as a
            ' token, while the counting below skips it.
            If objWordDocument.Words.Item(i).Text = Chr(13) Then
                arrAllFileWords.Add("******")
            Else
                ' Both texts get this folding, so a source word and a typed word that differ only
                ' in these alef forms compare equal.
                If objWordDocument.Words.Item(i).Text.Contains("أ") Or objWordDocument.Words.Item(i).Text.Contains("إ") _
                   Or objWordDocument.Words.Item(i).Text.Contains("آ") Then
                    strLetter = objWordDocument.Words.Item(i).Text
                    strLetter = strLetter.Replace("أ", "ا")
                    strLetter = strLetter.Replace("إ", "ا")
                    strLetter = strLetter.Replace("آ", "ا")
                    arrAllFileWords.Add(strLetter.Trim.ToLower)
                Else
                    arrAllFileWords.Add(objWordDocument.Words(i).Text.Trim.ToLower)
                End If

            End If

        Next
        ' The second pass drops empty tokens, quotes, brackets, ").", "^" and "-", so they count
        ' neither as words nor as punctuation. The sentinel is kept in arrFileWords but counted in
        ' neither total.
        arrFileWords = New ArrayList
        For index = 0 To arrAllFileWords.Count - 1

            If arrAllFileWords(index).ToString <> "" And arrAllFileWords(index).ToString <> """" And arrAllFileWords(index).ToString <> "(" And
                arrAllFileWords(index).ToString <> ")" And arrAllFileWords(index).ToString <> ")." And arrAllFileWords(index).ToString <> "^" _
                    And arrAllFileWords(index).ToString <> "-" Then
                arrFileWords.Add(arrAllFileWords(index).ToString.ToLower)
                ' The Latin and Arabic comma and question mark, the full stop, the exclamation
                ' mark and the colon are counted apart from words, because CorrectPart weighs them
                ' at one fifth of a word.
                Select Case arrAllFileWords(index).ToString.Trim().ToLower
                    Case ",", "،", "?", "؟", ".", "!", ":"
                        intFileWordsPunctuation += 1
                    Case Else
                        If arrAllFileWords(index).ToString.Trim <> "******" Then
                            intFileWordsWithoutPunctuation += 1
                        End If
                End Select

            End If
        Next
    End Sub
    ''' <summary>
    ''' datInitial advances one second per tick, and the remaining span drives three things: the
    ''' part switch or exam end at zero, the red blinking warning near the end, and the
    ''' minutes:seconds text on btnRemainingTime.
    ''' </summary>
    Private Sub timExamTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timExamTimer.Tick
        datInitial = datInitial.AddSeconds(1)
        span = DatDuration.Subtract(datInitial)

        ' When part 1 starts with more than a minute in hand, any warning blink still running from
        ' the end of part 0 is turned off and its phase reset.
        If intPartNumber = 1 And span.Minutes > 1 Then
            bolWarning = False
            tmrWarning.Enabled = False
        End If
        ' At exactly zero the timer stops itself before switching, so no further tick fires while
        ' FinishPart or FinishExam drives Word and clears folders. Execution still continues to
        ' the text update below.
        If span.Hours = 0 And span.Minutes = 0 And span.Seconds = 0 Then
            btnRemainingTime.Text = span.Minutes.ToString + ":" + span.Seconds.ToString
            timExamTimer.Enabled = False

            ' More than one queued part means another part follows, so FinishPart scores this one
            ' and loads the next.
            If arrParts.Count > 1 Then
                FinishPart()

            Else
                FinishExam()
                frmResultTypingExam.Show()
                Me.Hide()

            End If

        End If
        ' Minutes of 1 or less means under two minutes remain, for example 1:59. From then on the
        ' text is red and tmrWarning blinks it every 500 ms.
        If span.Minutes <= 1 Then
            btnRemainingTime.ForeColor = Color.Red
            If tmrWarning.Enabled = False Then
                tmrWarning.Enabled = True
            End If
            tmrWarning.Interval = 500

        End If
        ' Seconds are not zero-padded, so one minute and five seconds shows as 1:5.
        btnRemainingTime.Text = span.Minutes.ToString + ":" + span.Seconds.ToString

    End Sub

    ''' <summary>
    ''' Flips bolWarning on each tick and blanks the text on every other tick. timExamTimer_Tick
    ''' restores the text on its next second, which produces the blink.
    ''' </summary>
    Private Sub tmrWarning_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWarning.Tick
        If bolWarning = False Then
            btnRemainingTime.Text = ""
        End If
        bolWarning = Not bolWarning
    End Sub
    ''' <summary>
    ''' Picks the word that replaces [object] in the confirmation text of key 2. An Arabic or an
    ''' English label is chosen by the candidate's language: "Typing" (or its Arabic label) for the
    ''' two typing exams, and "any file" (or its Arabic label) otherwise.
    ''' </summary>
    Private Function GetObjectName() As String
        GetObjectName = ""
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            Select Case objGlobalExam.EXAM_ID
                Case Exams.AdvancedTyping, Exams.GeneralTyping
                    GetObjectName = "الطباعة"
                Case Else
                    GetObjectName = "اي ملف"
            End Select
        Else
            Select Case objGlobalExam.EXAM_ID
                Case Exams.AdvancedTyping, Exams.GeneralTyping
                    GetObjectName = "Typing"
                Case Else
                    GetObjectName = "any file"
            End Select
        End If

    End Function

    ''' <summary>
    ''' Covers the form with a WaitControl while finishing and removes it whatever the answer. With
    ''' more than one queued part, a Yes moves on through FinishPart. With the last part, a Yes
    ''' stops the countdown and finishes through tmrFinish before the result form is shown.
    ''' </summary>
    Private Sub btnFinishExam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinishExam.Click

        Dim oWait As New WaitControl
        oWait.Dock = DockStyle.Fill
        Me.Controls.Add(oWait)
        Me.BackgroundImage = Nothing
        oWait.BackColor = Color.Transparent
        oWait.BringToFront()

        If arrParts.Count > 1 Then
            If EVVENIXMessage.Show(objGlobalKeys.GetKey(2, EVVENIXLanguage.[Nothing]).Replace("[object]", GetObjectName), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.Yes Then
                FinishPart()

            End If
        Else
            If EVVENIXMessage.Show(objGlobalKeys.GetKey(3, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.Yes Then

                timExamTimer.Enabled = False

                ' FinishExam runs from tmrFinish_Tick inside this DoEvents loop rather than being
                ' called directly, which lets the wait overlay paint first. The tick disables the
                ' timer before calling FinishExam, and once FinishExam returns the loop sees
                ' Enabled as False and exits. The result form therefore appears only after scoring
                ' and clean-up have finished.
                tmrFinish.Enabled = True
                Do While tmrFinish.Enabled = True
                    Application.DoEvents()
                Loop


                frmResultTypingExam.Show()
                Me.Hide()
            End If

        End If
        Me.Controls.Remove(oWait)

    End Sub
    ''' <summary>
    ''' The order of steps matters. First the part is scored while the answer document and the typed
    ''' text still exist, then its folders are cleared, and then intPartNumber is computed while
    ''' arrParts still holds the finished part. Only after that is the head removed and the next
    ''' part loaded.
    ''' </summary>
    Private Sub FinishPart()
        CorrectPart()

        If arrParts.Count > 0 Then
            ' ClearDirctories returns False on any exception while deleting. This loop then shows
            ' the file-in-use message and retries, so the method does not go on until clearing
            ' succeeds.
            Do While ClearDirctories(arrParts(0)) = False
                EVVENIXMessage.Show(objGlobalKeys.GetKey("key_file_in_use", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Error _
                                     , FormStartPosition.CenterScreen, False, "Message")

            Loop
            ' With EXAM_PARTS_NO of 2 and two parts still queued, this gives 2 - 2 + 1 = 1, so the
            ' next part is loaded with part 1's settings. The count still includes the part just
            ' finished.
            intPartNumber = (objGlobalExam.EXAM_PARTS_NO) - (arrParts.Count) + 1
        End If
        MoveToNextPart()
        PopulateFile()
    End Sub
    ''' <summary>
    ''' Scores and clears the last part the same way FinishPart does, then calls ClearHistory for
    ''' this candidate and exam. The finished part is dropped from the queue and no further part is
    ''' loaded.
    ''' </summary>
    Private Function FinishExam() As Integer

        CorrectPart()

        If arrParts.Count > 0 Then
            Do While ClearDirctories(arrParts(0)) = False
                EVVENIXMessage.Show(objGlobalKeys.GetKey("key_file_in_use", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Error _
                                     , FormStartPosition.CenterScreen, False, "Message")

            Loop
        End If
        Dim data As New GetSDFData
        data.ClearHistory(objGlobalCandidate.CAN_ID, objGlobalExam.EXAM_ID)

        If arrParts.Count > 0 Then
            arrParts.RemoveAt(0)
        End If
        If arrHistory.Count > 0 Then
            arrHistory.RemoveAt(0)
        End If
    End Function
    ''' <summary>
    ''' Dequeues the finished part and empties the typing box so the next part starts with no text;
    ''' PopulateFile must follow to load that part.
    ''' </summary>
    Private Sub MoveToNextPart()
        If arrParts.Count > 0 Then
            arrParts.RemoveAt(0)
            richFileTypied.Text = ""
        End If
        If arrHistory.Count > 0 Then
            arrHistory.RemoveAt(0)
        End If
    End Sub

    ''' <summary>
    ''' Scores the current part into the shared counters intCorrectWord, intWrongWord and
    ''' intForgetWord. It fills arrWrongWord with wrongly typed tokens and arrForgetWord with
    ''' skipped source words. The typed text is written into the part's second file in Word, so Word
    ''' splits it into the same kind of tokens as the source, and the two lists are then walked side
    ''' by side. For part 0 the resulting counts and typing speed are copied to the Arabic fields
    ''' and decide Can_Mark.
    ''' </summary>
    Private Sub CorrectPart()

        intCorrectWord = 0
        intWrongWord = 0
        intForgetWord = 0
        Dim intCorrectSpaces As Integer = 0
        Dim intWrongSpaces As Integer = 0
        Dim strLastWord As String = ""
        ' Lists left from a previous part are cleared here; they are replaced by new lists once
        ' the answer document is open.
        If arrWrongWord IsNot Nothing Then
            arrWrongWord.Clear()
        End If
        If arrForgetWord IsNot Nothing Then
            arrForgetWord.Clear()
        End If
        If arrParts.Count > 0 Then
            objWordApplication = CreateObject("Word.Application")

            If Not My.Computer.FileSystem.FileExists(iRow(1)("tefl_filePath")) Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey("key_copy_error", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                End
            End If


            objWordDocument = objWordApplication.Documents.Open(iRow(1)("tefl_filePath"), False)

            ' Assigning Content.Text replaces the document's text, so the Words collection read
            ' below holds the typed text.
            objWordDocument.Content.Text = richFileTypied.Text
            arrForgetWord = New ArrayList
            arrWrongWord = New ArrayList
            arrAllTypedFileWords = New ArrayList
            For i = 1 To objWordDocument.Words.Count Step 1

                If objWordDocument.Words.Item(i).Text = Chr(13) Then
                    arrAllTypedFileWords.Add("******")
                Else

                    ' A token consisting only of و is joined with the following token, and i is
                    ' advanced past that token, so the pair forms a single typed token.
                    If objWordDocument.Words.Item(i).Text.Trim = "و" Then
                        If objWordDocument.Words.Item(i).Text.Contains("أ") Or objWordDocument.Words.Item(i).Text.Contains("إ") _
                            Or objWordDocument.Words.Item(i).Text.Contains("آ") Then
                            Dim strWord As String = objWordDocument.Words.Item(objWordDocument.Words(i).Text.Trim.ToLower & objWordDocument.Words(i + 1).Text.Trim.ToLower).Text
                            strWord = strWord.Replace("أ", "ا")
                            strWord = strWord.Replace("إ", "ا")
                            strWord = strWord.Replace("آ", "ا")
                            arrAllTypedFileWords.Add(strWord.Trim.ToLower)

                        Else
                            arrAllTypedFileWords.Add(objWordDocument.Words(i).Text.Trim.ToLower & objWordDocument.Words(i + 1).Text.Trim.ToLower)

                        End If
                        i += 1
                    Else
                        ' Same alef folding as in arrFillOrginalFile, so both lists use identical
                        ' spellings.
                        If objWordDocument.Words.Item(i).Text.Contains("أ") Or objWordDocument.Words.Item(i).Text.Contains("إ") _
                            Or objWordDocument.Words.Item(i).Text.Contains("آ") Then
                            Dim strWord As String = objWordDocument.Words.Item(i).Text
                            strWord = strWord.Replace("أ", "ا")
                            strWord = strWord.Replace("إ", "ا")
                            strWord = strWord.Replace("آ", "ا")
                            arrAllTypedFileWords.Add(strWord.Trim.ToLower)
                        Else
                            arrAllTypedFileWords.Add(objWordDocument.Words(i).Text.Trim.ToLower)
                        End If
                    End If
                End If
            Next
            ' Same filter as for the source list, but without counting; the ****** sentinels stay
            ' in.
            arrTypedFileWords = New ArrayList
            For index = 0 To arrAllTypedFileWords.Count - 1

                If arrAllTypedFileWords(index).ToString <> "" And arrAllTypedFileWords(index).ToString <> """" And arrAllTypedFileWords(index).ToString <> "(" And
                    arrAllTypedFileWords(index).ToString <> ")" And arrAllTypedFileWords(index).ToString <> ")." And arrAllTypedFileWords(index).ToString <> "^" _
                        And arrAllTypedFileWords(index).ToString <> "-" Then
                    arrTypedFileWords.Add(arrAllTypedFileWords(index).ToString.ToLower)
                End If
            Next

            ' The answer document is saved with the typed text before Word is quit.
            objWordDocument.Close(SaveChanges:=True)
            objWordDocument = Nothing
            objWordApplication.Quit()
            objWordApplication = Nothing

            Dim arrTempWrongWord As New ArrayList
            Dim bolInTheArray As Boolean = False
            ' comparing the text of the exam file with that offered by the candidate
            If arrFileWords IsNot Nothing And arrTypedFileWords IsNot Nothing Then
                If arrFileWords.Count > 0 And arrTypedFileWords.Count > 0 Then


                    Try
                        ' Typed tokens beyond the source length are cut off, so extra text after
                        ' the last source word is not scored. RemoveRange trims the tail, and the
                        ' Catch instead rebuilds a list from the first arrFileWords.Count tokens.
                        Dim StartIndex As Integer = arrFileWords.Count
                        Dim intN As Integer = arrTypedFileWords.Count - arrFileWords.Count
                        If arrTypedFileWords.Count > arrFileWords.Count Then
                            arrTypedFileWords.RemoveRange(StartIndex, intN)

                        End If


                    Catch ex As Exception
                        Dim arrtempTypedFileWords As New ArrayList
                        arrtempTypedFileWords = arrTypedFileWords
                        arrTypedFileWords = New ArrayList
                        For index = 0 To arrFileWords.Count - 1
                            arrTypedFileWords.Add(arrtempTypedFileWords(index).ToString.ToLower)
                        Next
                    End Try
                    ' In the alignment walk, index points at the expected source word and index1
                    ' at the typed token. Each typed token is compared with the source word at
                    ' index, and index then advances by one, so the inner loop moves through both
                    ' lists together. The outer loop body is left by Exit For after a single pass.
                    If arrTypedFileWords.Count <= arrFileWords.Count Then
                        For index = 0 To arrFileWords.Count - 1
                            For index1 = 0 To arrTypedFileWords.Count - 1
                                bolInTheArray = False
                                If index < arrFileWords.Count Then
                                    ' On an exact match, punctuation adds to intCorrectSpaces and
                                    ' anything other than the sentinel adds to intCorrectWord.
                                    If arrTypedFileWords(index1).ToString.Trim.ToLower = arrFileWords(index).ToString.Trim.ToLower  Then
                                        Select Case arrTypedFileWords(index1).ToString.Trim.ToLower
                                            Case ",", "،", "?", "؟", ".", "!", ":"
                                                If arrTypedFileWords(index1).ToString.Trim.ToLower <> "******" Then
                                                    intCorrectSpaces += 1
                                                End If
                                            Case Else

                                                If arrTypedFileWords(index1).ToString.Trim.ToLower <> "******" Then
                                                    intCorrectWord += 1
                                                End If
                                        End Select
                                    ElseIf arrTypedFileWords(index1).ToString.Trim.ToLower.StartsWith(arrFileWords(index).ToString.Trim.ToLower) _
                                        Or arrTypedFileWords(index1).ToString.Trim.ToLower.EndsWith(arrFileWords(index).ToString.Trim.ToLower) Then

                                        ' A typed token that starts or ends with the expected word
                                        ' is treated as words run together. For example, with
                                        ' source good, day and typed goodday: the token starts
                                        ' with good, so it counts correct; it also ends with day,
                                        ' so that counts correct too and index moves on. Together
                                        ' with the step below, both source words are consumed.
                                        If arrTypedFileWords(index1).ToString.Trim.ToLower.StartsWith(arrFileWords(index).ToString.Trim.ToLower) Then
                                            strLastWord = arrFileWords(index).ToString.Trim.ToLower

                                            Select Case strLastWord
                                                Case ",", "،", "?", "؟", ".", "!", ":"
                                                    If arrTypedFileWords(index1).ToString.Trim.ToLower.StartsWith("******") = False Then
                                                        intCorrectSpaces += 1
                                                    End If
                                                Case Else
                                                    If arrTypedFileWords(index1).ToString.Trim.ToLower.StartsWith("******") = False Then
                                                        intCorrectWord += 1
                                                    End If
                                            End Select
                                        Else
                                            ' Here the token only ends with the expected word,
                                            ' which counts as wrong.
                                            If arrTypedFileWords(index1).ToString.Trim.ToLower.StartsWith("******") = False Then
                                                intWrongWord += 1
                                            End If
                                        End If
                                        If index + 1 < arrFileWords.Count AndAlso arrTypedFileWords(index1).ToString.Trim.ToLower.EndsWith(arrFileWords(index + 1).ToString.Trim.ToLower) Then
                                            strLastWord = arrFileWords(index + 1).ToString.Trim.ToLower

                                            Select Case strLastWord
                                                Case ",", "،", "?", "؟", ".", "!", ":"
                                                    If arrTypedFileWords(index1).ToString.Trim.ToLower.EndsWith("******") = False Then
                                                        intCorrectSpaces += 1
                                                    End If
                                                Case Else

                                                    If arrTypedFileWords(index1).ToString.Trim.ToLower.EndsWith("******") = False Then
                                                        intCorrectWord += 1
                                                    End If
                                            End Select
                                            index += 1
                                        Else
                                            ' If the token does not also end with the next source
                                            ' word, the rest counts once more as wrong. For
                                            ' example, goodx typed for good gives one correct for
                                            ' the start and one wrong here.
                                            If arrTypedFileWords(index1).ToString.Trim.ToLower.EndsWith("******") = False Then
                                                intWrongWord += 1
                                            End If
                                        End If

                                    Else

                                        ' With no match, the expected word goes into a provisional
                                        ' omitted list and the source is searched from index + 1
                                        ' for the typed token. For example, with source a b c and
                                        ' c typed where a was expected: a and b are recorded, c
                                        ' counts correct, index jumps to c, and a and b move to
                                        ' arrForgetWord. If the token is not found, it is scored
                                        ' wrong and added to arrWrongWord.
                                        arrTempWrongWord.Add(arrFileWords(index).ToString.Trim)
                                        ' When index1 equals the last source position no
                                        ' look-ahead is done, and the token is scored as wrong
                                        ' below.
                                        If index1 = arrFileWords.Count - 1 Then
                                            strLastWord = arrTypedFileWords(index1).ToString.Trim.ToLower
                                            bolInTheArray = False
                                        Else
                                            Dim intMin As Integer = index + 1
                                            ' The search stops at the end of the source list or
                                            ' when the typed token is the sentinel.
                                            Do While arrTypedFileWords(index1).ToString.Trim.ToLower <> "******"

                                                If intMin >= arrFileWords.Count Then
                                                    Exit Do
                                                End If
                                                If arrTypedFileWords(index1).ToString.Trim.ToLower = arrFileWords(intMin).ToString.Trim.ToLower Then

                                                    strLastWord = arrTypedFileWords(index1).ToString.Trim.ToLower
                                                    Select Case strLastWord
                                                        Case ",", "،", "?", "؟", ".", "!", ":"
                                                            If arrTypedFileWords(index1).ToString.Trim.ToLower <> "******" Then
                                                                intCorrectSpaces += 1
                                                            End If
                                                        Case Else

                                                            If arrTypedFileWords(index1).ToString.Trim.ToLower <> "******" Then
                                                                intCorrectWord += 1
                                                            End If
                                                    End Select
                                                    bolInTheArray = True
                                                    If index > arrFileWords.Count - 1 Then Exit Do
                                                    index = (intMin)
                                                    Exit Do
                                                Else
                                                    strLastWord = arrTypedFileWords(index1).ToString.Trim.ToLower
                                                    arrTempWrongWord.Add(arrFileWords(intMin).ToString.Trim)
                                                    intMin += 1
                                                End If

                                            Loop
                                        End If

                                        ' Wrong punctuation goes to intWrongSpaces, which is
                                        ' weighed at one fifth like correct punctuation.
                                        If bolInTheArray = False Then
                                            Select Case strLastWord
                                                Case ",", "،", "?", "؟", ".", "!", ":"
                                                    If arrTypedFileWords(index1).ToString.Trim.ToLower <> "******" Then
                                                        intWrongSpaces += 1
                                                    End If
                                                Case Else

                                                    If arrTypedFileWords(index1).ToString.Trim.ToLower <> "******" Then
                                                        intWrongWord += 1
                                                    End If
                                            End Select

                                            arrWrongWord.Add(arrTypedFileWords(index1).ToString.Trim)
                                        Else
                                            For index3 = 0 To arrTempWrongWord.Count - 1
                                                arrForgetWord.Add(arrTempWrongWord(index3))
                                            Next
                                        End If
                                    End If

                                    If index <= arrFileWords.Count - 1 Then
                                        index += 1
                                    End If
                                    ' The provisional omitted list starts empty for each typed
                                    ' token.
                                    arrTempWrongWord = New ArrayList
                                End If

                            Next
                            Exit For
                        Next

                        ' Punctuation counts are converted to words at five to one. The / operator
                        ' gives a Double, and assigning it to an Integer rounds to the nearest
                        ' value with halves going to even. For example, 7 correct marks give 1.4
                        ' and count as 1, while 8 give 1.6 and count as 2.
                        Dim intAddMarkCorrectSpaces As Integer = (intCorrectSpaces) / 5
                        Dim intAddMarkWrongSpaces As Integer = (intWrongSpaces) / 5
                        intCorrectWord += intAddMarkCorrectSpaces
                        intWrongWord += intAddMarkWrongSpaces
                        intWrongWord = IIf(intWrongWord > 0, intWrongWord, 0)
                        ' intFileWords is the size of the source in scoring units, and whatever is
                        ' neither correct nor wrong counts as omitted, clamped at zero. For
                        ' example, 100 words and 10 marks give 102; with 90 correct and 5 wrong, 7
                        ' are omitted.
                        intFileWords = (intFileWordsWithoutPunctuation) + ((intFileWordsPunctuation) / 5)
                        intForgetWord = (intFileWords) - ((intCorrectWord) + (intWrongWord))
                        intForgetWord = IIf(intForgetWord > 0, intForgetWord, 0)
                    End If

                Else
                    ' With an empty source or typed list nothing can be matched, so the whole
                    ' source size counts as omitted.
                    intCorrectWord = 0
                    intWrongWord = 0
                    intForgetWord = (intFileWordsWithoutPunctuation) + ((intFileWordsPunctuation) / 5)
                End If
            Else
                intCorrectWord = 0
                intWrongWord = 0
                intForgetWord = (intFileWordsWithoutPunctuation) + ((intFileWordsPunctuation) / 5)
            End If
        End If



        ' calculating Mark for Arabic Typing
        If intPartNumber = 0 Then
            ' Part 0 keeps its own copies of the counts because the next part's CorrectPart resets
            ' the shared counters.
            intCorrectWordAr = intCorrectWord
            intForgetWordAr = intForgetWord
            intWrongWordAr = intWrongWord
            ' Speed is correct words per minute used, where the minutes used are the part time
            ' minus the whole minutes still remaining. For example, a 10-minute part ended with
            ' 3:40 left gives 10 - 3 = 7 minutes, so 280 correct words give 40.
            intSpeedOfTyping = (intCorrectWord) / (intArabicPartTime - span.Minutes)
            intSpeedOfTypingAr = intSpeedOfTyping

            ' if the candidate topped the two levels of Arabic Typing: so he is a winner of the Computer Proficiency Test

            If intSpeedOfTypingAr >= 25 And intCorrectWordAr >= 250 Then
                ' Can_Mark is 1 only when part 0 reached at least 25 words per minute and at least
                ' 250 correct words; otherwise it is 0.
                objGlobalCandidate.Can_Mark = 1
            Else
                objGlobalCandidate.Can_Mark = 0
            End If
            ' calculating Mark for English Typing
        ElseIf intPartNumber = 1 Then
            ' Part 1 computes its speed the same way but stores no separate counts and leaves
            ' Can_Mark unchanged.
            intSpeedOfTyping = (intCorrectWord) / (intEnglishPartTime - span.Minutes)
        End If
    End Sub
    ''' <summary>
    ''' Scores without regard to word order. Each distinct word's occurrences are counted in the
    ''' source and in the typed list. A matched word adds the smaller count to intCorrectWord and
    ''' any typed surplus to intWrongWord, and typed words absent from the source are all wrong.
    ''' intForgetWord becomes the difference in list lengths. It adds to the existing counter values
    ''' without resetting them.
    ''' </summary>
    Public Sub CorrectUponNumberOfWords()
        Dim arrWords As New ArrayList
        Dim arrTypedWords As New ArrayList

        ' Maps each word to its number of occurrences; for example, the, cat, the gives the → 2
        ' and cat → 1.
        Dim dicFileWords As New Dictionary(Of String, Integer)
        ' fill dicFileWords with elements(words) and their count if they redundant
        For Each word As String In arrFileWords
            If Not dicFileWords.ContainsKey(word) Then
                dicFileWords.Add(word, 0)
            End If
            dicFileWords(word) += 1

        Next
        Dim dicTypedWords As New Dictionary(Of String, Integer)
        For Each Twd As String In arrTypedFileWords

            If Not dicTypedWords.ContainsKey(Twd) Then
                dicTypedWords.Add(Twd, 0)
            End If
            dicTypedWords(Twd) += 1

        Next

        ' Both tables are two-row string arrays, with the word in row 0 and its count in row 1, in
        ' dictionary order.
        Dim arrWordsWithCount(1, dicFileWords.Count - 1) As String
        Dim arrTypedWordsWithCount(1, dicTypedWords.Count - 1) As String
        ' fill in array of words that written in the exam file with there count
        Dim index As Integer = 0
        For Each elem As KeyValuePair(Of String, Integer) In dicFileWords
            arrWordsWithCount(0, index) = elem.Key
            arrWordsWithCount(1, index) = elem.Value

            index += 1
        Next
        index = 0
        ' fill in array of words that typed by the candidate with there count
        For Each elem As KeyValuePair(Of String, Integer) In dicTypedWords
            arrTypedWordsWithCount(0, index) = elem.Key
            arrTypedWordsWithCount(1, index) = elem.Value
            index += 1
        Next

        If dicFileWords IsNot Nothing And dicTypedWords IsNot Nothing Then

            ' compare words and their count base on number of words in the array of typed words if greater or less than the array of exam words
            If dicFileWords.Count - dicTypedWords.Count >= 0 Then
                For row = 0 To dicFileWords.Count - 1
                    For col = 0 To dicTypedWords.Count - 1
                        If row <= dicFileWords.Count - 1 AndAlso arrWordsWithCount(0, row) = arrTypedWordsWithCount(0, col) Then
                            If arrWordsWithCount(1, row) = arrTypedWordsWithCount(1, col) Then
                                intCorrectWord += arrWordsWithCount(1, row)

                            ElseIf arrWordsWithCount(1, row) < arrTypedWordsWithCount(1, col) Then
                                intCorrectWord += arrWordsWithCount(1, row)
                                ' subtract the count of exam word from the count of typed word
                                intWrongWord += (arrTypedWordsWithCount(1, col) - arrWordsWithCount(1, row))
                                arrWrongWord.Add(arrTypedWordsWithCount(0, col).ToString.Trim)
                            ElseIf arrWordsWithCount(1, row) > arrTypedWordsWithCount(1, col) Then
                                intCorrectWord += arrTypedWordsWithCount(1, col)
                            End If
                            If row <= dicFileWords.Count - 1 Then
                                row += 1
                            End If
                            ' After a match, row moves on and col is set to -1, which the inner
                            ' Next turns into 0, so the search for the new row starts again from
                            ' the first typed word.
                            col = -1

                        End If
                    Next
                Next
            Else
                For col = 0 To dicTypedWords.Count - 1
                    For row = 0 To dicFileWords.Count - 1
                        If col <= dicTypedWords.Count - 1 AndAlso arrTypedWordsWithCount(0, col) = arrWordsWithCount(0, row) Then
                            If arrTypedWordsWithCount(1, col) = arrWordsWithCount(1, row) Then
                                intCorrectWord += arrWordsWithCount(1, row)

                            ElseIf arrTypedWordsWithCount(1, col) < arrWordsWithCount(1, row) Then
                                intCorrectWord += arrTypedWordsWithCount(1, col)

                            ElseIf arrTypedWordsWithCount(1, col) > arrWordsWithCount(1, row) Then
                                intCorrectWord += arrWordsWithCount(1, row)
                                ' subtract the count of exam word from the count of typed word
                                intWrongWord += (arrTypedWordsWithCount(1, col) - arrWordsWithCount(1, row))
                                arrWrongWord.Add(arrTypedWordsWithCount(0, col).ToString.Trim)

                            End If
                            If col <= dicTypedWords.Count - 1 Then
                                col += 1
                            End If

                            row = -1
                        End If
                    Next
                Next
            End If

            ' Typed words with no entry in the source count as wrong once per occurrence and are
            ' added to arrWrongWord that many times.
            Dim bolInTheArr As Boolean = True
            For col = 0 To dicTypedWords.Count - 1
                bolInTheArr = True
                ' compare words in array of typed words that starts from column=0 which may not be compared with words in array of exam words and increment the wrong words
                For row = 0 To dicFileWords.Count - 1
                    If arrTypedWordsWithCount(0, col) = arrWordsWithCount(0, row) Then
                        bolInTheArr = False
                    End If
                Next
                If bolInTheArr = True Then
                    intWrongWord += arrTypedWordsWithCount(1, col)
                    For i = 0 To arrTypedWordsWithCount(1, col) - 1

                        arrWrongWord.Add(arrTypedWordsWithCount(0, col).ToString.Trim)
                    Next

                End If
            Next
            ' subtract the count of exam words from the count of typed words and consider it as neglect words
            intForgetWord = arrFileWords.Count - arrTypedFileWords.Count
        Else
            intCorrectWord = 0
            intForgetWord = 0
            intWrongWord = arrFileWords.Count - 1
        End If

    End Sub
    Public Function IsInArray(ByVal FindValue As Object, arrSearch As Object) As Boolean

    End Function

    ''' <summary>
    ''' Prepares the part's files on disk. It returns False if any file failed to decompress, but
    ''' still processes the rest. The destination folder is deleted first, and the application ends
    ''' if that fails. Zip entries are also extracted to C:\, and for the Windows exam the extracted
    ''' folder is renamed to the destination's name.
    ''' </summary>
    Private Function CopyExamFiles(ByVal intPartID As Integer) As Boolean

        Dim oData As New GetSDFData
        Dim oTable As DataTable = oData.GetPartFilesByPartID(intPartID)
        Dim oCompressor As New TextCompressor
        Dim bolReturnValue As Boolean = True

        Dim strDest As String

        ' Part 0 uses the Arabic folder when the candidate's language is Arabic; other parts use
        ' the English folder.
        If intPartNumber = 0 Then
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                strDest = strArabicFolderPath
            End If
        Else
            strDest = strEnglishFolderPath
        End If

        Try
            If My.Computer.FileSystem.DirectoryExists(strDest) Then
                My.Computer.FileSystem.DeleteDirectory(strDest, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            End If
        Catch ex As Exception
            EVVENIXMessage.Show(objGlobalKeys.GetKey("key_file_in_use", EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Error _
                                     , FormStartPosition.CenterScreen, False, "Message")
            End
        End Try

        For Each oRow As DataRow In oTable.Rows
            ' A failed file sets the result to False, but the loop carries on with the remaining
            ' files.
            If oCompressor.DecompressFile(CStr(oRow("tefl_filePath")).Replace("[Temp]", Path.GetTempPath)) = False Then
                bolReturnValue = False
            End If
            If CStr(oRow("tefl_filePath")).ToLower.EndsWith(".zip") Then

                TextCompressor.Decompress(oRow("tefl_filePath"), "C:\", "")
                If objGlobalCurrentExam = EVVENIXExams.Windows Then
                    ' RenameDirectory takes the folder's new name rather than a full path, hence
                    ' C:\ is stripped from strDest.
                    My.Computer.FileSystem.RenameDirectory(CStr(oRow("tefl_filePath")).ToLower.Replace(".zip", ""), strDest.Replace("C:\", ""))
                End If
            End If
        Next

        ' The destination folder exists when this returns, even if nothing was extracted into it.
        If My.Computer.FileSystem.DirectoryExists(strDest) = False Then
            My.Computer.FileSystem.CreateDirectory(strDest)
        End If

        Return bolReturnValue

    End Function

    ''' <summary>
    ''' Removes the files and folders of a finished part and returns True, or returns False on any
    ''' exception so that callers retry. Processes from a fixed list of names are first killed and
    ''' waited for, followed by a further five-second pause.
    ''' </summary>
    Private Function ClearDirctories(ByVal intPartID As Integer) As Boolean

        EndOfficeProcesses()
Check:
        ' Loops back to Check until no process from the list is running.
        If StillInProcess() Then GoTo Check

        Threading.Thread.Sleep(5000)
        Dim dirToDeleteFrom As String = strEnglishFolderPath
        ' As when copying, part 0 uses the Arabic folder and the other part the English one.
        If intPartNumber = 0 Then
            dirToDeleteFrom = strArabicFolderPath
        End If

        Try
            Dim oInstallPath As DirectoryInfo
            ' For the Windows exam, only the language folder is cleared. All files at any depth
            ' are made writable and deleted, and subfolders whose attributes are exactly ReadOnly
            ' plus Directory are unflagged and deleted. The folder itself is then removed
            ' recursively.
            If objGlobalCurrentExam = EVVENIXExams.Windows Then

                Dim oDir As DirectoryInfo = New DirectoryInfo(dirToDeleteFrom)
                Dim fi As FileInfo = Nothing

                For Each fi In oDir.GetFiles("*.*", SearchOption.AllDirectories)
                    Dim oFI As New FileInfo(fi.FullName)

                    File.SetAttributes(fi.FullName, FileAttributes.Normal)
                    oFI.Delete()
                Next

                oInstallPath = New DirectoryInfo(dirToDeleteFrom)
                If Not oInstallPath Is Nothing Then
                    For Each drStyleDirectory As DirectoryInfo In oInstallPath.GetDirectories
                        If drStyleDirectory.Attributes = (FileAttributes.ReadOnly Or FileAttributes.Directory) Then

                            drStyleDirectory.Attributes = FileAttributes.Directory

                            drStyleDirectory.Delete(True)
                        End If
                    Next
                End If
                If My.Computer.FileSystem.DirectoryExists(dirToDeleteFrom) Then
                    oInstallPath.Delete(True)
                End If
                Return True
            End If

            Dim oData As New GetSDFData
            Dim otblParts As DataTable = oData.GetPartFilesByPartID(intPartID)

            For Each oRow As DataRow In otblParts.Rows

                ' Other exams work from the part's file rows. A [Temp] path is a single file to
                ' delete, and a zip path names a folder extracted beside it. Any other path is
                ' reduced to its parent folder, which is cleared and then removed.
                Dim arrPath() As String = CType(oRow("tefl_filePath"), String).Split("\")
                If CStr(oRow("tefl_filePath")).Contains("[Temp]") = True Then
                    oRow("tefl_filePath") = oRow("tefl_filePath").Replace("[Temp]", Path.GetTempPath)
                    If My.Computer.FileSystem.FileExists(oRow("tefl_filePath")) Then
                        Dim oFI As New FileInfo(oRow("tefl_filePath"))
                        oFI.Delete()
                    End If

                ElseIf CStr(oRow("tefl_filePath")).ToLower.EndsWith(".zip") Then
                    If My.Computer.FileSystem.DirectoryExists(CStr(oRow("tefl_filePath")).ToLower.Replace(".zip", "")) Then
                        oInstallPath = New DirectoryInfo(CStr(oRow("tefl_filePath")).ToLower.Replace(".zip", ""))
                        oInstallPath.Delete(True)
                    End If
                Else
                    Dim strFilePath As String = ""
                    ' Rejoins all but the last path segment; for example, C:\Exams\P1\doc.docx
                    ' gives C:\Exams\P1.
                    For i As Integer = 0 To arrPath.Length - 2
                        strFilePath &= arrPath(i)
                        If i <> arrPath.Length - 2 Then strFilePath &= "\"
                    Next

                    If My.Computer.FileSystem.DirectoryExists(strFilePath) Then
                        ' For the Internet exam, the folder's top-level files are made writable
                        ' and deleted. For other exams, only subfolders marked exactly ReadOnly
                        ' plus Directory are removed. In both cases the folder is then deleted
                        ' recursively.
                        If objGlobalCurrentExam <> EVVENIXExams.Internet Then

                            oInstallPath = New DirectoryInfo(strFilePath)
                            If Not oInstallPath Is Nothing Then
                                For Each drStyleDirectory As DirectoryInfo In oInstallPath.GetDirectories
                                    If drStyleDirectory.Attributes = (FileAttributes.ReadOnly Or FileAttributes.Directory) Then

                                        drStyleDirectory.Attributes = FileAttributes.Directory

                                        drStyleDirectory.Delete(True)
                                    End If
                                Next
                            End If
                        Else
                            oInstallPath = New DirectoryInfo(strFilePath)
                            For Each drStyleDirectory As FileInfo In oInstallPath.GetFiles
                                File.SetAttributes(drStyleDirectory.FullName, FileAttributes.Normal)
                                drStyleDirectory.Delete()
                            Next
                        End If

                        If My.Computer.FileSystem.DirectoryExists(strFilePath) Then
                            oInstallPath.Delete(True)
                        End If
                    End If

                End If

            Next

            ' The same clearing is then applied to the part's language folder.
            If My.Computer.FileSystem.DirectoryExists(dirToDeleteFrom) Then
                If objGlobalCurrentExam <> EVVENIXExams.Internet Then

                    oInstallPath = New DirectoryInfo(dirToDeleteFrom)
                    If Not oInstallPath Is Nothing Then
                        For Each drStyleDirectory As DirectoryInfo In oInstallPath.GetDirectories
                            If drStyleDirectory.Attributes = (FileAttributes.ReadOnly Or FileAttributes.Directory) Then

                                drStyleDirectory.Attributes = FileAttributes.Directory

                                drStyleDirectory.Delete(True)
                            End If
                        Next
                    End If
                Else
                    oInstallPath = New DirectoryInfo(dirToDeleteFrom)
                    For Each drStyleDirectory As FileInfo In oInstallPath.GetFiles
                        File.SetAttributes(drStyleDirectory.FullName, FileAttributes.Normal)
                        drStyleDirectory.Delete()
                    Next
                End If

                If My.Computer.FileSystem.DirectoryExists(dirToDeleteFrom) Then
                    oInstallPath.Delete(True)
                End If
            End If
            Return True
        Catch ex As IOException
            ' All three catches return False, so any failure leads to a retry in FinishPart or
            ' FinishExam.
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        Catch ex As Exception
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Kills each running process whose name, compared in upper case, is in the same fixed list
    ''' that StillInProcess checks. The two lists must stay identical, or ClearDirctories waits on a
    ''' process that was never killed.
    ''' </summary>
    Private Sub EndOfficeProcesses()
        Dim ArrProcs() As Process

        ArrProcs = Process.GetProcesses()

        For Each Proc As Process In ArrProcs
            If Proc.ProcessName.ToUpper = "MSACCESS" Or Proc.ProcessName.ToUpper = "WINWORD" Or Proc.ProcessName.ToUpper = "EXCEL" _
               Or Proc.ProcessName.ToUpper = "POWERPNT" Or Proc.ProcessName.ToUpper = "MSTORDB" Or Proc.ProcessName.ToUpper = "MSTORE" _
               Or Proc.ProcessName.ToUpper = "IEXPLORE" Or Proc.ProcessName.ToUpper = "MSPVIEW" Or Proc.ProcessName.ToUpper = "MSOHELP" Then


                Proc.Kill()
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns True as soon as any process from the list is found.
    ''' </summary>
    Private Function StillInProcess() As Boolean
        Dim ArrProcs() As Process

        ArrProcs = Process.GetProcesses()

        For Each Proc As Process In ArrProcs

            If Proc.ProcessName.ToUpper = "MSACCESS" Or Proc.ProcessName.ToUpper = "WINWORD" Or Proc.ProcessName.ToUpper = "EXCEL" _
               Or Proc.ProcessName.ToUpper = "POWERPNT" Or Proc.ProcessName.ToUpper = "MSTORDB" Or Proc.ProcessName.ToUpper = "MSTORE" _
               Or Proc.ProcessName.ToUpper = "IEXPLORE" Or Proc.ProcessName.ToUpper = "MSPVIEW" Or Proc.ProcessName.ToUpper = "MSOHELP" Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Disabling the timer first makes it fire only once, and it is also the signal the DoEvents
    ''' loop in btnFinishExam_Click checks after FinishExam returns.
    ''' </summary>
    Private Sub tmrFinish_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFinish.Tick
        tmrFinish.Enabled = False
        FinishExam()
    End Sub
    ''' <summary>
    ''' Caps the typed text at 300 space-separated words.
    ''' </summary>
    Private Sub richFileTypied_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles richFileTypied.TextChanged
        Dim strTypedWords() As String = richFileTypied.Text.Split(" ")
        Dim strTempTypedWords(299) As String
        Dim intTotalLength = 0
        CleanUpArray(strTypedWords)
        For i As Integer = 0 To strTypedWords.Length - 1
            If i <= 299 Then
                If strTypedWords(i) <> "" Then
                    strTempTypedWords(i) = strTypedWords(i).ToLower.Trim
                    intTotalLength += strTypedWords(i).Length
                End If
            End If
        Next
        ' With more than 300 non-empty words, the text is cut right after the 300th word, at the
        ' point given by the lengths of the first 300 words plus 299 separating spaces. For
        ' example, 301 one-letter words give 300 + 299 = 599, keeping 300 letters and 299 spaces.
        ' Setting Text raises this event again, but 300 words no longer exceed the limit.
        If strTypedWords.Count(Function(strWord) strWord <> "") > 300 Then
            EVVENIXMessage.Show("عذرا لقد تجاوزت الحد المسموح به لادخال النص", MessageBoxButtons.OK, MessageBoxIcon.Error _
                                     , FormStartPosition.CenterScreen, False, "Message")
            intTotalLength = intTotalLength + 298 + 1
            richFileTypied.Text = richFileTypied.Text.Remove(intTotalLength)
        End If
    End Sub
    ''' <summary>
    ''' Arr refers to the caller's array, so the shifting done by DeleteItem changes it in place;
    ''' each empty entry found is closed up by moving the later entries one slot left.
    ''' </summary>
    Private Sub CleanUpArray(ByVal Arr As Object)
        For i As Integer = 0 To UBound(Arr) - 1
            If Arr(i) = "" Then
                DeleteItem(Arr, i)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Moves the entries after index one place left and blanks the last slot, so the array keeps
    ''' its length; for example, a, "", b becomes a, b, "".
    ''' </summary>
    Sub DeleteItem(ByVal Arr As Object, ByVal index As Long)
        For i As Long = index To UBound(Arr) - 1
            Arr(i) = Arr(i + 1)
        Next
        Arr(UBound(Arr)) = ""
    End Sub

    ''' <summary>
    ''' For part 0, right-aligns richFileOrderd's selection only in a short window near the start.
    ''' With a 10-minute part the test needs more than 50 seconds and more than 8 minutes in the
    ''' span, which means between 9:51 and 9:59 remaining.
    ''' </summary>
    Private Sub tmrPrintScreen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPrintScreen.Tick
        If intPartNumber = 0 Then
            If (span.Seconds) > ((intArabicPartTime) * 6) - 10 And span.Minutes > intArabicPartTime - 2 Then
                richFileOrderd.SelectionAlignment = HorizontalAlignment.Right
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps the last installed layout whose name contains Arabic and the last whose name contains
    ''' English or US. A name that matches more than one test is taken by the first test only, so it
    ''' fills one field.
    ''' </summary>
    Public Sub GetLanguages()
        For Count As Integer = 0 To InputLanguage.InstalledInputLanguages.Count - 1

            If InputLanguage.InstalledInputLanguages.Item(Count).LayoutName.Contains("Arabic") Then
                ArabicInput = InputLanguage.InstalledInputLanguages.Item(Count)
            ElseIf InputLanguage.InstalledInputLanguages.Item(Count).LayoutName.Contains("English") Then
                EnglishInput = InputLanguage.InstalledInputLanguages.Item(Count)
            ElseIf InputLanguage.InstalledInputLanguages.Item(Count).LayoutName.Contains("US") Then
                EnglishInput = InputLanguage.InstalledInputLanguages.Item(Count)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The hover and leave handlers swap each button's background image between its normal and
    ''' hover resources.
    ''' </summary>
    Private Sub btnRemainingTime_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemainingTime.MouseHover

        Me.btnRemainingTime.BackgroundImage = CType(My.Resources.button_timehover, System.Drawing.Bitmap)

    End Sub

    Private Sub btnRemainingTime_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemainingTime.MouseLeave
        Me.btnRemainingTime.BackgroundImage = CType(My.Resources.button_time, System.Drawing.Bitmap)
    End Sub

    Private Sub btnFinishExam_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinishExam.MouseHover

        Me.btnFinishExam.BackgroundImage = CType(My.Resources.button1_hover, System.Drawing.Bitmap)
    End Sub

    Private Sub btnFinishExam_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinishExam.MouseLeave
        Me.btnFinishExam.BackgroundImage = CType(My.Resources.button1, System.Drawing.Bitmap)
    End Sub
End Class
