''' <summary>
''' Grades a candidate's Word exercise by inspecting the document open in Word and adding
''' sub-question marks. StartPart reads the part's rows and activates Word. CorrectPart then zeroes
''' the part mark and calls CheckOpen, which picks the candidate's document and copies its
''' paragraphs into arrParagraphs. Only if that succeeds do Question1 to Question5 run, and each of
''' them either adds one sub-question mark or reports that question as failed. The part mark is then
''' divided by the exam's part count, added to the candidate's total, and the paragraph list is
''' released; this part owns sub-questions 63 to 68.
''' </summary>
Public Class Part_7
    Inherits PartsBase
    ''' <summary>
    ''' Holds the rows whose tefl_texp_id_ExamsParts2013 equals the part ID passed to StartPart.
    ''' </summary>
    Dim iRow() As DataRow
    ''' <summary>
    ''' Set once Word rejects a call; from then on every CheckOpen call waits 5 seconds before
    ''' touching Word.
    ''' </summary>
    Dim bolErr As Boolean = False
    ''' <summary>
    ''' True only when CheckOpen recognised the candidate's document by its file name or by its
    ''' marker text box, not by falling back to the active document.
    ''' </summary>
    Dim bFindDoc As Boolean = False
    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim dt As DataTable = GlobalMethods.IntStartPartWinword(intPartID)
        ' intPartID is an Integer, so the filter is a numeric comparison, e.g.
        ' "tefl_texp_id_ExamsParts2013 = 7".
        iRow = dt.Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        objWordApplication.Activate()
    End Sub
    Public Overrides Sub CorrectPart(intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Reset first because every question method only adds to this total.
            objGlobalCandidate.Can_Part_Mark = 0
            ' When CheckOpen returns False it has already reported 63 to 68 as failed, so no
            ' question runs and the part adds 0 to Can_Mark.
            If CheckOpen() Then
                If bFindDoc Then
                    ' Sub-question 63 rewards having the expected document open, so a fallback to
                    ' the active document earns nothing here.
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(63))
                End If

                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' Each part counts equally, so a part mark of 10 with EXAM_PARTS_NO = 5 adds 2 to
            ' Can_Mark.
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark) / objGlobalExam.EXAM_PARTS_NO
            Me.Dispose()
        Catch ex As Exception
            ' Word's process has gone away; the match is on the English or the Arabic message
            ' text, so the same error in any other language is rethrown.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or
               ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                ' Marks all six of this part's sub-questions as failed.
                For i As Integer = 63 To 68
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Drops the list of Word paragraph objects built by CheckOpen, and does nothing if it was
    ''' never built.
    ''' </summary>
    Private Sub Dispose()
        If arrParagraphs IsNot Nothing Then
            arrParagraphs.Clear()
            arrParagraphs = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Returns True once a document is chosen into objWordDocument and its paragraphs are in
    ''' arrParagraphs; on False it has already reported 63 to 68 as failed.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim intCount As Integer
        Try
            If bolErr Then Threading.Thread.Sleep(5000)
            ' This is the first call into Word, so a dead or busy Word process fails here.
            intCount = objWordApplication.Documents.Count
        Catch ex As Exception
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or
              ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 63 To 68
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or
              ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                ' After the user confirms, bolErr is set, so the retry waits 5 seconds first.
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.OK Then
                    bolErr = True
                    Return CheckOpen()
                End If
            Else
                For i As Integer = 63 To 68
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
        ' If the rejected-call dialog was not confirmed, intCount is still 0 here, so this block
        ' reports 63 to 68 as failed and returns False.
        Try
            bFindDoc = False
            If intCount > 0 Then
                ' Word collections are 1-based.
                For i = 1 To objWordApplication.Documents.Count
                    ' FullName is lower-cased, as strArabicFolderPath is where it is set. Either the
                    ' original .docx or the saved .dotx identifies the candidate's document.
                    If objWordApplication.Documents.Item(i).FullName.ToLower = strArabicFolderPath & "\" & "التعاون المشترك.docx" _
                        Or objWordApplication.Documents.Item(i).FullName.ToLower = strArabicFolderPath & "\" & "تعزيز برامج التعاون المشترك.dotx" Then

                        objWordDocument = objWordApplication.Documents.Item(i)
                        bFindDoc = True
                        Exit For
                    Else
                        ' Failing a name match, a document also counts as the candidate's if one
                        ' of its text boxes contains exactly "***" after trimming.
                        If objWordApplication.Documents.Item(i).Shapes.Count > 0 Then
                            For n = 1 To objWordApplication.Documents.Item(i).Shapes.Count
                                If objWordApplication.Documents.Item(i).Shapes.Item(n).Type = Microsoft.Office.Core.MsoShapeType.msoTextBox Then
                                    If objWordApplication.Documents.Item(i).Shapes.Item(n).TextFrame.TextRange.Text.Trim = "***" Then
                                        objWordDocument = objWordApplication.Documents.Item(i)
                                        bFindDoc = True
                                        ' This leaves only the shapes loop; the check below leaves
                                        ' the documents loop.
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If
                    If bFindDoc Then Exit For
                Next
                ' Grading still continues on whatever document is active, but with bFindDoc False.
                If bFindDoc = False Then objWordDocument = objWordApplication.ActiveDocument
                ' The paragraphs are copied into a list so the question methods can loop over it
                ' and Question4 can take the last item by index.
                arrParagraphs = New ArrayList
                For Each paragraph In objWordDocument.Paragraphs
                    arrParagraphs.Add(paragraph)
                Next

                Return True
            Else
                ' Word is running with no documents open, so nothing can be graded.
                For i As Integer = 63 To 68
                    MyBase.ReportQuestion(i, False)
                Next
                Return False
            End If
        Catch ex As Exception
            ' Unlike the first handler, this one retries whatever the dialog returns, and the
            ' retry waits 5 seconds because bolErr is now set.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or
                  ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                Return CheckOpen()
            Else
                For i As Integer = 63 To 68
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
    End Function
#Region "التأكد من وجود الاسئلة الشكلية"

    ''' <summary>
    ''' Awards 64 when GetParargraph returns a paragraph for the expected heading text.
    ''' </summary>
    Private Sub Question1()
        Try
            If arrParagraphs Is Nothing Then
                MyBase.ReportQuestion(64, False)
            Else
                If GetParargraph("تعزيز برامج التعاون المشترك", arrParagraphs) IsNot Nothing Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(64))
                Else
                    MyBase.ReportQuestion(64, False)
                End If

            End If
        Catch ex As Exception
            MyBase.ReportQuestion(64, False)
        End Try
    End Sub
    Private Sub Question2()
        Try
            If arrParagraphs Is Nothing Then
                MyBase.ReportQuestion(65, False)
            Else
                ' Awards 65 only when the first phrase is not found and the second is found; And
                ' evaluates both lookups every time.
                If GetParargraph("الخبرة والتعاون المشترك", arrParagraphs) Is Nothing And GetParargraph("المعرفة والتبادل الثقافي", arrParagraphs) IsNot Nothing Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(65))
                Else
                    MyBase.ReportQuestion(65, False)
                End If
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(65, False)
        End Try

    End Sub
    Private Sub Question3()
        Try
            If arrParagraphs Is Nothing Then
                MyBase.ReportQuestion(66, False)
            Else
                ' The first paragraph that has the expected opening and any reflection effect
                ' earns 66. A paragraph with that opening but no reflection does not end the
                ' search, so later paragraphs are still checked.
                For Each paragraph In arrParagraphs
                    If paragraph IsNot Nothing Then
                        If paragraph.Range.Text.Trim.StartsWith("وأثنى السفير على الدور الذي تقوم به") Then
                            If paragraph.Range.Font.Reflection.Type <> Microsoft.Office.Core.MsoReflectionType.msoReflectionTypeNone Then
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(66))
                                Return
                            End If
                        End If
                    End If
                Next
                MyBase.ReportQuestion(66, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(66, False)
        End Try

    End Sub
    Private Sub Question4()
        Try
            If arrParagraphs IsNot Nothing Then
                ' Takes the document's last paragraph; with an empty list the index is -1,
                ' ArrayList throws, and the handler reports 67.
                Dim pargraph = arrParagraphs.Item(arrParagraphs.Count - 1)
                ' The parts are matched in any order, with month and day as separate numbers
                ' (optionally zero-padded), so on 5 March 2024 the text needs "2024", "3" and "5".
                If (InStr(pargraph.Range.Text.Trim, Now.Year) > 0) _
                    And System.Text.RegularExpressions.Regex.IsMatch(CStr(pargraph.Range.Text.Trim), "(?<!\d)0?" & Now.Month & "(?!\d)") _
                    And System.Text.RegularExpressions.Regex.IsMatch(CStr(pargraph.Range.Text.Trim), "(?<!\d)0?" & Now.Day & "(?!\d)") Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(67)) 'التاريخ 
                Else
                    MyBase.ReportQuestion(67, False)
                End If
            Else
                MyBase.ReportQuestion(67, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(67, False)
        End Try
    End Sub
    Private Sub Question5()
        Try
            ' Awards 68 only when the chosen document's full path is the .dotx file in
            ' strArabicFolderPath. A Nothing document throws and is reported as failed.
            If objWordDocument.FullName.ToLower = strArabicFolderPath & "\تعزيز برامج التعاون المشترك.dotx" Then
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(68))
            Else
                MyBase.ReportQuestion(68, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(68, False)
        End Try
    End Sub

#End Region
End Class
