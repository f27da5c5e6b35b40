''' <summary>
''' Grades the spreadsheet part. Sub-questions 244 to 253 are split across Question1 to Question5,
''' and each either adds its mark or is reported wrong.
''' </summary>
Public Class Part_24
    Inherits PartsBase

    Dim bolErr As Boolean = False
    Public Sub New()
        'do nothing
    End Sub

    ''' <summary>
    ''' Opens the workbook whose path contains the expected file name and activates its sheet so the
    ''' candidate starts there.
    ''' </summary>
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        'start and open all files needed for this part

        Dim tbFiles As DataTable = GlobalMethods.IntStartPartExcel(intPartID)
        'check each file
        For Each myRow As DataRow In tbFiles.Rows
            'check file name
            If CStr(myRow("tefl_filePath")).Contains("مهارات الابداع.xlsx") Then
                objWorkbookOne = objExcelApplication.Workbooks.Open(myRow("tefl_filePath"))
                objWorkbookOneSheetOne = objWorkbookOne.Worksheets("دورات الكمبيوتر")
                objWorkbookOne.Activate()
                objWorkbookOneSheetOne.Activate()
            End If
        Next
        objExcelApplication.ActiveWindow.Activate()

    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        'this function checks the part answer by checking the created Excel sheets
        'and decides which questions are correct: then update GlobalCandidate object

        MyBase.CorrectPart(intPartID)

        'RESET GLOBAL CANDIDATE PART MARK
        '========================================================
        objGlobalCandidate.Can_Part_Mark = 0

        'Check Part Questions
        'check if the files are opened
        'then call the procedureOne, procedureTwo,.. to check questions one, two
        '========================================================
        If CheckOpen() Then
            Question1()
            Question2()
            Question3()
            Question4()
            Question5()
        ElseIf bolErr Then
            ' This second attempt only happens after Excel rejected a call, so it starts with the
            ' five-second wait.
            If CheckOpen() Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            Else
                For i = 244 To 253
                    ReportQuestion(i)
                Next
            End If
        Else
            'report all part questions as wrong
            For i = 244 To 253
                ' Reports all ten sub-questions of this part, from 244 to 253, as wrong.
                ReportQuestion(i)
            Next
        End If

        'calculate total Candidate MARK, a candidate mark in a part is = total_part_mark/Exam_Parts_No
        '==================================================================================
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
    End Sub

    Private Function CheckOpen() As Boolean
        'this function checkes if the required files are opened 
        Try
            If bolErr = True Then System.Threading.Thread.Sleep(5000)
            ' Grading needs exactly one open workbook. With none, or with an extra one, CheckOpen
            ' fails and CorrectPart marks all ten sub-questions wrong.
            If objExcelApplication.Workbooks.Count = 1 Then
                'set object variables
                'file one
                objWorkbookOne = objExcelApplication.Workbooks.Item(1)
                Dim tbSheets As List(Of String) = GetWorkBookSheets(objWorkbookOne)
                ' The sheet is cleared and looked up again by name. If the candidate renamed or
                ' deleted it, it stays Nothing and questions one to four report wrong.
                objWorkbookOneSheetOne = Nothing
                If tbSheets.Contains("دورات الكمبيوتر") Then
                    objWorkbookOneSheetOne = objWorkbookOne.Worksheets("دورات الكمبيوتر")
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Excel's failures are recognised by their message text, in English and Arabic only.
            ' On a system in another language the message will not match, so the call falls to the
            ' last branch and every question is marked wrong.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                'error - The RPC server is unavailable this strange error occurs opening third file in part 14 
                'report Excel File Doesn's opened
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)

                Return False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                'error - in some very rare cases, may be one case in each 10000 times
                'test part 20 / after deleting comment: Call was rejected by callee/ Message filter indicated that the application is busy. (Exception from HRESULT: 0x8001010A (RPC_E_SERVERCALL_RETRYLATER))/
                'this error is handled in PartBase function CheckNewData
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                ' Setting this flag makes every later CheckOpen wait five seconds first, so Excel
                ' has time to stop being busy.
                If bolErr Then Return False
                bolErr = True
                Return CheckOpen()
            Else
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
    End Function

    Private Sub Question1()
        'this function checks part question one
        'questin One
        Try
            ' Without the sheet, all four title and font sub-questions are wrong.
            If objWorkbookOneSheetOne Is Nothing Then
                For i = 244 To 247
                    ReportQuestion(i)
                Next
                Exit Sub
            End If
            ' Trim forgives spaces at the ends, but the rest of the text must match exactly.
            If Trim(objWorkbookOneSheetOne.Range("A1").Value) = "الدورات التدريبية لعام 2009" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(244))
            Else
                ReportQuestion(244)
            End If
            If Trim(objWorkbookOneSheetOne.Range("E1").Value) = "تم التدقيق" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(245))
            Else
                ReportQuestion(245)
            End If
            'formatting
            'A1 
            If (objWorkbookOneSheetOne.Range("A1").Font.Size = 16) And (objWorkbookOneSheetOne.Range("A1").Font.Bold = True) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(246))
            Else
                ReportQuestion(246)
            End If
            'E1 
            If (objWorkbookOneSheetOne.Range("E1").Font.Size = 16) And (objWorkbookOneSheetOne.Range("E1").Font.Bold = True) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(247))
            Else
                ReportQuestion(247)
            End If
        Catch ex As Exception
            For i = 244 To 247
                ReportQuestion(i)
            Next
        End Try
    End Sub

    Private Sub Question2()
        'this function checks part question two
        Try
            'questin two
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(248)
                ReportQuestion(249)
                Return
            End If


            Dim bolCorrect As Boolean = True
            Dim intMoneySymbolCounter As Integer = 0
            Dim strTempString As String
            ' All six cells D3 to D8 must hold the product. Spaces are removed and either order is
            ' accepted, so D5 passes with "=B5*C5" or "= C5 * B5".
            For i = 3 To 8
                strTempString = objWorkbookOneSheetOne.Range("D" & CStr(i)).Formula
                strTempString = strTempString.Replace(" ", "")
                If Not (strTempString = "=B" & CStr(i) & "*C" & CStr(i) Or strTempString = "=C" & CStr(i) & "*B" & CStr(i)) Then
                    bolCorrect = False
                End If
            Next
            If bolCorrect Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(248))
            Else
                ReportQuestion(248)
            End If


            Dim strFormat As String
            For i = 3 To 8
                strFormat = objWorkbookOneSheetOne.Range("D" & CStr(i)).NumberFormat
                ' A cell counts if its currency format uses the Arabic dinar symbol or the JOD
                ' code. All six cells must count.
                If (strFormat = "[$د.ا." & ChrW(&H200F) & "-2C01] #,##0.00_-") Or (InStr(strFormat, "د.ا") > 0) Or (strFormat = "[$JOD] #,##0.00") Then
                    intMoneySymbolCounter += 1
                End If
            Next
            If intMoneySymbolCounter = 6 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(249))
            Else
                ReportQuestion(249)
            End If
        Catch ex As Exception
            ReportQuestion(248)
            ReportQuestion(249)
        End Try
    End Sub

    Private Sub Question3()
        'this function checks part question three

        Try
            'questin four
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(250)
                Exit Sub
            End If
            ' The empty row is checked through A16. An empty or whitespace-only cell earns the
            ' mark.
            If Trim(objWorkbookOneSheetOne.Range("A16").Value) = "" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(250))
            Else
                ReportQuestion(250)
            End If
        Catch ex As Exception
            ReportQuestion(250)
        End Try
    End Sub

    Private Sub Question4()
        'this function checks part question four
        Try
            'questin five
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(251)
                ReportQuestion(252)
                Exit Sub
            End If
            ' Both A9 and A10 must have this colour index. One row alone is not enough.
            If (objWorkbookOneSheetOne.Range("A9").Font.ColorIndex = 23) And (objWorkbookOneSheetOne.Range("A10").Font.ColorIndex = 23) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(251))
            Else
                ReportQuestion(251)
            End If
            If (objWorkbookOneSheetOne.Range("A9").Font.Bold = True) And (objWorkbookOneSheetOne.Range("A10").Font.Bold = True) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(252))
            Else
                ReportQuestion(252)
            End If

        Catch ex As Exception
            ReportQuestion(251)
            ReportQuestion(252)
        End Try
    End Sub

    Private Sub Question5()
        'this function checks part question Five
        Try
            'questin Six
            If (objWorkbookOne.Name.ToLower = "مهارات الابداع والتخطيط.xlsx") And (FileExists(strArabicFolderPath & "\" & "مهارات الابداع والتخطيط.xlsx")) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(253))
            Else
                ReportQuestion(253)
            End If
        Catch ex As Exception
            ReportQuestion(253)
        End Try
    End Sub

End Class
