''' <summary>
''' Grades one exam part by inspecting a candidate's open Word document. StartPart opens the part in
''' Word and brings Word to the front. CorrectPart then calls CheckOpen, which picks the document to
''' grade and copies its paragraphs into the shared arrParagraphs list. Question1 through Question5
''' each read that list or objWordDocument and either add a sub-question mark to Can_Part_Mark or
''' report the sub-question as failed. The part total is folded into the candidate's overall mark,
''' and Dispose drops the paragraph list. Sub-questions 32 to 37 are the IDs this part uses for
''' marks and failure reports.
''' </summary>
Public Class Part_4
    Inherits PartsBase
    ''' <summary>
    ''' Rows of the part table whose exam-part ID matches the part being started, filled by
    ''' StartPart.
    ''' </summary>
    Private iRow As DataRow()
    ''' <summary>
    ''' Set once Word rejects a call; from then on every CheckOpen waits five seconds before reading
    ''' Word's document count again.
    ''' </summary>
    Private bolErr As Boolean = False
    ''' <summary>
    ''' True only when CheckOpen found one of the two expected file names or a "***" text-box
    ''' marker, rather than falling back to the active document.
    ''' </summary>
    Private bFindDoc As Boolean = False
    Sub New()
        MyBase.New()
    End Sub

#Region "Start Part"
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim dt As DataTable = IntStartPartWinword(intPartID)
        ' The filter is built by concatenating the integer ID, so it matches on the numeric column
        ' value.
        iRow = dt.[Select]("tefl_texp_id_ExamsParts2013 = " & intPartID)
        objWordApplication.Activate()
    End Sub
#End Region

#Region "Correct Part"
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Resets the part total so marks from an earlier run of this candidate object are not
            ' carried into this part.
            objGlobalCandidate.Can_Part_Mark = Nothing
            ' A False result means CheckOpen has already reported sub-questions 32 to 37 as
            ' failed, so no question is graded.
            If CheckOpen() = True Then
                ' Sub-question 32 is earned just for having the expected document open, not for
                ' its contents.
                If bFindDoc = True Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(32))
                End If
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' Each part contributes an equal share of the overall mark; for example, a part mark
            ' of 10 with EXAM_PARTS_NO of 5 adds 2.
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO)
            Dispose()
        Catch ex As Exception
            ' Both the English and the Arabic wording of the message are matched because the
            ' exception text depends on the system language.
            If ex.Message = ("The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)") Or ex.Message = ("The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False)
                ' Losing the Word connection fails every sub-question of the part, 32 to 37
                ' inclusive.
                For intSubQuestionNumber = 32 To 37
                    ReportQuestion(intSubQuestionNumber, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Releases the paragraph list so the next CheckOpen starts from a fresh copy of the document.
    ''' </summary>
    Private Sub Dispose()
        If Not arrParagraphs Is Nothing Then
            arrParagraphs.Clear()
            arrParagraphs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns True once a document is chosen and its paragraphs are copied into arrParagraphs.
    ''' When Word is unreachable, has no documents, or raises any other error, it reports all
    ''' sub-questions as failed and returns False. When Word rejects a call, it retries through
    ''' recursion after a five-second wait.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim intDocCount As Integer
        Try
            ' The pause gives a busy Word instance time to accept calls again before the retry.
            If bolErr = True Then
                System.Threading.Thread.Sleep(5000)
            End If
            intDocCount = objWordApplication.Documents.Count
        Catch ex As Exception
            If ex.Message = ("The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)") Or ex.Message = ("The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False)
                For intSubQuestionNumber = 32 To 37
                    ReportQuestion(intSubQuestionNumber, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            ElseIf ex.Message = ("Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Or ex.Message = ("Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                If (EVVENIXMessage.Show(objGlobalKeys.GetKey(82), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False) = DialogResult.OK) Then
                    bolErr = True
                    Return CheckOpen()
                End If
            Else
                For intSubQuestionNumber = 32 To 37
                    ReportQuestion(intSubQuestionNumber, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
        Try
            Dim i As Object
            Dim x As Object
            bFindDoc = False
            ' A Word instance with zero documents means the candidate has nothing to grade.
            If Not intDocCount <= 0 Then
                For i = 1 To objWordApplication.Documents.Count
                    ' A document counts as the expected one if its lowercase full path equals
                    ' either accepted file in the Arabic folder.
                    If (objWordApplication.Documents.Item(i).FullName.ToLower = strArabicFolderPath & "\عالم التقنية.docx") Or (objWordApplication.Documents.Item(i).FullName.ToLower = strArabicFolderPath & "\أهمية التقنية.docx") Then
                        objWordDocument = objWordApplication.Documents.Item(i)
                        bFindDoc = True
                        Exit For
                    Else
                        ' Otherwise a document is still accepted if any of its shapes is a text
                        ' box whose trimmed text is exactly "***".
                        If objWordApplication.Documents.Item(i).Shapes.Count > 0 Then
                            For x = 1 To objWordApplication.Documents.Item(i).Shapes.Count
                                If objWordApplication.Documents.Item(i).Shapes.Item(x).Type = Microsoft.Office.Core.MsoShapeType.msoTextBox Then
                                    If objWordApplication.Documents.Item(i).Shapes.Item(x).TextFrame.TextRange.Text.Trim = "***" Then
                                        objWordDocument = objWordApplication.Documents.Item(i)
                                        bFindDoc = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If
                    ' The inner Exit For leaves only the shape loop, so this check is needed to
                    ' stop the document loop as well.
                    If bFindDoc = True Then Exit For
                Next
                ' With no match, the active document is graded anyway, but sub-question 32 is not
                ' awarded.
                If bFindDoc = False Then
                    objWordDocument = objWordApplication.ActiveDocument
                End If
                ' Copying the paragraphs once lets every question index and scan the same
                ' snapshot.
                arrParagraphs = New ArrayList
                For Each objParagraph In objWordDocument.Paragraphs
                    arrParagraphs.Add(objParagraph)
                Next
                Return True
            Else
                For intSubQuestionNumber = 32 To 37
                    ReportQuestion(intSubQuestionNumber, False)
                Next
                Return False
            End If
        Catch ex As Exception
            ' Rejected calls during the document search are retried the same way, but here without
            ' waiting for an OK result.
            If ex.Message = ("Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Or ex.Message = ("Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False)
                bolErr = True
                Return CheckOpen()
            Else
                For intSubQuestionNumber = 32 To 37
                    ReportQuestion(intSubQuestionNumber, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
    End Function

    Private Sub Question1()
        Try
            If Not arrParagraphs Is Nothing Then
                ' Item(2) is the third paragraph because ArrayList indexes from zero, so at least
                ' three paragraphs are required.
                If (arrParagraphs.Count >= 3) Then

                    ' InStr returns 0 when the text is absent, and comparing with Nothing compares
                    ' with 0, so the mark is given only when the sentence is found.
                    If (InStr(arrParagraphs.Item(2).Range.Text, "وقد عمل هذا الحل التقني على تفعيل اكبر لدور ضعاف البصر أو فاقديه ومحاولة دمجهم في المجتمع وعدم تجاهلهم أو نسيانهم.") > Nothing) Then
                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(33))

                    Else
                        ReportQuestion(33, False)
                    End If
                Else
                    ReportQuestion(33, False)
                End If

            Else
                ReportQuestion(33, False)
            End If
        Catch ex As Exception
            ReportQuestion(33, False)
        End Try
    End Sub
    Private Sub Question2()
        Try
            Dim I As Integer
            If Not arrParagraphs Is Nothing Then
                I = Nothing
                For Each objParagraph In arrParagraphs
                    If Not objParagraph.Range.Text Is Nothing Then
                        If objParagraph.Range.Text.Trim.StartsWith("ولما كان الإنترنت بطبيعته لا يعتمد على النص") Then
                            ' The marker paragraph must not be the last one, because the next one
                            ' is checked for the required opening sentence.
                            If (arrParagraphs.Count > (I + 1)) Then
                                Dim objPar = arrParagraphs.Item(I + 1)
                                If Not objPar.Range.Text Is Nothing Then
                                    If objPar.Range.Text.Trim.StartsWith("لا بد أن يمارس المكفوفين حياتهم الطبيعية دون أن يشعروا بالاختلاف عن غيرهم") Then
                                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(34))
                                        Exit Sub
                                    End If
                                Else
                                    ReportQuestion(34, False)
                                    Exit Sub
                                End If
                            End If
                        End If
                        I = I + 1
                    End If
                Next
                ' Reached when no marker paragraph is directly followed by the expected opening
                ' sentence.
                ReportQuestion(34, False)
            Else
                ReportQuestion(34, False)
            End If
        Catch ex As Exception
            ReportQuestion(34, False)
        End Try
    End Sub
    Private Sub Question3()
        Try
            Dim strText As String
            If Not arrParagraphs Is Nothing Then
                For Each objParagraph In arrParagraphs
                    If Not objParagraph.Range.Text Is Nothing Then
                        ' Finds the paragraph that contains the opening phrase anywhere in its
                        ' text, not only at its start.
                        If InStr(objParagraph.Range.Text, "ولما كان الإنترنت بطبيعته لا يعتمد على النص") > Nothing Then
                            strText = objParagraph.Range.Text
                            ' Marks only when the paragraph lacks the first word and contains the
                            ' second one, as FindWordInText reports them.
                            If Not (FindWordInText(strText, "المهم")) And (FindWordInText(strText, "الضروري")) Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(35))
                                Exit Sub
                            End If
                        End If
                    End If
                Next
                ReportQuestion(35, False)
            Else
                ReportQuestion(35, False)
            End If
        Catch ex As Exception
            ReportQuestion(35, False)
        End Try
    End Sub
    Private Sub Question4()
        Try
            Dim I As Integer
            Dim objParagraph As Object
            If Not arrParagraphs Is Nothing Then
                I = Nothing
                For Each objParagraph In arrParagraphs
                    If Not objParagraph.Range.Text Is Nothing Then
                        ' Counts how many paragraphs begin with the phrase; duplicates make the
                        ' count larger than 1.
                        If objParagraph.Range.Text.Trim.StartsWith("ومن بين هذه التقنيات") Then
                            I = I + 1
                        End If
                    End If
                Next
                ' Reads the final paragraph; an empty list throws here, and the Catch then reports
                ' sub-question 36 as failed.
                objParagraph = arrParagraphs.Item(arrParagraphs.Count - 1)
                If Not objParagraph.Range.Text Is Nothing Then
                    If objParagraph.Range.Text.Trim.StartsWith("ومن بين هذه التقنيات") And (I = 1) Then
                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(36))
                    Else
                        ReportQuestion(36, False)
                    End If
                Else
                    ReportQuestion(36, False)
                End If
            Else
                ReportQuestion(36, False)
            End If
        Catch ex As Exception
            ReportQuestion(36, False)
        End Try
    End Sub
    Private Sub Question5()
        Try
            ' Passes only if the graded document is the second expected file by lowercase full
            ' path and the file also exists on disk.
            If (objWordDocument.FullName.ToLower = strArabicFolderPath & "\أهمية التقنية.docx") And FileExists(strArabicFolderPath & "\أهمية التقنية.docx".ToLower) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(37))
            Else
                ReportQuestion(37, False)
            End If
        Catch ex As Exception
            ReportQuestion(37, False)
        End Try
    End Sub
End Class
