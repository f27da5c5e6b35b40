' Grades one PowerPoint exam part. StartPart opens the part's presentation file from the exam
' data, and CorrectPart later finds the candidate's open presentation, checks five tasks and adds
' the part mark to the candidate's total. CheckOpen must succeed before any question runs, because
' it sets IntUserDoc and fills the shared arrSlide list that the checks depend on. Each Question
' method either adds its sub-question mark to Can_Part_Mark or calls ReportQuestion with one of
' the ids 120 to 124. PowerPoint COM errors are told apart by their message text: a rejected call
' waits and retries, while an unavailable server reports all five sub-questions.
Imports Microsoft.Office.Core
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Public Class Part_13
    Inherits PartsBase

    ''' <summary>
    ''' This is the 1-based index into Presentations of the candidate's document, or -1 when
    ''' CheckOpen finds no match. Question2 and Question3 index with it directly.
    ''' </summary>
    Private IntUserDoc As Integer = -1
    ''' <summary>
    ''' This is set after PowerPoint rejects a call, and it stays True afterwards. Every later
    ''' CheckOpen on this instance then sleeps 5 seconds before touching PowerPoint.
    ''' </summary>
    Private bolErr As Boolean = False
#Region "Start Part"
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        ' Select keeps only the rows for this part id. rowsPart(0) assumes at least one row
        ' exists; an empty result throws here.
        Dim rowsPart As DataRow() = GlobalMethods.IntStartPartPowerPoint(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        ' The arguments are ReadOnly false, Untitled false and WithWindow true, so the candidate
        ' works on the real file in a visible window.
        objPresentation = objPowerApplication.Presentations.Open(rowsPart(0)("tefl_filePath"), MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
        objPowerApplication.Activate()
    End Sub
#End Region
#Region "Correct Part"
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' The part mark is reset here, so a retry after a rejected call starts from zero and
            ' drops any marks from the failed attempt.
            objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If

            ' The part mark is averaged over the exam's parts. For example, a part mark of 8 with
            ' 4 exam parts adds 2 to Can_Mark. This line is skipped when an exception jumps to the
            ' Catch.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
            Dispose()
        Catch ex As Exception
            ' Both the English and the Arabic-localized forms of the full message are matched. A
            ' message text in any other form falls through to the rethrow.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' This recursive retry runs MyBase.CorrectPart again. Because bolErr is now True,
                ' CheckOpen first waits 5 seconds.
                CorrectPart(intPartID)
            Else
                If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                    EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                    ' Ids 120 to 124 are the sub-questions of Question1 to Question5. All five are
                    ' reported, the error is logged and not rethrown, and Can_Mark is left
                    ' unchanged.
                    For i As Integer = 120 To 124
                        Me.ReportQuestion(i)
                    Next
                    objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Else
                    Throw ex
                End If
            End If
        End Try
    End Sub
#End Region
#Region "Dispose"
    ''' <summary>
    ''' This releases the slide list that CheckOpen built. It runs only after the mark has been
    ''' added.
    ''' </summary>
    Private Sub Dispose()
        If arrSlide IsNot Nothing Then
            arrSlide.Clear()
            arrSlide = Nothing
        End If
    End Sub
#End Region
#Region "function check to open "
    Public Function CheckOpen() As Boolean
        Dim num As Integer
        Try


            If bolErr Then
                Thread.Sleep(5000)
            End If
            ' This first COM call acts as a probe: any PowerPoint failure surfaces here, before
            ' the scan below.
            num = objPowerApplication.Presentations.Count
        Catch ex As Exception
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' The probe is retried after the same 5-second wait, until the call goes through
                ' or a different error occurs.
                Return CheckOpen()

            Else
                If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                    EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                    For i As Integer = 120 To 124
                        Me.ReportQuestion(i)
                    Next
                    objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                    Return False
                Else
                    ' Unlike CorrectPart, any other error here does not propagate. It reports all
                    ' five sub-questions and returns False.
                    For i As Integer = 120 To 124
                        Me.ReportQuestion(i)
                    Next
                    objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                    Return False

                End If


            End If
        End Try

        ' The index is reset on each call so that a match from an earlier run is never reused.
        IntUserDoc = -1
        If (objPowerApplication.Presentations.Count > 0) Then

            For i As Integer = 1 To objPowerApplication.Presentations.Count
                ' Once a presentation matches, the later ones are skipped, so the first match in
                ' collection order wins.
                If IntUserDoc = -1 Then
                    Try
                        ' Requiring more than three shapes keeps the Shapes(4) lookup below inside
                        ' range.
                        If objPowerApplication.Presentations.Item(i).Slides(1).Shapes.Count > 3 Then
                            ' The names are tested first and OrElse stops at the first match, so a
                            ' missing shape matters only when no name fits; then the Catch leaves
                            ' this presentation unmatched.
                            If objPowerApplication.Presentations.Item(i).Name = "مؤسسة النخبة للاستشارات.pptx" OrElse
                            objPowerApplication.Presentations.Item(i).Name = "الملكية الفكرية.ppsx" OrElse objPowerApplication.Presentations.Item(i).Slides(1).Shapes(4).TextFrame.TextRange.Text = "***" OrElse
                                objPowerApplication.Presentations.Item(i).Slides(1).Shapes.Item("Rectangle 17").TextFrame.TextRange.Text.Trim.StartsWith("مؤسسة النخبة للاستشارات") Then
                                IntUserDoc = i
                            End If
                        End If

                    Catch ex As Exception
                        IntUserDoc = -1
                    End Try
                End If
            Next

        End If

        ' The slides of the matched presentation are copied in order into arrSlide for the
        ' question checks.
        If IntUserDoc <> -1 Then
            'True
            arrSlide = New ArrayList
            For Each sdSlide As Object In objPowerApplication.Presentations.Item(IntUserDoc).Slides
                arrSlide.Add(sdSlide)
            Next
            Return True
        Else
            'False
            For i As Integer = 120 To 124
                Me.ReportQuestion(i)

            Next
            ' When no presentation matches, all five sub-questions are reported. CorrectPart then
            ' skips the questions and adds a part mark of 0.
            Return False
        End If
    End Function
#End Region
#Region "Question 1"
    Private Sub Question1()
        Try
            ' The phrase found in any text shape of slide 259 fails the question outright. This is
            ' checked before slide 258, so the mark needs the text in "Rectangle 3" on slide 258
            ' and not still on slide 259.
            objSlide = GetSlideBySlideID(259)
            If objSlide IsNot Nothing Then
                For Each objShape As Object In objSlide.Shapes
                    If objShape.HasTextFrame Then
                        ' InStr is 1-based and returns 0 when the text is absent, so any position
                        ' above 0 counts as found.
                        If InStr(objShape.TextFrame.TextRange.Text.Trim, "تسجيل العلامات التجارية") > 0 Then
                            ReportQuestion(120)
                            Exit Sub
                        End If
                    End If
                Next
            End If
            objSlide = GetSlideBySlideID(258)
            If objSlide IsNot Nothing Then
                For Each objShape As Object In objSlide.Shapes
                    If objShape.HasTextFrame Then
                        If objShape.Name = "Rectangle 3" Then
                            If InStr(objShape.TextFrame.TextRange.Text.Trim, "تسجيل العلامات التجارية") > 0 Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(120))
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            End If
            ReportQuestion(120)
        Catch ex As Exception
            ReportQuestion(120)
        End Try
    End Sub
#End Region
#Region "Question 2"
    Private Sub Question2()
        Try
            ' Only the candidate's matched presentation is checked, not objPresentation.
            If objPowerApplication.Presentations.Item(IntUserDoc).PageSetup.SlideOrientation = MsoOrientation.msoOrientationVertical Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(121))
            Else
                ReportQuestion(121)
            End If

        Catch ex As Exception
            ReportQuestion(121)
        End Try
    End Sub
#End Region
#Region "Question 3"
    Private Sub Question3()
        Try
            Dim bolAnswer As Boolean = False
            ' Every slide must show its slide number. The first slide that lacks it, or that
            ' GetSlideBySlideID cannot find, reports the question and stops.
            For i = 1 To objPowerApplication.Presentations.Item(IntUserDoc).Slides.Count
                objSlide = GetSlideBySlideID(objPowerApplication.Presentations.Item(IntUserDoc).Slides(i).SlideID)
                If objSlide IsNot Nothing Then
                    If objSlide.HeadersFooters.SlideNumber.Visible = MsoTriState.msoTrue Then
                        bolAnswer = True
                    Else
                        ReportQuestion(122)
                        Exit Sub
                    End If
                Else
                    ReportQuestion(122)
                    Exit Sub
                End If
            Next
            ' With zero slides, bolAnswer stays False, so neither a mark nor a report is recorded.
            If bolAnswer Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(122))
            End If
        Catch ex As Exception
            ReportQuestion(122)
        End Try
    End Sub
#End Region
#Region "Question 4"
    Private Sub Question4()
        ' lob is declared As Object, so its comparison with the late-bound Layout property is
        ' resolved at run time.
        Dim lob As Object = 11
        Try
            objSlide = GetSlideBySlideID(260)
            If objSlide IsNot Nothing Then
                If objSlide.Layout = lob Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(123))
                Else
                    ReportQuestion(123)
                End If
            Else
                ReportQuestion(123)
            End If

        Catch ex As Exception
            ReportQuestion(123)
        End Try
    End Sub
#End Region
#Region "Question 5"
    Private Sub Question5()
        Try

            ' FullName is lowercased before an exact comparison. The mark therefore needs the
            ' folder path plus this file name to equal the lowercased full path character for
            ' character. This check reads objPresentation, the presentation that StartPart opened.
            If objPresentation.FullName.ToLower = strArabicFolderPath & "\الملكية الفكرية.ppsx" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(124))
            Else
                ReportQuestion(124)
            End If

        Catch ex As Exception
            ReportQuestion(124)
        End Try
    End Sub
#End Region

End Class
