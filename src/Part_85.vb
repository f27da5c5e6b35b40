' Grades an exam part in which the candidate edits two Excel workbooks. StartPart opens the
' employees workbook and only records the purchases workbook's path. CorrectPart resets the part
' mark and calls CheckOpen to find that purchases workbook among Excel's open workbooks and bind
' its inventory sheet. It then runs five checks on the sheet and on the employees workbook, each
' adding a sub-question mark or reporting it as failed. CheckOpen fills the workbook and sheet
' fields the checks read, so it must run first.
Imports System.Threading

Public Class Part_85
    Inherits PartsBase

    ''' <summary>
    ''' Set when Excel rejects a call; from then on CheckOpen waits five seconds before touching
    ''' Excel, and a second rejection is not retried.
    ''' </summary>
    Private bolErr As Boolean = False

    Public Overrides Sub StartPart(intPartID As Integer)
        Dim tblToOpen As DataTable = GlobalMethods.IntStartPartExcel(intPartID)
        For Each tblRow As DataRow In tblToOpen.Rows
            ' Rows match on a substring of the path, and rows matching neither name are ignored.
            If CStr(tblRow.Item("tefl_filePath")).Contains("Employees.xlsx") Then
                'Open Workbook
                objWorkbookOne = objExcelApplication.Workbooks.Open(tblRow.Item("tefl_filePath"))
                objWorkbookOneSheetOne = objWorkbookOne.Worksheets("employees")
                objWorkbookOne.Activate()
                objWorkbookOneSheetOne.Activate()
            ElseIf CStr(tblRow.Item("tefl_filePath")).Contains("Purchases.xlsx") Then
                strDBPath = tblRow.Item("tefl_filePath")
            End If
        Next
        objExcelApplication.ActiveWindow.Activate()
    End Sub

    Public Overrides Sub CorrectPart(intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        ' Reset so the part mark holds only the sub-question marks earned in this correction.
        objGlobalCandidate.Can_Part_Mark = 0

        If CheckOpen() = True Then
            Question1()
            Question2()
            Question3()
            Question4()
            Question5()
        ElseIf bolErr = True Then
            If CheckOpen() = True Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            Else
                ' Ids 1050 to 1056 are the seven sub-questions graded by Question1 to Question5,
                ' so an unusable workbook fails all of them.
                For Qst = 1050 To 1056
                    ReportQuestion(Qst, False)
                Next
            End If
        Else
            For Qst = 1050 To 1056
                ReportQuestion(Qst, False)
            Next
        End If

        ' The part's share of the total, e.g. a part mark of 70 with 5 exam parts adds 14.
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO

    End Sub

    Private Function CheckOpen() As Boolean
        Try
            If bolErr = True Then
                Thread.Sleep(5000)
            End If
            ' Exactly two workbooks must be open, the employees one and the purchases one; with
            ' three open this returns False even if purchases is among them.
            If objExcelApplication.Workbooks.Count = 2 Then
                For intRow = 1 To objExcelApplication.Workbooks.Count
                    ' Full paths are compared case-insensitively against the path kept by
                    ' StartPart.
                    If objExcelApplication.Workbooks.Item(intRow).FullName.ToLower = LCase(strDBPath) Then
                        objWorkbookTow = objExcelApplication.Workbooks.Item(intRow)
                        Dim tblSheets As List(Of String) = GetWorkBookSheets(objWorkbookTow)
                        ' Cleared first so a workbook without an inventory sheet leaves Nothing,
                        ' which every sheet check treats as failure, instead of a sheet bound by
                        ' an earlier call.
                        objWorkbookTowSheetOne = Nothing
                        objWorkbookTowSheetTow = Nothing
                        If tblSheets.Contains("inventory") Then objWorkbookTowSheetOne = objWorkbookTow.Worksheets("inventory")
                        If objWorkbookTowSheetOne IsNot Nothing Then objMainRange = objWorkbookTowSheetOne.Range("A1:E15")

                        Return True
                    End If
                Next
                Return False
            End If
            Return False
        Catch ex As Exception
            ' Matched on the exact message text in both English and Arabic wording; the shown
            ' message gets the part number in place of "@@@".
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            ElseIf ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                If bolErr = True Then Return False
                bolErr = True
                Return CheckOpen()
            Else
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
    End Function

    Private Sub Question1()
        Try
            If objWorkbookTowSheetOne Is Nothing Then
                ReportQuestion(1050, False)
                Exit Sub
            End If
            If Trim(objWorkbookTowSheetOne.Range("B1").Value) = "Salary Transfer" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1050))
            Else
                ReportQuestion(1050, False)
            End If
        Catch ex As Exception
            ReportQuestion(1050, False)
        End Try
    End Sub

    Private Sub Question2()
        Try
            If objWorkbookTowSheetOne Is Nothing Then
                ReportQuestion(1051, False)
                ReportQuestion(1052, False)
                Exit Sub
            End If
            ' The same cell is checked twice, once for its text and once for its font colour, each
            ' worth its own sub-question.
            If Trim(objWorkbookTowSheetOne.Range("F3").Value) = "deduction ratio" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1051))
            Else
                ReportQuestion(1051, False)
            End If
            ' The colour must equal this exact numeric value; any other colour fails 1052.
            If objWorkbookTowSheetOne.Range("F3").Font.Color = 5287936.0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1052))
            Else
                ReportQuestion(1052, False)
            End If
        Catch ex As Exception
            ReportQuestion(1051, False)
            ReportQuestion(1052, False)
        End Try
    End Sub

    Private Sub Question3()
        Try
            If objWorkbookTowSheetOne Is Nothing Then
                ReportQuestion(1053, False)
                Exit Sub
            End If
            ' All five cells must hold 2001 to 2005 in order after trimming, or 1053 fails.
            If Trim(objWorkbookTowSheetOne.Range("F5").Value) = "2001" And Trim(objWorkbookTowSheetOne.Range("F6").Value) = "2002" And Trim(objWorkbookTowSheetOne.Range("F7").Value) = "2003" And Trim(objWorkbookTowSheetOne.Range("F8").Value) = "2004" And Trim(objWorkbookTowSheetOne.Range("F9").Value) = "2005" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1053))
            Else
                ReportQuestion(1053, False)
            End If
        Catch ex As Exception
            ReportQuestion(1053, False)
        End Try
    End Sub

    Private Sub Question4()
        Try
            If objWorkbookTowSheetOne Is Nothing Then
                ReportQuestion(1054, False)
                ReportQuestion(1055, False)
                Exit Sub
            End If
            If Trim(objWorkbookTowSheetOne.Range("A10").Value) = "Mohammad Ali" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1054))
            Else
                ReportQuestion(1054, False)
            End If
            ' Both the two-decimal and the shortest form of the number are accepted, since the
            ' cell text can take either.
            If Trim(objWorkbookTowSheetOne.Range("D10").Value) = "56789.40" Or Trim(objWorkbookTowSheetOne.Range("D10").Value) = "56789.4" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1055))
            Else
                ReportQuestion(1055, False)
            End If
        Catch ex As Exception
            ReportQuestion(1054, False)
            ReportQuestion(1055, False)
        End Try
    End Sub

    Private Sub Question5()
        Try
            ' Passes only if the employees workbook now carries the name retired.xlsx, in any
            ' case, and FileExists finds that file in strEnglishFolderPath.
            If objWorkbookOne.Name.ToLower = "retired.xlsx" And FileExists(strEnglishFolderPath & "\retired.xlsx") Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1056))
            Else
                ReportQuestion(1056, False)
            End If
        Catch ex As Exception
            ReportQuestion(1056, False)
        End Try
    End Sub

End Class
