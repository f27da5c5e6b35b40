' Grades one exam part by inspecting a candidate's Excel workbook through COM automation.
' StartPart opens the workbook that the part's file list names and remembers its path. CorrectPart
' later calls CheckOpen to find that same workbook among those still open and rebind its worksheet
' fields, then runs Question1 through Question5 in order. Each question reads cells on the first
' sheet, adds the mark of every passing sub-question (IDs 198 to 212) to the candidate's part
' mark, and reports the rest. The bolErr flag, shared by CorrectPart and CheckOpen, allows one
' delayed retry after a rejected COM call.
Imports System.Threading

Public Class Part_21

    Inherits PartsBase
    ''' <summary>
    ''' Set once a COM call is rejected. From then on CheckOpen waits five seconds before each scan,
    ''' and a second rejection stops the retrying.
    ''' </summary>
    Private bolErr As Boolean = False

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim tblSheetList As DataTable
        Dim drwSheetRow As DataRow

        ' Each returned row carries a file path in tefl_filePath, and only a row whose path
        ' contains the expected workbook name is opened. If several rows match, the fields end up
        ' pointing at the last one.
        tblSheetList = GlobalMethods.IntStartPartExcel(intPartID)
        For Each drwSheetRow In tblSheetList.Rows
            If CStr(drwSheetRow.Item("tefl_filePath")).Contains("المخازن.xlsx") = True Then
                ' strDBPath is what CheckOpen later compares, case-insensitively, against the full
                ' names of open workbooks, so it must hold the exact path that was opened.
                strDBPath = CStr(drwSheetRow.Item("tefl_filePath"))
                objWorkbookOne = objExcelApplication.Workbooks.Open(drwSheetRow.Item("tefl_filePath"))
                objWorkbookOneSheetOne = objWorkbookOne.Worksheets("المخازن")
                objWorkbookOneSheetTow = objWorkbookOne.Worksheets("اللوازم")
                objWorkbookOneSheetThree = objWorkbookOne.Worksheets("بيانات")
                objWorkbookOne.Activate()
                objWorkbookOneSheetOne.Activate()
            End If
        Next

        objExcelApplication.ActiveWindow.Activate()

    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        ' The part mark is rebuilt from zero on every correction, so repeated calls do not
        ' accumulate it; only Can_Mark below receives the part's share.
        GlobalDeclarations.objGlobalCandidate.Can_Part_Mark = 0
        If CheckOpen() = True Then
            Question1()

            Question2()

            Question3()

            Question4()

            Question5()
        Else
            ' A first CheckOpen that hit a rejected call has set bolErr, so one more attempt is
            ' made, and that attempt waits five seconds first. If no workbook is found, all
            ' fifteen sub-questions from 198 to 212 are reported with False.
            If bolErr = True Then

                If CheckOpen() = True Then
                    Question1()

                    Question2()

                    Question3()

                    Question4()

                    Question5()
                Else
                    For i As Integer = 198 To 212

                        Me.ReportQuestion(i, False)
                    Next
                End If
            Else
                For i As Integer = 198 To 212

                    Me.ReportQuestion(i, False)
                Next
            End If

        End If

        ' The part mark is averaged over the exam's parts using floating-point division. For
        ' example, a part mark of 10 in a four-part exam adds 2.5 before the result is converted
        ' to Can_Mark's type.
        GlobalDeclarations.objGlobalCandidate.Can_Mark += GlobalDeclarations.objGlobalCandidate.Can_Part_Mark / GlobalDeclarations.objGlobalExam.EXAM_PARTS_NO
    End Sub

    Private Function CheckOpen() As Boolean
        Try
            ' Gives Excel time to recover after a rejected call before the workbooks collection is
            ' read again.
            If bolErr Then
                Thread.Sleep(5000)
            End If


            ' With no workbook open, this If is skipped and the function ends without a Return,
            ' which yields the Boolean default, False.
            If objExcelApplication.Workbooks.Count > 0 Then
                'Loops through each open workbook in Excel
                For intCounter As Object = 1 To objExcelApplication.Workbooks.Count


                    If objExcelApplication.Workbooks.Item(intCounter).FullName.ToLower = LCase(strDBPath) Then
                        objWorkbookOne = objExcelApplication.Workbooks.Item(intCounter)
                        Dim sheetList As List(Of String) = GetWorkBookSheets(objWorkbookOne)
                        ' The sheet fields are cleared and then set only for sheets that exist. A
                        ' sheet the candidate renamed or deleted therefore leaves its field as
                        ' Nothing, which the Question methods check before reading.
                        objWorkbookOneSheetOne = Nothing
                        objWorkbookOneSheetTow = Nothing
                        objWorkbookOneSheetThree = Nothing

                        If sheetList.Contains("المخازن") Then
                            objWorkbookOneSheetOne = objWorkbookOne.Worksheets("المخازن")
                        End If
                        If sheetList.Contains("اللوازم") Then
                            objWorkbookOneSheetTow = objWorkbookOne.Worksheets("اللوازم")
                        End If
                        If sheetList.Contains("بيانات") Then
                            objWorkbookOneSheetThree = objWorkbookOne.Worksheets("بيانات")
                        End If

                        Return True
                    End If
                Next

                Return False
            End If
        Catch ex As Exception
            ' This branch means Excel's process is gone. The message shows the part number
            ' substituted for @@@, the error is logged, and no retry is made. Matching uses the
            ' exact message text in either of two languages, so any other wording falls through to
            ' the final branch.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or
                    ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(81, EVVENIXLanguage.Nothing).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or
                    ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(82, EVVENIXLanguage.Nothing), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                ' Only one retry is allowed. The recursive call runs with bolErr set and sleeps
                ' five seconds first; a second rejection returns False here.
                If bolErr Then Return False
                bolErr = True
                Return CheckOpen()

            Else
                ' CorrectPart reports every sub-question of this part.
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If


        End Try
    End Function

    Private Sub Question1()
        Try
            ' A missing first sheet reports both sub-questions with False, just as CorrectPart
            ' does when the workbook is not found.
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(198, False)
                ReportQuestion(199, False)
                Exit Sub
            End If
            ' Trim removes surrounding spaces, so only the cell text itself has to match.
            If Trim(objWorkbookOneSheetOne.Range("B1").Value) = "المكتب الإقليمي" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(198))
            Else
                ReportQuestion(198)
            End If
            If objWorkbookOneSheetOne.Range("B1").Font.Italic = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(199))
            Else
                ReportQuestion(199)
            End If
        Catch ex As Exception
            ' Any COM or conversion error reports both sub-questions. A mark already added before
            ' the error stays in the part mark.
            ReportQuestion(198)
            ReportQuestion(199)
        End Try
    End Sub


    Private Sub Question2()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(200, False)
                ReportQuestion(201, False)
                Exit Sub
            End If
            ' Sub-question 200 requires A20 to differ from the text that A21 must hold, while 201
            ' requires A20 to hold one specific text. Both share the A19 and A21 conditions, so a
            ' single row layout can earn both marks.
            If Trim(objWorkbookOneSheetOne.Range("A19").Value) = "الأسعار حتى 2009/01/01" And Trim(objWorkbookOneSheetOne.Range("A20").Value) <> "جميع الأسعار متوفرة" And Trim(objWorkbookOneSheetOne.Range("A21").Value) = "جميع الأسعار متوفرة" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(200))
            Else
                ReportQuestion(200)
            End If
            If Trim(objWorkbookOneSheetOne.Range("A19").Value) = "الأسعار حتى 2009/01/01" And Trim(objWorkbookOneSheetOne.Range("A20").Value) = "الأسعار الجديدة" And Trim(objWorkbookOneSheetOne.Range("A21").Value) = "جميع الأسعار متوفرة" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(201))
            Else
                ReportQuestion(201)
            End If
        Catch ex As Exception
            ReportQuestion(200)
            ReportQuestion(201)
        End Try
    End Sub



    Private Sub Question3()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(202, False)
                ReportQuestion(203, False)
                Exit Sub
            End If
            ' The label and its bold formatting are graded as separate sub-questions, so a correct
            ' label without bold still earns mark 202.
            If Trim(objWorkbookOneSheetOne.Range("A12").Value) = "المجموع الكلي" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(202))
            Else
                ReportQuestion(202)
            End If
            If objWorkbookOneSheetOne.Range("A12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(203))
            Else
                ReportQuestion(203)
            End If
        Catch ex As Exception
            ReportQuestion(202)
            ReportQuestion(203)
        End Try
    End Sub

    Private Sub Question4()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(204, False)
                ReportQuestion(205, False)
                ReportQuestion(206, False)
                Exit Sub
            End If
            ' Either the exact formula text or the resulting value is accepted. For example, a
            ' total typed as the number 110 still earns mark 204, and =SUM(C5:C11) earns it
            ' whatever the total is. VB's Or evaluates both sides, so both properties are read.
            If objWorkbookOneSheetOne.Range("C12").Formula = "=SUM(C5:C11)" Or objWorkbookOneSheetOne.Range("C12").Value = 110 Then

                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(204))
            Else
                ReportQuestion(204)
            End If
            If objWorkbookOneSheetOne.Range("D12").Formula = "=SUM(D5:D11)" Or objWorkbookOneSheetOne.Range("D12").Value = 80 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(205))
            Else
                ReportQuestion(205)
            End If
            If objWorkbookOneSheetOne.Range("E12").Formula = "=SUM(E5:E11)" Or objWorkbookOneSheetOne.Range("E12").Value = 76 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(206))
            Else
                ReportQuestion(206)
            End If
        Catch ex As Exception
            ReportQuestion(204)
            ReportQuestion(205)
            ReportQuestion(206)
        End Try
    End Sub

    Private Sub Question5()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                For i As Integer = 207 To 212
                    ReportQuestion(i, False)
                Next
                Exit Sub
            End If
            ' Two number-format strings are accepted, with and without the trailing _- padding.
            ' Each column's format and bold are graded separately, in the order C, D, E.
            If objWorkbookOneSheetOne.Range("C12").NumberFormat = "#,##0.00_-" Or objWorkbookOneSheetOne.Range("C12").NumberFormat = "#,##0.00" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(207))
            Else
                ReportQuestion(207)
            End If
            If objWorkbookOneSheetOne.Range("C12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(208))
            Else
                ReportQuestion(208)
            End If
            If objWorkbookOneSheetOne.Range("D12").NumberFormat = "#,##0.00_-" Or objWorkbookOneSheetOne.Range("D12").NumberFormat = "#,##0.00" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(209))
            Else
                ReportQuestion(209)
            End If

            If objWorkbookOneSheetOne.Range("D12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(210))
            Else
                ReportQuestion(210)
            End If
            If objWorkbookOneSheetOne.Range("E12").NumberFormat = "#,##0.00_-" Or objWorkbookOneSheetOne.Range("E12").NumberFormat = "#,##0.00" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(211))
            Else
                ReportQuestion(211)
            End If
            If objWorkbookOneSheetOne.Range("E12").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(212))
            Else
                ReportQuestion(212)
            End If
        Catch ex As Exception
            ' Any error reports all six sub-questions, including those already awarded, whose
            ' marks stay in the part mark.
            For i As Integer = 207 To 212

                ReportQuestion(i)

            Next
        End Try
    End Sub

End Class
