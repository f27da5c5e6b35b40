''' <summary>
''' Grades one exam part in which the candidate edits and saves a Word document, adding each passed
''' sub-question's mark to the candidate's part mark. StartPart opens the part's source file in
''' Word. CorrectPart then calls CheckOpen to pick the document to grade and copy its paragraphs
''' into arrParagraphs. It then runs Question1 to Question5 in order, which together cover
''' sub-questions 1 to 8, and finally adds this part's share to the overall mark. Communication
''' errors with Word are handled by showing a message, marking every sub-question as failed and
''' logging the error.
''' </summary>
Public Class Part_1
    Inherits PartsBase

    ''' <summary>
    ''' Rows from the part table filtered by part id; only the first row is read, for the file path.
    ''' </summary>
    Dim iRow() As DataRow
    ''' <summary>
    ''' Set after Word rejects a call, so that the next CheckOpen attempt waits five seconds before
    ''' it talks to Word again.
    ''' </summary>
    Dim bolErr As Boolean = False
    ''' <summary>
    ''' True once CheckOpen has matched a document by file name or by marker text box, which stops
    ''' both search loops.
    ''' </summary>
    Dim bFindDoc As Boolean = False

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim dtCorrention As DataTable = IntStartPartWinword(intPartID)
        ' The filter is built by concatenating the integer id. If no row matches, iRow(0) on the
        ' next line throws.
        iRow = dtCorrention.Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        objWordDocument = objWordApplication.Documents.Open(iRow(0)("tefl_filePath"), Microsoft.Office.Core.MsoTriState.msoFalse)
        objWordApplication.Activate()
    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Reset before the questions run, because each passed sub-question adds to this value.
            objGlobalCandidate.Can_Part_Mark = 0
            ' If CheckOpen fails, it has already reported all eight sub-questions, so the
            ' questions are skipped and the part mark stays 0.
            If CheckOpen() Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' Adds this part's average share, e.g. a part mark of 8 with 4 exam parts adds 2 to
            ' Can_Mark; a failed part still adds 0.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
            Me.Dispose()
        Catch ex As Exception
            ' Only the "RPC server unavailable" error, in its English or Arabic message text, is
            ' handled here: the part number replaces "@@@" in message key 81, all eight
            ' sub-questions are reported failed and the error is logged. Any other error is
            ' rethrown.
            If (ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For intIndex As Integer = 1 To 8
                    Me.ReportQuestion(intIndex, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Drops the paragraph snapshot taken by CheckOpen, and does nothing when it is already
    ''' Nothing.
    ''' </summary>
    Private Sub Dispose()
        If Not arrParagraphs Is Nothing Then
            arrParagraphs.Clear()
            arrParagraphs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when Word has at least one document open and its paragraphs were copied
    ''' into arrParagraphs. On every False path, sub-questions 1 to 8 have been reported failed,
    ''' except when the retry dialog is not answered with OK, which leaves Count at 0 and reaches
    ''' the same reporting below.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim Count As Integer
        Try
            If bolErr Then
                ' Retry pause after a rejected call, before probing Word again.
                Threading.Thread.Sleep(5000)
            End If
            ' Reading the document count is the first call into Word, so a dead Word process shows
            ' up here as the RPC error handled below.
            Count = objWordApplication.Documents.Count
        Catch ex As Exception
            If (ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For intIndex As Integer = 1 To 8
                    Me.ReportQuestion(intIndex, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
            If (ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message") = DialogResult.OK Then
                    bolErr = True
                    ' Recursive retry: bolErr makes the next attempt sleep first, and the retries
                    ' continue for as long as Word keeps rejecting calls and the user presses OK.
                    Return CheckOpen()
                End If
            Else
                For intIndex As Integer = 1 To 8
                    Me.ReportQuestion(intIndex, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
        Try
            bFindDoc = False
            If Count > 0 Then

                ' Word collections are 1-based. The first document wins if its lower-cased full
                ' name matches one of two fixed file paths under strArabicFolderPath, or if it
                ' contains a text box whose trimmed text is "***".
                For i As Object = 1 To objWordApplication.Documents.Count
                    If objWordApplication.Documents.Item(i).FullName.ToLower = strArabicFolderPath & "\اعتماد الشهادة الدولية.docx" Or objWordApplication.Documents.Item(i).FullName.ToLower = strArabicFolderPath & "\شهادة سامر النجار الدولية في مهارات تقنية المعلومات.docx" Then
                        objWordDocument = objWordApplication.Documents.Item(i)
                        bFindDoc = True
                        Exit For
                    ElseIf objWordApplication.Documents.Item(i).Shapes.Count > 0 Then
                        For j As Object = 1 To objWordApplication.Documents.Item(i).Shapes.Count
                            If objWordApplication.Documents.Item(i).Shapes.Item(j).Type = Microsoft.Office.Core.MsoShapeType.msoTextBox Then
                                If objWordApplication.Documents.Item(i).Shapes.Item(j).TextFrame.TextRange.Text.Trim = "***" Then
                                    objWordDocument = objWordApplication.Documents.Item(i)
                                    bFindDoc = True
                                    ' This leaves only the shape loop; the check after it leaves
                                    ' the document loop.
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    If bFindDoc Then Exit For
                Next
                If Not bFindDoc Then
                    ' Fallback when no document matched: whichever document is active is graded.
                    objWordDocument = objWordApplication.ActiveDocument
                End If
                ' The snapshot gives the questions 0-based indexing, so arrParagraphs(0) is the
                ' document's first paragraph.
                arrParagraphs = New ArrayList
                For Each oParagraph As Object In objWordDocument.Paragraphs
                    arrParagraphs.Add(oParagraph)
                Next
                Return True
            Else
                For intIndex As Integer = 1 To 8
                    Me.ReportQuestion(intIndex, False)
                Next
                Return False
            End If
        Catch ex As Exception
            ' A rejected call during the search gets the same message-and-retry handling, but it
            ' retries without waiting for OK.
            If (ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                Return CheckOpen()
            Else
                For intIndex As Integer = 1 To 8
                    Me.ReportQuestion(intIndex, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sub-question 1 checks the text of the first paragraph. The wrong phrase is tested first, so
    ''' text that contains it fails even if it also contains the expected title.
    ''' </summary>
    Private Sub Question1()
        Try
            If Not arrParagraphs Is Nothing Then
                Dim objP As Object
                objP = arrParagraphs(0)
                If Not objP.Range.Text Is Nothing Then
                    If InStr(Trim(objP.Range.Text), "النجار لتقنية المعلومات") > 0 Then
                        ReportQuestion(1, False)
                    ElseIf InStr(Trim(objP.Range.Text), "شهادة سامر النجار في مهارات تقنية المعلومات") > 0 Then
                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1))
                    Else
                        ReportQuestion(1, False)
                    End If
                Else
                    ReportQuestion(1, False)
                End If
            Else
                ReportQuestion(1, False)
            End If
        Catch ex As Exception
            ReportQuestion(1, False)
        End Try

    End Sub

    Private Sub Question2()
        Dim objAlignment As Object = 1
        Try
            If Not arrParagraphs Is Nothing Then
                ' Late-bound comparison of the first paragraph's Alignment with 1; any error,
                ' including an empty list, counts as a fail.
                If arrParagraphs(0).Alignment = objAlignment Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(2))
                Else
                    ReportQuestion(2, False)
                End If
            Else
                ReportQuestion(2, False)
            End If
        Catch ex As Exception
            ReportQuestion(2, False)
        End Try

    End Sub

    ''' <summary>
    ''' Checks sub-questions 3 to 6 independently on the first paragraph's font: name Arial,
    ''' bidirectional size 18, bold and italic. A range with mixed formatting does not return the
    ''' single expected value, so it fails that check.
    ''' </summary>
    Private Sub Question3()
        Try
            If Not arrParagraphs Is Nothing Then
                Dim objP As Object
                objP = arrParagraphs(0)
                If objP.Range.Font.Name = "Arial" Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(3))
                Else
                    ReportQuestion(3, False)
                End If
                If objP.Range.Font.SizeBi = 18 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(4))
                Else
                    ReportQuestion(4, False)
                End If
                If objP.Range.Font.Bold = True Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(5))
                Else
                    ReportQuestion(5, False)
                End If
                If objP.Range.Font.Italic = True Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(6))
                Else
                    ReportQuestion(6, False)
                End If
            Else
                For i As Integer = 3 To 6
                    ReportQuestion(i, False)
                Next
            End If
        Catch ex As Exception
            ' An error at any point reports all four sub-questions as failed.
            For i As Integer = 3 To 6
                ReportQuestion(i, False)
            Next
        End Try
    End Sub
    ''' <summary>
    ''' Sub-question 7 is awarded only when the first non-empty paragraph starting with the fixed
    ''' heading is followed by two paragraphs that match two fixed sentences exactly after trimming.
    ''' The heading must have more than three paragraphs from its own index to the end of the list.
    ''' The loop stops at the first heading it finds, whether or not the sentences match.
    ''' </summary>
    Private Sub Question4()
        Try
            If Not arrParagraphs Is Nothing Then
                Dim objP As Object
                Dim intParIndex As Integer = 0
                Dim bolFind As Boolean = False
                Dim bolFindParagraph As Boolean = False
                For Each objP In arrParagraphs
                    ' Paragraphs for which CheckEmptyParagraphs returns True are skipped, but they
                    ' still count toward intParIndex.
                    If Not CheckEmptyParagraphs(objP.Range.Text) Then
                        ' For example, with 6 paragraphs a heading at index 2 qualifies because 6
                        ' > 5, and then indexes 3 and 4 are compared.
                        If arrParagraphs.Count > intParIndex + 3 Then
                            If objP.Range.Text.Trim.StartsWith("شركة النجار للاستشارات والملكية الفكرية") Then
                                ' Reassigning the loop variable reads the following paragraph; the
                                ' For Each enumeration over the list itself is not changed.
                                objP = arrParagraphs.Item(intParIndex + 1)
                                If objP.Range.Text.Trim = "تعد شركة النجار للاستشارات والملكية الفكرية إحدى شركات مجموعة سامر النجار." Then
                                    bolFind = True
                                Else
                                    bolFind = False
                                End If
                                objP = arrParagraphs.Item(intParIndex + 2)
                                If objP.Range.Text.Trim = "تعد مجموعة سامر النجار اكبر مجموعة عربية من شركات الخدمات المهنية." Then
                                    bolFindParagraph = True
                                    Exit For
                                Else
                                    bolFindParagraph = False
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                    ' For Each has no index, so this counter tracks the position of the current
                    ' paragraph for the lookups above.
                    intParIndex += 1
                Next
                If bolFind And bolFindParagraph Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(7))
                Else
                    ReportQuestion(7, False)
                End If
            Else
                ReportQuestion(7, False)
            End If
        Catch ex As Exception
            ReportQuestion(7, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sub-question 8 checks that the graded document's lower-cased full path equals the expected
    ''' file name under strArabicFolderPath, which means the candidate saved under that name.
    ''' </summary>
    Private Sub Question5()
        Try
            If objWordDocument.FullName.ToLower = strArabicFolderPath & "\شهادة سامر النجار الدولية في مهارات تقنية المعلومات.docx" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(8))
            Else
                ReportQuestion(8, False)
            End If
        Catch ex As Exception
            ReportQuestion(8, False)
        End Try
    End Sub
End Class
