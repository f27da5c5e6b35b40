''' <summary>
''' Grades one exam part by inspecting the candidate's open Word document through automation.
''' StartPart loads the part's data and brings Word forward. CorrectPart then calls CheckOpen, which
''' picks the target document and copies its paragraphs into arrParagraphs. After that, five checks
''' each add a sub-question mark or report the sub-question as failed. The part total, divided by
''' the exam's part count, is added to the candidate's overall mark, and the paragraph list is then
''' released.
''' </summary>
Public Class Part_129
    Inherits PartsBase

    ''' <summary>
    ''' Filled by StartPart with the part rows whose exam-part id matches the requested part.
    ''' </summary>
    Dim iRow() As DataRow

#Region " Question Code "
#Region " Main Code "
    ''' <summary>
    ''' Set after Word rejects a call; once True, each later CheckOpen waits five seconds before
    ''' asking Word for its documents.
    ''' </summary>
    Dim bolErr As Boolean = False
    ''' <summary>
    ''' Set by CheckOpen when a document is found by its expected path or by its marker text box;
    ''' CorrectPart awards sub-question 1598 only in that case.
    ''' </summary>
    Dim bFindDoc As Boolean = False
    ''' <summary>
    ''' prepare any thing you need before ready to start review the part
    ''' </summary>
    Public Overrides Sub StartPart(ByVal intPartID As Integer)

        Dim PartData As DataTable
        ' The returned table can hold rows for several parts, so the Select narrows it to this
        ' part's id.
        PartData = IntStartPartWinword(intPartID)
        iRow = PartData.Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        objWordApplication.Activate()

    End Sub

    ''' <summary>
    ''' review the candidate file and answers
    ''' </summary>
    ''' <param name="intPartID">be used if the part belong to many parts and used the som procedure to review</param>
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)

        Try

            MyBase.CorrectPart(intPartID)

            ' The part mark is rebuilt from zero on every call, so a repeated call does not count
            ' marks twice.
            objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then
                If bFindDoc Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1598))
                End If
                ' The questions run only when CheckOpen returns True, so objWordDocument and
                ' arrParagraphs are already set.
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If

            ' Example: a part mark of 60 in an exam with 6 parts adds 10 to the overall mark.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO

            '-------------------- Call Dispose
            Dispose()
            '-------------------- END Call Dispose

        Catch E As Exception
            ' The Word server error is matched by its message in two localized wordings; all six
            ' sub-questions are reported and the error is logged. Any other exception is rethrown,
            ' and the overall mark is not updated.
            If E.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or E.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.Nothing).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 1598 To 1603
                    ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(E)
            Else
                Throw E
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Drops the paragraph snapshot so the COM paragraph references are not kept after grading.
    ''' </summary>
    Private Sub Dispose()
        If arrParagraphs IsNot Nothing Then
            arrParagraphs.Clear()
            arrParagraphs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' to check the document is opened, if the document will be close when done the question for some part 
    ''' where they are include many part in the same document
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim intDocCount As Integer
        Try

            ' Backs off before talking to Word again after an earlier rejected call.
            If bolErr Then
                System.Threading.Thread.Sleep(5000)
            End If
            intDocCount = objWordApplication.Documents.Count
        Catch E As Exception
            ' If the Word server is gone, the candidate is warned with the part number put in
            ' place of the @@@ placeholder. All six sub-questions are reported and False is
            ' returned.
            If E.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or E.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.Nothing).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 1598 To 1603
                    ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(E)
                Return False
            ElseIf E.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or E.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                ' The result of the retry is returned to the caller.
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.Nothing), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.OK Then
                    bolErr = True
                    Return CheckOpen()
                End If
            Else
                For i As Integer = 1598 To 1603
                    ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(E)
                Return False
            End If
        End Try

        Try
            bFindDoc = False
            If intDocCount > 0 Then
                For docCount = 1 To objWordApplication.Documents.Count
                    ' A document is accepted by its exact lower-cased path under the English
                    ' folder, as either the .docx or the .dotx name.
                    If objWordApplication.Documents.Item(docCount).FullName.ToLower = strEnglishFolderPath.ToLower & "\joint cooperation.docx" Or objWordApplication.Documents.Item(docCount).FullName.ToLower = strEnglishFolderPath.ToLower & "\strengthening joint cooperation programs.dotx" Then
                        objWordDocument = objWordApplication.Documents.Item(docCount)
                        bFindDoc = True
                        Exit For
                    Else
                        ' Otherwise a document is accepted if any of its text boxes holds exactly
                        ' *** after trimming.
                        If objWordApplication.Documents.Item(docCount).Shapes.Count > 0 Then
                            For x = 1 To objWordApplication.Documents.Item(docCount).Shapes.Count
                                If objWordApplication.Documents.Item(docCount).Shapes.Item(x).Type = Microsoft.Office.Core.MsoShapeType.msoTextBox Then
                                    If objWordApplication.Documents.Item(docCount).Shapes.Item(x).TextFrame.TextRange.Text.Trim = "***" Then
                                        objWordDocument = objWordApplication.Documents.Item(docCount)
                                        bFindDoc = True
                                        ' This only leaves the shape loop; the check below stops
                                        ' the outer document loop.
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If
                    If bFindDoc Then
                        Exit For
                    End If
                Next
                If bFindDoc = False Then
                    ' Falls back to the active document so the other checks can still run, but
                    ' sub-question 1598 is not awarded.
                    objWordDocument = objWordApplication.ActiveDocument
                End If
                ' The paragraphs are copied once, so Question1, Question2 and Question4 search the
                ' same snapshot.
                arrParagraphs = New ArrayList
                For Each objPara In objWordDocument.Paragraphs
                    arrParagraphs.Add(objPara)
                Next objPara
                Return True
            Else
                ' With no documents open, every sub-question of the part is reported as failed.
                For i As Integer = 1598 To 1603
                    ReportQuestion(i)
                Next
                Return False
            End If
        Catch E As Exception
            ' A rejected call while scanning documents always retries after the warning, whatever
            ' button is pressed.
            If E.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or E.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.Nothing), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                Return CheckOpen()
            Else
                For i As Integer = 1598 To 1603
                    ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(E)
                Return False
            End If
        End Try
    End Function
#End Region

#Region " Report Questions "

    Private Sub Question1()
        Try
            If arrParagraphs Is Nothing Then
                ReportQuestion(1599)
                Exit Sub
            End If
            '------ Check if there is
            Dim objP As Object = GetParargraph("strengthening programs Harborview Foundation Confucius", arrParagraphs)
            If objP IsNot Nothing Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1599))
            Else
                ReportQuestion(1599)
            End If
        Catch E As Exception
            ReportQuestion(1599)
        End Try
    End Sub

    Private Sub Question2()
        Try
            If arrParagraphs Is Nothing Then
                ReportQuestion(1600)
                Exit Sub
            End If
            '------ Check if there is
            Dim objP As Object = GetParargraph("in order to reach a better", arrParagraphs)
            Dim objP1 As Object = GetParargraph("in order to obtain a better", arrParagraphs)
            ' Passes only when the original wording is gone and the replacement wording is
            ' present.
            If objP Is Nothing And objP1 IsNot Nothing Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1600))
            Else
                ReportQuestion(1600)
            End If
        Catch E As Exception
            ReportQuestion(1600)
        End Try
    End Sub

    Private Sub Question3()
        Try
            ' All four background conditions must hold: no theme colour, the exact RGB value, a
            ' visible fill, and a solid fill type.
            If objWordDocument.Background.Fill.ForeColor.ObjectThemeColor = -1 And objWordDocument.Background.Fill.ForeColor.RGB = 5287936 And objWordDocument.Background.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoTrue And objWordDocument.Background.Fill.Type = Microsoft.Office.Core.MsoFillType.msoFillSolid Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1601))
            Else
                ReportQuestion(1601)
            End If
        Catch E As Exception
            ReportQuestion(1601)
        End Try
    End Sub

    Private Sub Question4()
        Try
            '------ Check if there is
            If arrParagraphs IsNot Nothing Then
                ' Only the last paragraph of the snapshot is checked.
                Dim objP As Object = arrParagraphs(arrParagraphs.Count - 1)
                ' Year, month and day are converted to text without leading zeros, and each must
                ' appear somewhere in the trimmed text. A single-digit month or day is therefore
                ' matched by that digit anywhere in the paragraph.
                If InStr(objP.Range.Text.Trim, Now.Year) > 0 And InStr(objP.Range.Text.Trim, Now.Month) > 0 And InStr(objP.Range.Text.Trim, Now.Day) > 0 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1602))
                Else
                    ReportQuestion(1602)
                End If
            Else
                ReportQuestion(1602)
            End If
        Catch E As Exception
            ReportQuestion(1602)
        End Try
    End Sub

    Private Sub Question5()
        Try
            ' Passes only if the chosen document's path is the .dotx name in the English folder,
            ' so a document found by the .docx name or by the marker text box fails this check.
            If objWordDocument.FullName.ToLower = strEnglishFolderPath.ToLower & "\strengthening joint cooperation programs.dotx" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1603))
            Else
                ReportQuestion(1603)
            End If
        Catch E As Exception
            ReportQuestion(1603)
        End Try
    End Sub

#End Region

#End Region

End Class
