''' <summary>
''' Grades one exam part by inspecting the candidate's open Excel workbooks and appending a result
''' row per sub-question to the shared tblGlobalQuestionReport table. PartsBase.CorrectPart must run
''' first: it loads every sub-question of the part into tblSubQuestion, which GetSubQuestionMark and
''' ReportQuestion then search by id. Part_18 opens its files in StartPart. Its CorrectPart calls
''' the base, finds the workbook at strDBPath through CheckOpen, then runs five checks that cover
''' sub-questions 159 to 165. Each pass adds that sub-question's mark to Can_Part_Mark and each
''' failure adds a report row. ObjectFinder builds objects from class names by reflection on the
''' entry assembly.
''' </summary>
Public Class PartsBase
    ''' <summary>
    ''' Holds the sub-question rows of the current part; it stays Nothing until CorrectPart runs, so
    ''' the Select calls below need CorrectPart to have been called first.
    ''' </summary>
    Dim tblSubQuestion As DataTable
    Dim intPartID As Integer
    Public Overridable Sub StartPart(intTempPartID As Integer)

    End Sub

    Public Overridable Sub CorrectPart(intTempPartID As Integer)
        intPartID = intTempPartID
        Dim objNewFunction = New GetSDFData
        Dim objNewFunctionQuestion = New GetSDFData
        ' Clone copies only the columns, not the rows, so the table starts empty with the right
        ' schema for the Merge calls below.
        tblSubQuestion = objNewFunctionQuestion.GetExamSubQuestions().Clone
        Dim rowQuestion As DataTable = objNewFunction.GetExamQuestionsByPartID(intTempPartID)
        ' Each question of the part adds its sub-questions, so after the loop the table holds
        ' every sub-question of the part.
        For Each crowQuestion As DataRow In rowQuestion.Rows
            Dim tblSubQuestionOneQuestion As DataTable = objNewFunctionQuestion.GetExamSubQuestionsByQuestionID(CType(crowQuestion("texq_id"), Integer))
            tblSubQuestion.Merge(tblSubQuestionOneQuestion)
        Next crowQuestion
    End Sub
    ''' <summary>
    ''' A found id returns its mark and also writes a passed row through ReportQuestion(id, True).
    ''' An unknown id returns 0 and writes no row.
    ''' </summary>
    Public Overridable Function GetSubQuestionMark(intSubQuestionID As Integer) As Double
        'This Function to get sub question mark By ID
        Dim rowSubQuestion As DataRow() = tblSubQuestion.Select("tesq_id = " & intSubQuestionID)
        ' Only the first matching row is used.
        If rowSubQuestion.Length > 0 Then
            ReportQuestion(intSubQuestionID, True)
            Return CType(rowSubQuestion(0)("tesq_mark"), Double)
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Adds exactly one row to tblGlobalQuestionReport per call; QuestionValue defaults to False,
    ''' so a bare call records a failed sub-question.
    ''' </summary>
    Public Overridable Sub ReportQuestion(intSubQuestionID As Integer, Optional QuestionValue As Boolean = False)
        Dim rowSubQuestion As DataRow() = tblSubQuestion.Select("tesq_id = " & intSubQuestionID)
        Dim objNewTextCompressor = New TextCompressor
        Dim row = tblGlobalQuestionReport.NewRow()
        If rowSubQuestion.Length > 0 Then
            row("rep_sub_ques_id") = rowSubQuestion(0)("tesq_id")
            row("rep_answer") = QuestionValue
            If QuestionValue = False Then
                ' The stored error description is decompressed with its metadata into RTF; the
                ' RichTextBox converts it to plain text for the report and is disposed by Using.
                Using objRichTextLanguageAnswer As New RichTextBox
                    objRichTextLanguageAnswer.Rtf = objNewTextCompressor.DecompressText(CType(rowSubQuestion(0)("tesq_errorDescription"), String), CType(rowSubQuestion(0)("tesq_MetaData"), String))
                    row("rep_ques_report") = objRichTextLanguageAnswer.Text
                End Using
            Else
                ' Passed sub-questions get a single space instead of a description.
                row("rep_ques_report") = " "
            End If
            row("rep_part_id") = intPartID
            row("rep_part_number") = ""
            row("rep_ques_id") = rowSubQuestion(0)("tesq_texq_id_ExamsQuestions2013")
            tblGlobalQuestionReport.Rows.Add(row)
            Return
        End If

        ' An id not found among the part's sub-questions still gets a row, with "Error" markers in
        ' place of the real fields.
        row("rep_sub_ques_id") = intSubQuestionID
        row("rep_answer") = False
        row("rep_ques_report") = "Error"
        row("rep_part_id") = intPartID
        row("rep_part_number") = "Error"
        row("rep_ques_id") = "Error"
        tblGlobalQuestionReport.Rows.Add(row)
    End Sub
End Class
Public Class ObjectFinder
    ''' <summary>
    ''' A name without a dot is prefixed with the entry assembly's name, so "Part_18" becomes
    ''' "&lt;assembly name&gt;.Part_18". CreateInstance ignores case and returns Nothing for an
    ''' unknown type. Any exception, including a Nothing name, also yields Nothing.
    ''' </summary>
    Public Shared Function CreateObjectInstance(ByVal objectName As String) As Object
        Try
            If objectName.LastIndexOf(".") = -1 Then
                objectName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name & "." & objectName
            End If

            Dim objectInstance As Object = System.Reflection.Assembly.GetEntryAssembly().CreateInstance(objectName, True)
            Return objectInstance
        Catch exception As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Forwards directly to CreateObjectInstance.
    ''' </summary>
    Public Shared Function CreateObject(ByVal ClassName As String) As Object
        Return ObjectFinder.CreateObjectInstance(ClassName)
    End Function
End Class
Public Class Part_18
    Inherits PartsBase
    ''' <summary>
    ''' Set after Excel first rejects a call; CheckOpen then waits 5 seconds before touching Excel
    ''' and will not retry again.
    ''' </summary>
    Dim bolErr As Boolean = False

    ''' <summary>
    ''' Files are matched by a substring of their stored path, so the first file name is only
    ''' recorded while the second workbook is opened here.
    ''' </summary>
    Public Overrides Sub StartPart(intPartID As Integer)
        '****************************************************
        'Step 1 - Start Excel and get Application object.
        '****************************************************

        Dim tblFiles As DataTable = IntStartPartExcel(intPartID)
        '****************************************************
        'Step 2 - setting variables for used Workbook in this part.
        '****************************************************

        For Each crowFiles As DataRow In tblFiles.Rows
            ' Get file path.
            If CType(crowFiles("tefl_filePath"), String).Contains("المشتريات.xlsx") Then
                ' Only the path is kept; CheckOpen later looks for an open workbook whose full
                ' name equals it.
                strDBPath = CType(crowFiles("tefl_filePath"), String)
            ElseIf CType(crowFiles("tefl_filePath"), String).Contains("الموظفين.xlsx") Then
                ' Question5 later checks this workbook object's name, so it must stay open for
                ' that check to pass.
                objWorkbookTow = objExcelApplication.Workbooks.Open(crowFiles("tefl_filePath"))
                objWorkbookTowSheetOne = objWorkbookTow.Worksheets("الموظفين")
            End If
        Next crowFiles

        '****************************************************
        'Step 3 - Activate Excel application.
        '****************************************************
        objExcelApplication.ActiveWindow.Activate()
    End Sub

    Public Overrides Sub CorrectPart(intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        ' Reset so only this part's checks contribute to the total added at the end.
        objGlobalCandidate.Can_Part_Mark = 0

        ' When the first check fails but set bolErr, one more check runs after a 5-second wait.
        ' Otherwise all seven sub-questions are reported as failed.
        If CheckOpen() Then

            Question1()
            Question2()
            Question3()
            Question4()
            Question5()
        Else
            If bolErr = True Then
                If CheckOpen() Then
                    Question1()
                    Question2()
                    Question3()
                    Question4()
                    Question5()
                Else
                    For intCurrentSubQues As Integer = 159 To 165
                        ReportQuestion(intCurrentSubQues)
                    Next
                End If

            Else

                For intCurrentSubQues As Integer = 159 To 165
                    ReportQuestion(intCurrentSubQues)
                Next
            End If
        End If
        ' For example, a part mark of 6 with 3 exam parts adds 2 to the candidate's overall mark.
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / (objGlobalExam.EXAM_PARTS_NO)
    End Sub

    ''' <summary>
    ''' Workbook paths are compared case-insensitively. A match returns True even if the sheet is
    ''' absent, because each question handles a Nothing sheet. It returns False when nothing is open
    ''' or nothing matches.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Try

            If bolErr Then System.Threading.Thread.Sleep(5000)
            If objExcelApplication.Workbooks.Count > 0 Then
                For intIndex = 1 To objExcelApplication.Workbooks.Count
                    If objExcelApplication.Workbooks.Item(intIndex).FullName.ToLower = LCase(strDBPath) Then
                        objWorkbookOne = objExcelApplication.Workbooks.Item(intIndex)
                        Dim tblSheetName = GetWorkBookSheets(objWorkbookOne)

                        'to check if this sheet exist or not
                        objWorkbookOneSheetOne = Nothing
                        objWorkbookOneSheetTow = Nothing
                        ' Worksheets(name) would raise for a missing sheet, so the name list is
                        ' checked first. The resets just above keep a sheet from an earlier call
                        ' from being reused.
                        If tblSheetName.Contains("المخزون") Then
                            objWorkbookOneSheetOne = objWorkbookOne.Worksheets("المخزون")
                        End If
                        If objWorkbookOneSheetOne IsNot Nothing Then
                            objMainRange = objWorkbookOneSheetOne.Range("A1:E15")
                        End If
                        Return True
                    End If
                Next
                Return False
            End If
            Return False
        Catch ex As Exception
            ' Errors are recognised by their message text in both English and Arabic. An
            ' unavailable RPC server means Excel is gone, so message key 81 is shown with the part
            ' number replacing "@@@", and the error is logged.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", CStr(intPartNumber)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                ' A rejected call means Excel is busy. The first rejection sets bolErr and retries
                ' once after the 5-second wait, and a second rejection returns False, so the
                ' recursion is at most one level.
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                If bolErr Then Return False
                bolErr = True
                Return CheckOpen()
            Else
                ' Any other error is logged, and CorrectPart fails every sub-question of this part.
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Each question follows the same pattern: a missing sheet or any exception reports its
    ''' sub-questions as failed. CInt rounds the Double mark, so 2.5 becomes 2.
    ''' </summary>
    Private Sub Question1()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(159)
                Return
            End If
            If Trim(objWorkbookOneSheetOne.Range("B1").Value) = "تحويل الرواتب" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(159))
            Else
                ReportQuestion(159)
            End If
        Catch ex As Exception
            ReportQuestion(159)
        End Try
    End Sub

    Private Sub Question2()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(160)
                ReportQuestion(161)
                Return
            End If
            ' The header text and its font colour are graded separately, so either can pass
            ' without the other.
            If Trim(objWorkbookOneSheetOne.Range("F3").Value) = "نسبة الاقتطاع" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(160))
            Else
                ReportQuestion(160)
            End If
            ' The colour must equal this exact numeric value.
            If objWorkbookOneSheetOne.Range("F3").Font.Color = 5287936.0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(161))
            Else
                ReportQuestion(161)
            End If
        Catch ex As Exception
            ReportQuestion(160)
            ReportQuestion(161)
        End Try
    End Sub

    Private Sub Question3()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(162)
                Return
            End If
            ' All five cells must match; a numeric cell holding 2001 converts to the text "2001"
            ' before Trim and the comparison.
            If Trim(objWorkbookOneSheetOne.Range("F5").Value) = "2001" And Trim(objWorkbookOneSheetOne.Range("F6").Value) = "2002" And Trim(objWorkbookOneSheetOne.Range("F7").Value) = "2003" And Trim(objWorkbookOneSheetOne.Range("F8").Value) = "2004" And Trim(objWorkbookOneSheetOne.Range("F9").Value) = "2005" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(162))
            Else
                ReportQuestion(162)
            End If
        Catch ex As Exception
            ReportQuestion(162)
        End Try
    End Sub

    Private Sub Question4()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(163)
                ReportQuestion(164)
                Return
            End If
            If Trim(objWorkbookOneSheetOne.Range("A10").Value) = "محمد علي" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(163))
            Else
                ReportQuestion(163)
            End If
            ' Both spellings are accepted because a numeric cell of 56789.4 converts to "56789.4"
            ' without the trailing zero.
            If Trim(objWorkbookOneSheetOne.Range("D10").Value) = "56789.40" Or Trim(objWorkbookOneSheetOne.Range("D10").Value) = "56789.4" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(164))
            Else
                ReportQuestion(164)
            End If
        Catch ex As Exception
            ReportQuestion(163)
            ReportQuestion(164)
        End Try
    End Sub

    Private Sub Question5()
        Try
            ' This passes only if the workbook opened in StartPart now carries this name and a
            ' file with that name exists in strArabicFolderPath. If that workbook was never
            ' opened, the exception path reports a failure.
            If objWorkbookTow.Name.ToLower = "المتقاعدين.xlsx" And FileExists(strArabicFolderPath & "\المتقاعدين.xlsx") Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(165))
            Else
                ReportQuestion(165)
            End If
        Catch ex As Exception
            ReportQuestion(165)
        End Try
    End Sub
End Class
