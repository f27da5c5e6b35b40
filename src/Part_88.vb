' Grades one exam part by reading an Excel workbook that the candidate has edited. StartPart opens
' the workbook whose path contains Warehouses.xlsx, keeps that path in strDBPath and binds its
' three sheets. CorrectPart later calls CheckOpen, which finds the same workbook among the open
' ones by full path and rebinds the sheets. It then runs Question1 to Question5 in order, each
' adding sub-question marks to Can_Part_Mark or reporting ids as not awarded. The bolErr flag is
' shared by CheckOpen and CorrectPart and records that Excel rejected a call, so later attempts
' wait and retry.
Imports System.Data.OleDb
Imports System.IO
Public Class Part_88
    Inherits PartsBase

    ''' <summary>
    ''' Set to True by CheckOpen when Excel rejects a call. It is private and never reset to False
    ''' in this class, so every later CheckOpen on this instance first sleeps five seconds.
    ''' </summary>
    Dim bolErr As Boolean = False

    ''' <summary>
    ''' Opens and binds the workbook once, before the candidate works on it, so that CorrectPart can
    ''' find it again by path.
    ''' </summary>
    Public Overrides Sub StartPart(ByVal intPartID As Integer)

        '' This function will make open the needed file one time for each part

        For Each row As DataRow In IntStartPartExcel(intPartID).Rows

            ' The match is a substring test on the path. If several rows match, each one reopens a
            ' workbook, and the last one decides strDBPath and the bound sheets.
            If CStr(row("tefl_filePath")).Contains("Warehouses.xlsx") Then
                ' CheckOpen compares this path with each open workbook's FullName, ignoring case,
                ' so it must be the full path exactly as Excel reports it.
                strDBPath = row("tefl_filePath")
                objWorkbookOne = objExcelApplication.Workbooks.Open(row("tefl_filePath"))
                objWorkbookOneSheetOne = objWorkbookOne.Worksheets("warehouses")
                objWorkbookOneSheetTow = objWorkbookOne.Worksheets("supplies")
                objWorkbookOneSheetThree = objWorkbookOne.Worksheets("data")

                ' Brings the workbook and the warehouses sheet to the front so the candidate
                ' starts on the sheet that every question reads.
                objWorkbookOne.Activate()
                objWorkbookOneSheetOne.Activate()
            End If
        Next

        objExcelApplication.ActiveWindow.Activate()
    End Sub


    ''' <summary>
    ''' Awards marks for this part and adds the average share to Can_Mark. For example, a part mark
    ''' of 12 in an exam of 4 parts adds 3.
    ''' </summary>
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)

        ' The base call runs before the reset, so Can_Part_Mark always starts from zero for this
        ' part's sub-questions.
        MyBase.CorrectPart(intPartID)

        '' Make question Mark Earned = 0
        objGlobalCandidate.Can_Part_Mark = 0

        ' CheckOpen also rebinds the sheet fields, so the questions must only run after it returns
        ' True.
        If CheckOpen() = True Then
            '' call all questions sub

            Question1()
            Question2()
            Question3()
            Question4()
            Question5()

        Else

            ' Reached only after Excel rejected a call. If this second try also returns False,
            ' every sub-question id is reported as not awarded.
            If bolErr = True Then
                '' Trying to open the file once more
                If CheckOpen() = True Then
                    Question1()
                    Question2()
                    Question3()
                    Question4()
                    Question5()
                Else
                    ' Ids 1089 to 1103 are the fifteen sub-questions covered by Question1 to
                    ' Question5, so a failed open reports every one of them.
                    For j As Integer = 1089 To 1103
                        ReportQuestion(j, False)
                    Next
                End If

            Else
                For j As Integer = 1089 To 1103
                    ReportQuestion(j, False)
                Next
            End If


        End If


        '' Collecting Candidate Mark
        objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark) / objGlobalExam.EXAM_PARTS_NO


    End Sub

    ''' <summary>
    ''' Returns True only when an open workbook's full path equals strDBPath, and in that case
    ''' rebinds the sheet fields from it. It returns False when no workbooks are open, when none of
    ''' them match, or on any handled exception.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Try

            ' Gives a busy Excel time to recover before it is queried again after a rejected call.
            If bolErr = True Then
                Threading.Thread.Sleep(5000)
            End If

            '' This function to check if there is an opened Excel file
            If objExcelApplication.Workbooks.Count > 0 Then
                ' Excel's Workbooks collection is 1-based, so the loop runs from 1 to Count
                ' inclusive.
                For i = 1 To objExcelApplication.Workbooks.Count
                    If objExcelApplication.Workbooks.Item(i).FullName.ToLower = LCase(strDBPath) Then
                        objWorkbookOne = objExcelApplication.Workbooks.Item(i)
                        Dim arr As List(Of String) = GetWorkBookSheets(objWorkbookOne)

                        ' All three fields are cleared before rebinding. A sheet the candidate
                        ' deleted or renamed then stays Nothing, and the question subs report its
                        ' ids as not awarded instead of reading a stale sheet.
                        objWorkbookOneSheetOne = Nothing
                        objWorkbookOneSheetTow = Nothing
                        objWorkbookOneSheetThree = Nothing

                        If arr.Contains("warehouses") Then
                            objWorkbookOneSheetOne = objWorkbookOne.Worksheets("warehouses")
                        End If

                        If arr.Contains("supplies") Then
                            objWorkbookOneSheetTow = objWorkbookOne.Worksheets("supplies")
                        End If

                        If arr.Contains("data") Then
                            objWorkbookOneSheetThree = objWorkbookOne.Worksheets("data")
                        End If

                        CheckOpen = True
                        Exit Function
                    End If
                Next
                ' Workbooks are open, but none of them is the graded file.
                CheckOpen = False
                Exit Function
            End If

            Return False

        Catch ex As Exception
            ' The exception is recognised by its exact message text in either of two languages, so
            ' any other wording falls through to the final branch.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or
                             ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                ' Key 81's text has its @@@ marker replaced by the part number before it is shown.
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, Nothing).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                CheckOpen = False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or
                ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, Nothing), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                ' On a second rejection the function exits without assigning a value, so it
                ' returns the default False. The recursion below therefore retries only once.
                If bolErr = True Then Exit Function
                bolErr = True
                ' The retry goes through the sleep at the top because bolErr is now True.
                Return CheckOpen()
            Else
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                CheckOpen = False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sub-question 1089 checks the text in B1 of the warehouses sheet, and 1090 checks that B1 is
    ''' italic.
    ''' </summary>
    Private Sub Question1()
        '' This function will control the first question

        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1089, False)
                ReportQuestion(1090, False)
                Exit Sub
            End If

            '' Taking the default mark
            If Trim(objWorkbookOneSheetOne.Range("B1").Value) = "regional office" Then
                ' CInt rounds a fractional mark to the nearest integer with ties to even, so a
                ' mark of 2.5 adds 2.
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1089))
            Else
                ReportQuestion(1089, False)
            End If

            If objWorkbookOneSheetOne.Range("B1").Font.Italic = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1090))
            Else
                ReportQuestion(1090, False)
            End If
        Catch ex As Exception
            ' Any exception marks both ids as not awarded. Marks already added to Can_Part_Mark
            ' before the failing step stay in place.
            ReportQuestion(1089, False)
            ReportQuestion(1090, False)
        End Try
    End Sub

    ''' <summary>
    ''' Both sub-questions read A19 to A22, and A21 must be empty, since Trim turns an empty cell's
    ''' Nothing into an empty string.
    ''' </summary>
    Private Sub Question2()
        '' This function will control the second question

        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1091, False)
                ReportQuestion(1092, False)
                Exit Sub
            End If

            '' Taking the default mark
            If Trim(objWorkbookOneSheetOne.Range("A19").Value) = "Prices until 2009/01/01" And
               Trim(objWorkbookOneSheetOne.Range("A20").Value) <> "all available prices" And
               Trim(objWorkbookOneSheetOne.Range("A21").Value) = "" And
               Trim(objWorkbookOneSheetOne.Range("A22").Value) = "all available prices" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1091))
            Else
                ReportQuestion(1091, False)
            End If


            ' 1092 is the stricter case: A20 must read "new prices". If A20 holds "new prices",
            ' both 1091 and 1092 are awarded. If A20 holds "old prices", only 1091 is awarded.
            If Trim(objWorkbookOneSheetOne.Range("A19").Value) = "Prices until 2009/01/01" And
               Trim(objWorkbookOneSheetOne.Range("A20").Value) = "new prices" And
               Trim(objWorkbookOneSheetOne.Range("A21").Value) = "" And
               Trim(objWorkbookOneSheetOne.Range("A22").Value) = "all available prices" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1092))
            Else
                ReportQuestion(1092, False)
            End If
        Catch ex As Exception
            ReportQuestion(1091, False)
            ReportQuestion(1092, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sub-question 1093 checks the label in A12, and 1094 checks that A12 is bold.
    ''' </summary>
    Private Sub Question3()
        '' This function will control the third question

        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1093, False)
                ReportQuestion(1094, False)
                Exit Sub
            End If

            '' Taking the default mark
            If Trim(objWorkbookOneSheetOne.Range("A12").Value) = "grand total" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1093))
            Else
                ReportQuestion(1093, False)
            End If

            If objWorkbookOneSheetOne.Range("A12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1094))
            Else
                ReportQuestion(1094, False)
            End If
        Catch ex As Exception
            ReportQuestion(1093, False)
            ReportQuestion(1094, False)
        End Try
    End Sub

    ''' <summary>
    ''' Each total in row 12 passes either by its exact formula text or by its value. For example,
    ''' C12 passes with =SUM(C5:C11) or with a typed 110, but fails with =SUM(C5:C10) unless that
    ''' range happens to total 110.
    ''' </summary>
    Private Sub Question4()
        '' This function will control the fourth question

        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1095, False)
                ReportQuestion(1096, False)
                ReportQuestion(1097, False)
                Exit Sub
            End If

            '' Taking the default mark
            If objWorkbookOneSheetOne.Range("C12").Formula = "=SUM(C5:C11)" Or objWorkbookOneSheetOne.Range("C12").Value = 110 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1095))
            Else
                ReportQuestion(1095, False)
            End If

            If objWorkbookOneSheetOne.Range("D12").Formula = "=SUM(D5:D11)" Or objWorkbookOneSheetOne.Range("D12").Value = 80 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1096))
            Else
                ReportQuestion(1096, False)
            End If

            If objWorkbookOneSheetOne.Range("E12").Formula = "=SUM(E5:E11)" Or objWorkbookOneSheetOne.Range("E12").Value = 76 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1097))
            Else
                ReportQuestion(1097, False)
            End If


        Catch ex As Exception
            ReportQuestion(1095, False)
            ReportQuestion(1096, False)
            ReportQuestion(1097, False)
        End Try
    End Sub

    ''' <summary>
    ''' For each of C12, D12 and E12, one id checks the number format and the next checks bold. This
    ''' gives the six ids 1098 to 1103, always in pairs per cell.
    ''' </summary>
    Private Sub Question5()
        '' This function will control the fifth question

        Try

            If objWorkbookOneSheetOne Is Nothing Then
                For j As Integer = 1098 To 1103
                    ReportQuestion(j, False)
                Next
                Exit Sub
            End If

            '' Taking the default mark
            If objWorkbookOneSheetOne.Range("C12").NumberFormat = "#,##0.00_-" Or objWorkbookOneSheetOne.Range("C12").NumberFormat = "#,##0.00" Then
                ' Either of the two format strings is accepted, so the variant with the trailing
                ' _- padding also passes.
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1098))
            Else
                ReportQuestion(1098, False)
            End If

            If objWorkbookOneSheetOne.Range("C12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1099))
            Else
                ReportQuestion(1099, False)
            End If

            If objWorkbookOneSheetOne.Range("D12").NumberFormat = "#,##0.00_-" Or objWorkbookOneSheetOne.Range("D12").NumberFormat = "#,##0.00" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1100))
            Else
                ReportQuestion(1100, False)
            End If

            If objWorkbookOneSheetOne.Range("D12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1101))
            Else
                ReportQuestion(1101, False)
            End If

            If objWorkbookOneSheetOne.Range("E12").NumberFormat = "#,##0.00_-" Or objWorkbookOneSheetOne.Range("E12").NumberFormat = "#,##0.00" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1102))
            Else
                ReportQuestion(1102, False)
            End If

            If objWorkbookOneSheetOne.Range("E12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1103))
            Else
                ReportQuestion(1103, False)
            End If

        Catch ex As Exception
            ' An exception at any step reports all six ids as not awarded, including those already
            ' awarded above.
            For j As Integer = 1098 To 1103
                ReportQuestion(j, False)
            Next
        End Try

    End Sub

End Class
