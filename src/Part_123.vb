' Grades one Word-based exam part by opening the part's file in Word and then, at correction time,
' checking the candidate's document in the running Word instance. CorrectPart resets the part mark
' and calls CheckOpen, which picks the document to grade, copies its paragraphs into the shared
' arrParagraphs list, and returns False when nothing can be graded. Only then do Question1 to
' Question5 run, each adding its sub-question mark to Can_Part_Mark or reporting it failed. The
' part mark is then folded into the candidate's overall mark, and Dispose drops the paragraph
' list. Sub-question IDs 1536 to 1543 are the eight items every failure path reports.
Imports AlbeTia.GlobalDeclarations
Imports AlbeTia.GlobalMethods
Imports AlbeTia.mdlVariables
Imports System.Threading
Imports AlbeTia.mdlFunctions
Imports Microsoft.Office.Core


Public Class Part_123
    Inherits PartsBase

    ''' <summary>
    ''' Rows of the part table matching the part ID, set in StartPart; only the first row is read.
    ''' </summary>
    Private iRow() As DataRow
    ''' <summary>
    ''' Set once Word rejects a call; from then on, every CheckOpen call waits five seconds before
    ''' touching Word again.
    ''' </summary>
    Private bolErr As Boolean = False

    Private bFindDoc As Boolean = False

    ''' <summary>
    ''' Opens the part's file in Word and brings Word to the front; throws if no row matches
    ''' intPartID, because iRow(0) is read without a check.
    ''' </summary>
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim dt As DataTable = IntStartPartWinword(intPartID)
        iRow = dt.Select("tefl_texp_id_ExamsParts2013 = " & intPartID)

        objWordDocument = objWordApplication.Documents.Open(iRow(0)("tefl_filePath"), MsoTriState.msoFalse)
        objWordApplication.Activate()
    End Sub

    ''' <summary>
    ''' Runs the checks and adds this part's share to the overall mark; it relies on CheckOpen
    ''' filling arrParagraphs before any Question method runs.
    ''' </summary>
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)

            ' Resets the part mark so marks from an earlier correction are not carried into this
            ' one.
            objGlobalCandidate.Can_Part_Mark = 0

            If CheckOpen() Then
                Question1()

                Question2()

                Question3()

                Question4()

                Question5()

            End If

            ' The part mark is divided by the number of exam parts, so a part mark of 8 with 4
            ' parts adds 2 to Can_Mark; when CheckOpen fails, the part mark stays 0 and nothing is
            ' added.
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO)

            Dispose()
        Catch ex As Exception
            ' A lost Word server is detected by matching the English or Arabic message text; the
            ' user is told which part failed, all eight sub-questions are reported failed, the
            ' error is logged and no mark is added.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation,
                                            FormStartPosition.CenterScreen, False, "Message")

                For i = 1536 To 1543
                    ReportQuestion(i, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Exit Sub
            Else
                ' Any other error is passed on to the caller.
                Throw ex
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Releases the shared paragraph list so no Word paragraph objects are held once grading ends.
    ''' </summary>
    Private Sub Dispose()
        If arrParagraphs IsNot Nothing Then
            arrParagraphs.Clear()
            arrParagraphs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Finds the candidate's document and snapshots its paragraphs; it returns True only when at
    ''' least one Word document is open.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim i As Object, j As Integer

        Try
            ' On a retry after a rejected call, waiting gives a busy Word time to accept calls
            ' again.
            If bolErr Then
                System.Threading.Thread.Sleep(5000)
            End If

            j = objWordApplication.Documents.Count
        Catch ex As Exception
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation,
                                            FormStartPosition.CenterScreen, False, "Message")

                For k = 1536 To 1543
                    ReportQuestion(k, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)

                Return False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                If (EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.OK) Then
                    bolErr = True

                    Return CheckOpen()
                End If
            Else
                For k = 1536 To 1543
                    ReportQuestion(k, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)

                Return False
            End If
        End Try

        Try
            bFindDoc = False
            If j > 0 Then
                For i = 1 To objWordApplication.Documents.Count
                    ' A document is accepted by its lower-cased full path matching either fixed
                    ' file name in the English folder.
                    If objWordApplication.Documents.Item(i).FullName.ToLower = strEnglishFolderPath & "\international certificate.docx" _
                        Or objWordApplication.Documents.Item(i).FullName.ToLower = strEnglishFolderPath & "\northwind international certificate in information technology.docx" Then
                        objWordDocument = objWordApplication.Documents.Item(i)
                        bFindDoc = True
                        Exit For
                    Else
                        ' Failing that, a document is also accepted when one of its text boxes
                        ' holds only "***" after trimming.
                        If objWordApplication.Documents.Item(i).Shapes.Count > 0 Then
                            Dim l, m
                            For l = 1 To objWordApplication.Documents.Item(i).Shapes.Count
                                If objWordApplication.Documents.Item(i).Shapes.Item(l).Type = MsoShapeType.msoTextBox Then
                                    If objWordApplication.Documents.Item(i).Shapes.Item(l).TextFrame.TextRange.Text.Trim = "***" Then
                                        objWordDocument = objWordApplication.Documents.Item(i)
                                        bFindDoc = True
                                        ' This leaves only the shapes loop; the check on bFindDoc
                                        ' below then leaves the document loop.
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If

                    If bFindDoc Then Exit For
                Next

                ' If no document qualifies, whatever document Word has active is graded instead.
                If Not bFindDoc Then
                    objWordDocument = objWordApplication.ActiveDocument
                End If

                ' Copies the paragraphs into a list so each check can address them by position,
                ' with index 0 being the first paragraph.
                arrParagraphs = New ArrayList

                For Each objParagraph In objWordDocument.Paragraphs
                    arrParagraphs.Add(objParagraph)
                Next

                Return True
            Else
                ' No open documents means nothing to grade, so every sub-question fails.
                For k = 1536 To 1543
                    ReportQuestion(k, False)
                Next

                Return False
            End If
        Catch ex As Exception
            ' A rejection during the document search retries at once, whatever button the user
            ' clicks.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True

                Return CheckOpen()
            Else
                For k = 1536 To 1543
                    ReportQuestion(k, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)

                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Credits 1536 when the first paragraph contains the full certificate title; an empty
    ''' paragraph list makes arrParagraphs(0) throw, which is caught and reported as a failure.
    ''' </summary>
    Private Sub Question1()
        'part no Question Element

        Try
            If arrParagraphs Is Nothing Then
                ReportQuestion(1536, False)
                Exit Sub
            End If

            Dim objP As Object
            objP = arrParagraphs(0)

            If objP.Range.Text IsNot Nothing Then
                ' "EVVENIX" is tested first, so a heading containing it fails even if the required
                ' title is also present.
                If InStr(Trim(objP.Range.Text), "EVVENIX") > 0 Then
                    ReportQuestion(1536, False)
                    Exit Sub
                ElseIf InStr(Trim(objP.Range.Text), "Northwind International Certificate in Information Technology") > 0 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1536))
                Else
                    ReportQuestion(1536, False)
                    Exit Sub
                End If
            Else
                ReportQuestion(1536, False)
                Exit Sub
            End If

        Catch ex As Exception
            ReportQuestion(1536, False)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Credits 1537 only when the first paragraph's Alignment equals 1; the value is compared
    ''' through late binding as an Object.
    ''' </summary>
    Private Sub Question2()
        'part no Question Element
        Dim intPart1 As Object = 1

        Try
            If Not arrParagraphs Is Nothing Then
                If arrParagraphs(0).Alignment = intPart1 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1537))
                    Exit Sub
                Else
                    ReportQuestion(1537, False)
                    Exit Sub
                End If
            Else
                ReportQuestion(1537, False)
                Exit Sub
            End If
        Catch ex As Exception
            ReportQuestion(1537, False)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs four independent checks on the first paragraph's font, so one failing check does not
    ''' stop the others from crediting marks.
    ''' </summary>
    Private Sub Question3()
        'part no Question Element
        Try
            If Not arrParagraphs Is Nothing Then
                Dim objP As Object
                objP = arrParagraphs(0)

                If objP.Range.Font.Name = "Arial" Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1538))
                Else
                    ReportQuestion(1538, False)
                End If

                ' The size is read from SizeBi, not Size.
                If objP.Range.Font.SizeBi = 18 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1539))
                Else
                    ReportQuestion(1539, False)
                End If

                If objP.Range.Font.Bold = True Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1540))
                Else
                    ReportQuestion(1540, False)
                End If

                If objP.Range.Font.Italic = True Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1541))
                Else
                    ReportQuestion(1541, False)
                End If
            Else
                For i = 1538 To 1541
                    ReportQuestion(i, False)
                Next
            End If
        Catch ex As Exception
            For i = 1538 To 1541
                ReportQuestion(i, False)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Credits 1542 when a paragraph containing the training-centre name is directly followed by a
    ''' paragraph with exactly the expected sentence.
    ''' </summary>
    Private Sub Question4()
        'part no Question Element

        Try
            If arrParagraphs Is Nothing Then

                ReportQuestion(1542, False)
                Exit Sub

            End If

            Dim intI As Integer = 0
            Dim bArr As Boolean = False

            ' intI tracks the list position of objP, so intI + 1 is the paragraph after the
            ' heading.
            For Each objP In arrParagraphs
                If Not CheckEmptyParagraphs(objP.Range.Text) Then
                    If InStr(Trim(objP.Range.Text), "Northwind E-Training Center") > 0 Then
                        ' The next paragraph is only checked when the list extends at least three
                        ' places past the heading; for example, a heading at index 2 needs a count
                        ' above 5.
                        If arrParagraphs.Count > intI + 3 Then
                            objP = arrParagraphs(intI + 1)

                            If objP.Range.Text.Trim = "Today, NW-E-Training Center is proud to have a presence through 22 locations in a broad range of Arab countries with plans to cover more in the near future." Then
                                ' bArr is overwritten at each qualifying heading, so the last one
                                ' found decides the result.
                                bArr = True
                            Else
                                bArr = False
                            End If

                        End If
                    End If
                End If

                intI += 1
            Next

            If bArr Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1542))
            Else
                ReportQuestion(1542, False)
            End If
        Catch ex As Exception
            ReportQuestion(1542, False)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Credits 1543 only when the graded document is saved under the full certificate title in the
    ''' English folder; both sides are lower-cased, so case does not matter.
    ''' </summary>
    Private Sub Question5()
        'part no Question Element
        Try
            If objWordDocument.FullName.ToLower = strEnglishFolderPath.ToLower & "\northwind international certificate in information technology.docx" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1543))
            Else
                ReportQuestion(1543, False)
            End If
        Catch ex As Exception
            ReportQuestion(1543, False)
            Exit Sub
        End Try
    End Sub

End Class
