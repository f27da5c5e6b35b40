''' <summary>
''' Grades a spreadsheet-editing part through Excel automation. StartPart opens the workbook whose
''' path contains "Innovation Skills.xlsx" and activates its "computer courses" sheet. CorrectPart
''' asks CheckOpen whether Excel holds exactly one workbook. If so, CheckOpen rebinds objWorkbookOne
''' and objWorkbookOneSheetOne to what the candidate left open, and the five question methods grade
''' cell text, fonts, formulas, number formats and the saved name; otherwise sub-questions 1135 to
''' 1144 are all reported. The bolErr field links the two: a rejected COM call sets it, adding a
''' five-second wait and retries before giving up.
''' </summary>
Public Class Part_91
    Inherits AlbeTia.PartsBase
    ''' <summary>
    ''' Set once Excel rejects a call and never cleared here, so every later CheckOpen on this
    ''' instance waits five seconds first.
    ''' </summary>
    Dim bolErr As Boolean = False
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overrides Sub StartPart(ByVal intPartID As Integer)

        Dim dt As DataTable = IntStartPartExcel(intPartID)
        For Each dr As DataRow In dt.Rows
            ' A case-sensitive substring match on the path; if several rows match, the last
            ' workbook opened is the one left in objWorkbookOne.
            If CStr(dr.Item("tefl_filePath")).Contains("Innovation Skills.xlsx") Then
                objWorkbookOne = objExcelApplication.Workbooks.Open(dr.Item("tefl_filePath"))
                objWorkbookOneSheetOne = objWorkbookOne.Worksheets("computer courses")
                objWorkbookOne.Activate()
                objWorkbookOneSheetOne.Activate()
            Else
                Continue For
            End If
        Next
        objExcelApplication.ActiveWindow.Activate()

    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)


        MyBase.CorrectPart(intPartID)
        objGlobalCandidate.Can_Part_Mark = 0
        If CheckOpen() Then
            Question1()
            Question2()
            Question3()
            Question4()
            Question5()
        Else
            ' After a rejection CheckOpen has already retried once; this gives it one more try, so
            ' a busy Excel gets up to three attempts, the later ones each after a five-second
            ' wait.
            If bolErr = True Then

                If CheckOpen() Then
                    Question1()
                    Question2()
                    Question3()
                    Question4()
                    Question5()
                Else
                    ' 1135 to 1144 are exactly the ten sub-questions the five question methods
                    ' award, so none is left unreported.
                    For j As Integer = 1135 To 1144
                        ReportQuestion(j)
                    Next
                End If
            Else


                For j As Integer = 1135 To 1144
                    ReportQuestion(j)
                Next
            End If
        End If
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
    End Sub
    Private Function CheckOpen() As Boolean
        Try
            If bolErr = True Then
                System.Threading.Thread.Sleep(5000)
            End If
            ' Zero or several open workbooks count as not open; with exactly one, it is graded
            ' even if it is not the file StartPart opened.
            If objExcelApplication.Workbooks.Count = 1 Then

                objWorkbookOne = objExcelApplication.Workbooks.Item(1)
                Dim lstSheets As List(Of String) = GetWorkBookSheets(objWorkbookOne)
                ' Cleared first so a renamed or deleted sheet leaves Nothing, which the question
                ' methods report as failed, rather than a stale reference; True is still returned
                ' so Question5 can check the file name.
                objWorkbookOneSheetOne = Nothing
                If lstSheets.Contains("computer courses") Then
                    objWorkbookOneSheetOne = objWorkbookOne.Worksheets("computer courses")
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Exceptions are told apart by exact message text, in English or a localized wording.
            ' An unavailable RPC server gets message key 81 with "@@@" replaced by the part
            ' number, is logged and is not retried.
            If (ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                Call EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            ElseIf (ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                Call EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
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


            If objWorkbookOneSheetOne Is Nothing Then
                For j As Integer = 1135 To 1138
                    ReportQuestion(j)
                Next
                Exit Sub
            End If


            If Trim(objWorkbookOneSheetOne.Range("A1").Value) = "training courses of 2009" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1135))

            Else
                ReportQuestion(1135)
            End If

            If Trim(objWorkbookOneSheetOne.Range("E1").Value) = "reviewed" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1136))

            Else
                ReportQuestion(1136)
            End If
            ' Size 16 and bold are both required; either alone reports the sub-question.
            If objWorkbookOneSheetOne.Range("A1").Font.Size = 16 And objWorkbookOneSheetOne.Range("A1").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1137))

            Else
                ReportQuestion(1137)
            End If

            If objWorkbookOneSheetOne.Range("E1").Font.Size = 16 And objWorkbookOneSheetOne.Range("E1").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1138))

            Else
                ReportQuestion(1138)
            End If
        Catch ex As Exception
            ' Any exception reports all four, though marks added before it stay in Can_Part_Mark.
            For j As Integer = 1135 To 1138
                ReportQuestion(j)
            Next
        End Try
    End Sub
    Private Sub Question2()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1139)
                ReportQuestion(1140)
                Exit Sub
            End If

            Dim bolCell As Boolean = True


            Dim cnt As Integer = 0

            For j As Integer = 3 To 8
                Dim strFormula As String = objWorkbookOneSheetOne.Range("D" & j).Formula
                ' Spaces are removed so "=B5 * C5" passes as "=B5*C5"; either operand order is
                ' accepted, but any other form, such as a PRODUCT call, fails the whole range
                ' D3:D8.
                strFormula = strFormula.Replace(" ", "")
                If strFormula <> "=B" & j & "*C" & j And strFormula <> "=C" & j & "*B" & j Then
                    bolCell = False
                End If


            Next
            If bolCell Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1139))

            Else
                ReportQuestion(1139)
            End If

            For j As Integer = 3 To 8

                Dim strNumberFormat As String = objWorkbookOneSheetOne.Range("D" & j).NumberFormat
                ' Any format containing JOD passes through the InStr test; all six cells D3 to D8
                ' must pass for cnt to reach 6.
                If strNumberFormat = "[$JOD] #,##0.00_-" Or InStr(strNumberFormat, "JOD") > 0 Or strNumberFormat = "[$JOD] #,##0.00" Then
                    cnt += 1
                End If
            Next
            If cnt = 6 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1140))


            Else
                ReportQuestion(1140)
            End If
        Catch ex As Exception
            ReportQuestion(1139)
            ReportQuestion(1140)
        End Try
    End Sub
    Private Sub Question3()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1141)
                Exit Sub
            End If

            ' Passes when A16 is empty or holds only spaces.
            If Trim(objWorkbookOneSheetOne.Range("A16").Value) = "" Then

                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1141))

            Else
                ReportQuestion(1141)
            End If

        Catch ex As Exception

            ReportQuestion(1141)
        End Try
    End Sub
    Private Sub Question4()
        Try
            If objWorkbookOneSheetOne Is Nothing Then
                ReportQuestion(1142)
                ReportQuestion(1143)
                Exit Sub
            End If


            ' Both A9 and A10 must carry font color index 23 for 1142, and both must be bold for
            ' 1143; the two are marked independently.
            If objWorkbookOneSheetOne.Range("A9").Font.ColorIndex = 23 And objWorkbookOneSheetOne.Range("A10").Font.ColorIndex = 23 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1142))

            Else
                ReportQuestion(1142)
            End If

            If objWorkbookOneSheetOne.Range("A9").Font.Bold = True And objWorkbookOneSheetOne.Range("A10").Font.Bold = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1143))

            Else
                ReportQuestion(1143)
            End If


        Catch ex As Exception
            ReportQuestion(1142)
            ReportQuestion(1143)
        End Try
    End Sub
    Private Sub Question5()
        Try
            ' Needs both the open workbook's name, compared in lower case, and a file of that name
            ' in strEnglishFolderPath; unlike the other checks this one doesn't depend on the
            ' sheet being found.
            If objWorkbookOne.Name.ToLower = "planning and innovation skills.xlsx" And FileExists(strEnglishFolderPath & "\planning and innovation skills.xlsx") Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1144))
            Else
                ReportQuestion(1144)
            End If

        Catch ex As Exception
            ReportQuestion(1144)
        End Try


    End Sub
End Class
