''' <summary>
''' Grades one exam part by inspecting a Word document the candidate edited, using the Word
''' automation objects inherited from PartsBase. StartPart loads the part's data rows and brings
''' Word to the front. CorrectPart later resets the part mark and calls CheckOpen, which finds the
''' candidate's document and copies its paragraphs into arrParagraphs. Question1 to Question5 then
''' each add their sub-question mark or report it as failed, using ids 1567 to 1572. The part mark
''' is finally scaled into the candidate's total, and COM failures from Word are recognised by their
''' message text, in English or a localized form.
''' </summary>
Public Class Part_126
    Inherits PartsBase

    Private iRow() As DataRow
    ''' <summary>
    ''' Set once a Word call has been rejected; from then on every CheckOpen on this instance waits
    ''' five seconds before touching Word.
    ''' </summary>
    Private bolErr As Boolean = False
    ''' <summary>
    ''' True only when CheckOpen matched the document by file name or by the "***" text box, not
    ''' when it fell back to the active document.
    ''' </summary>
    Private bFindDoc As Boolean = False
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim dtt As DataTable
        dtt = GlobalMethods.IntStartPartWinword(intPartID)

        ' Keeps only the rows belonging to this part, matched on the part id column.
        iRow = dtt.Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        objWordApplication.Activate()
    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Reset first, because the mark for the document and each Question method add to it
            ' with +=.
            GlobalDeclarations.objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() = True Then
                ' Finding the expected document earns sub-question 1567. On the ActiveDocument
                ' fallback, 1567 is neither awarded nor reported, while the other questions are
                ' still graded.
                If bFindDoc = True Then
                    GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1567))
                End If
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' Each part contributes its mark divided by the number of parts. For example, a part
            ' mark of 10 with EXAM_PARTS_NO of 5 adds 2 to Can_Mark.
            GlobalDeclarations.objGlobalCandidate.Can_Mark += GlobalDeclarations.objGlobalCandidate.Can_Part_Mark / GlobalDeclarations.objGlobalExam.EXAM_PARTS_NO
            Dispose()
        Catch objErr As Exception
            ' If Word's process is gone, every sub-question of this part is reported as failed and
            ' the error is logged instead of being rethrown. Any other exception propagates to the
            ' caller.
            If objErr.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or objErr.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", CStr(GlobalDeclarations.intPartNumber)), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 1567 To 1572
                    Me.ReportQuestion(i, False)
                Next
                GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(objErr)
                Exit Sub
            Else
                Throw objErr
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Drops the paragraph snapshot once grading is done, so the Word paragraph objects are no
    ''' longer held by this list.
    ''' </summary>
    Private Sub Dispose()
        If IsNothing(arrParagraphs) = False Then
            arrParagraphs.Clear()
            arrParagraphs = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when Word has at least one open document. In that case objWordDocument is
    ''' set and arrParagraphs is filled. On every False return, sub-questions 1567 to 1572 have
    ''' already been reported as failed.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim iCount As Integer
        Try
            If bolErr = True Then
                ' This delay applies on the retry that follows a rejected call, giving a busy Word
                ' time to accept calls again.
                System.Threading.Thread.Sleep(5000)
            End If
            iCount = objWordApplication.Documents.Count
        Catch objErr As Exception
            If objErr.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or objErr.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", CStr(GlobalDeclarations.intPartNumber)), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 1567 To 1572
                    Me.ReportQuestion(i, False)
                Next
                GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(objErr)
                Return False
            ElseIf objErr.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or objErr.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                If EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.OK Then
                    bolErr = True
                    Return CheckOpen()
                End If
            Else
                For i As Integer = 1567 To 1572
                    Me.ReportQuestion(i, False)
                Next
                GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(objErr)
                Return False
            End If
        End Try

        Try
            bFindDoc = False
            If iCount > 0 Then
                For i2 = 1 To objWordApplication.Documents.Count
                    ' FullName is lowercased, as strEnglishFolderPath already is. Both the starting
                    ' name and the saved-as name are accepted.
                    If objWordApplication.Documents.Item(i2).FullName.ToLower = strEnglishFolderPath & "\technology world.docx" Or objWordApplication.Documents.Item(i2).FullName.ToLower = strEnglishFolderPath & "\importance of technology.docx" Then
                        objWordDocument = objWordApplication.Documents.Item(i2)
                        bFindDoc = True
                        Exit For
                    Else
                        ' As an alternative to the file names, a document counts as the
                        ' candidate's if it holds a text box whose trimmed text is "***".
                        If objWordApplication.Documents.Item(i2).Shapes.Count > 0 Then
                            For i3 = 1 To objWordApplication.Documents.Item(i2).Shapes.Count
                                If objWordApplication.Documents.Item(i2).Shapes.Item(i3).Type = Microsoft.Office.Core.MsoShapeType.msoTextBox Then
                                    If objWordApplication.Documents.Item(i2).Shapes.Item(i3).TextFrame.TextRange.Text.Trim = "***" Then
                                        objWordDocument = objWordApplication.Documents.Item(i2)
                                        bFindDoc = True
                                        ' This only leaves the shape loop; the check after it
                                        ' leaves the document loop.
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If
                    If bFindDoc = True Then Exit For
                Next
                If bFindDoc = False Then
                    ' With no recognised document, grading still proceeds against whatever
                    ' document Word has active.
                    objWordDocument = objWordApplication.ActiveDocument
                End If
                ' The snapshot is zero-based and in document order, so index 2 is the third
                ' paragraph and the last index is Count - 1.
                arrParagraphs = New ArrayList
                For Each objParagraph In objWordDocument.Paragraphs
                    arrParagraphs.Add(objParagraph)
                Next
                Return True
            End If
            For i As Integer = 1567 To 1572
                Me.ReportQuestion(i, False)
            Next
            Return False
        Catch objErr As Exception
            ' A rejection while scanning documents restarts the whole check through the delayed
            ' retry, without waiting for a dialog answer.
            If objErr.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or objErr.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                Return CheckOpen()
            Else
                For i As Integer = 1567 To 1572
                    Me.ReportQuestion(i, False)
                Next
                GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(objErr)
                Return False
            End If
        End Try
    End Function
    Private Sub Question1()
        Try
            If IsNothing(arrParagraphs) Then
                ReportQuestion(1568, False)
                Exit Sub
            End If

            ' The sentence must appear somewhere inside the third paragraph; a shorter document
            ' fails.
            If arrParagraphs.Count >= 3 Then
                If InStr(arrParagraphs(2).Range.Text, "this technical solution enhanced the role of partially blind or completely blind people and the attempt of integrating them into society and not keep neglecting them") > 0 Then
                    GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1568))
                Else
                    ReportQuestion(1568, False)
                End If
            Else
                ReportQuestion(1568, False)
            End If
        Catch objErr As Exception
            ReportQuestion(1568, False)
        End Try
    End Sub
    Private Sub Question2()
        Try
            If IsNothing(arrParagraphs) Then
                ReportQuestion(1569, False)
                Exit Sub
            End If

            ' Only the first heading that has a paragraph after it decides the result. For
            ' example, if "Some of the available techniques" is at index 4, index 5 must start
            ' with the expected sentence. A heading that is the very last paragraph is skipped and
            ' the search continues.
            For i As Integer = 0 To arrParagraphs.Count - 1
                Dim objParagraph As Object = arrParagraphs(i)
                If objParagraph.Range.Text IsNot Nothing Then
                    If objParagraph.Range.Text.Trim.StartsWith("Some of the available techniques") Then
                        If arrParagraphs.Count > i + 1 Then
                            If arrParagraphs(i + 1).Range.Text.Trim.StartsWith("A blind person must continue his/her life normally without feeling that he/she is different than others.") Then

                                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1569))
                            Else
                                ReportQuestion(1569, False)
                            End If
                            Exit Sub
                        End If
                    End If
                End If
            Next
            ReportQuestion(1569, False)
        Catch objErr As Exception
            ReportQuestion(1569, False)
        End Try
    End Sub
    Private Sub Question3()
        Try
            If IsNothing(arrParagraphs) Then
                ReportQuestion(1570, False)
                Exit Sub
            End If
            ' Any paragraph containing the phrase can pass. The loop keeps looking after a
            ' paragraph that fails the word test, and the question is reported only when none
            ' passes.
            For Each objParagraph In arrParagraphs
                If objParagraph.Range.Text IsNot Nothing Then
                    If InStr(objParagraph.Range.Text, "As the Internet does") > 0 Then
                        Dim sString As String = objParagraph.Range.Text
                        ' Passes when "important" is absent and "necessary" is present, as the
                        ' FindWordInText results show.
                        If FindWordInText(sString, "important") = False And FindWordInText(sString, "necessary") = True Then
                            GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1570))
                            Exit Sub
                        End If
                    End If
                End If
            Next
            ReportQuestion(1570, False)
        Catch objErr As Exception
            ReportQuestion(1570, False)
        End Try
    End Sub
    Private Sub Question4()
        Try
            If IsNothing(arrParagraphs) Then
                ReportQuestion(1571, False)
                Exit Sub
            End If
            ' Only the document's final paragraph is examined. An empty list makes the index -1,
            ' which throws, and the Catch reports the question as failed.
            Dim objParagraph = arrParagraphs(arrParagraphs.Count - 1)

            If objParagraph.Range.Text IsNot Nothing Then
                If objParagraph.Range.Text.Trim.StartsWith("Among these technologies") Then
                    GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1571))
                Else
                    ReportQuestion(1571, False)
                End If
            Else
                ReportQuestion(1571, False)
            End If
        Catch objErr As Exception
            ReportQuestion(1571, False)
        End Try
    End Sub
    Private Sub Question5()
        Try
            ' Requires the graded document to be open under the new name inside the English folder
            ' and that file to exist on disk. If objWordDocument is Nothing, the exception lands
            ' in the Catch and the question is reported as failed.
            If objWordDocument.FullName.ToLower = strEnglishFolderPath.ToLower() & "\importance of technology.docx" And FileExists(strEnglishFolderPath & "\importance of technology.docx".ToLower()) Then
                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1572))
            Else
                ReportQuestion(1572, False)
            End If
        Catch objErr As Exception
            ReportQuestion(1572, False)
        End Try
    End Sub
End Class
