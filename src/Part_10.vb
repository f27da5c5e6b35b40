' Grades one PowerPoint exam part. StartPart opens the part's presentation from a file path looked
' up by part ID. CorrectPart later finds the candidate's presentation among all open ones, copies
' its slides into arrSlide, and runs five checks that either add to Can_Part_Mark or report
' sub-questions 91 to 97 as failed. CheckOpen must return True before any QuestionN runs, because
' the checks rely on the arrSlide and IntUserDoc values it sets. A rejected COM call sets bolErr,
' which makes later CheckOpen calls wait five seconds before grading is tried again, while an
' unavailable RPC server fails all seven sub-questions.
Imports System.Threading
Imports Microsoft.Office.Core

Public Class Part_10
    Inherits PartsBase

    ''' <summary>
    ''' One-based index into objPowerApplication.Presentations of the candidate's presentation, or
    ''' -1 when CheckOpen found none; Question5 relies on it.
    ''' </summary>
    Dim IntUserDoc As Integer = -1
    ''' <summary>
    ''' Set after the first call-rejected COM error and never cleared, so every later CheckOpen on
    ''' this instance sleeps five seconds first.
    ''' </summary>
    Dim bolErr As Boolean = False

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        Dim drPowerPointPart As DataRow()
        ' If no row matches the part ID, drPowerPointPart(0) on the next line throws an index
        ' error.
        drPowerPointPart = GlobalMethods.IntStartPartPowerPoint(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        ' The arguments map to ReadOnly false, Untitled false and WithWindow true, so the file
        ' opens editable in a visible window.
        objPresentation = objPowerApplication.Presentations.Open(drPowerPointPart(0).Item("tefl_filePath"), MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
        objPowerApplication.Activate()
    End Sub

    Public Overrides Sub CorrectPart(intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' The part mark is reset before grading, but Can_Mark is cumulative across parts.
            objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then
                'Q1
                Question1()
                'Q2
                Question2()
                'Q3
                Question3()
                'Q4
                Question4()
                'Q5
                Question5()
            Else
                ' Only a call-rejected failure inside CheckOpen sets bolErr, so grading is retried
                ' once, after the five-second wait in the second CheckOpen.
                If bolErr = True Then
                    If CheckOpen() Then
                        'Q1
                        Question1()
                        'Q2
                        Question2()
                        'Q3
                        Question3()
                        'Q4
                        Question4()
                        'Q5
                        Question5()
                    End If
                End If
            End If
            ' The part contributes its share of the exam mark; for example, a part mark of 10 with
            ' 5 exam parts adds 2 to Can_Mark.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO

            Dispose()

        Catch ex As Exception
            ' Matches the same HRESULT in two localized message texts, because the message
            ' language follows the installed system.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.Nothing), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning, Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                ' The flag is set before CheckOpen so that the retry waits five seconds for the
                ' busy PowerPoint instance.
                bolErr = True
                If CheckOpen() Then
                    'Q1
                    Question1()
                    'Q2
                    Question2()
                    'Q3
                    Question3()
                    'Q4
                    Question4()
                    'Q5
                    Question5()
                End If
                objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
                Dispose()
            ElseIf ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                ' An unavailable server ends grading with no mark added, and all seven
                ' sub-questions are recorded as failed.
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.Nothing).Replace("@@@", intPartNumber), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning, Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 91 To 97
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                ' Any other error propagates to the caller unchanged.
                Throw ex
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Releases the slide snapshot that CheckOpen built so slide references are not kept after
    ''' grading.
    ''' </summary>
    Private Sub Dispose()
        If arrSlide IsNot Nothing Then
            arrSlide.Clear()
            arrSlide = Nothing
        End If
    End Sub

    Private Function CheckOpen() As Boolean
        Dim intUserDocCount As Integer
        Try
            If bolErr = True Then
                Thread.Sleep(5000)
            End If
            intUserDocCount = objPowerApplication.Presentations.Count
        Catch ex As Exception
            ' A rejected call on the first attempt only flags bolErr; a second rejection also
            ' fails every sub-question, because no further retry follows.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.Nothing), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning, Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                If bolErr = True Then
                    For i As Integer = 91 To 97
                        MyBase.ReportQuestion(i, False)
                    Next
                End If
                bolErr = True
                Return False
            ElseIf ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.Nothing).Replace("@@@", intPartNumber), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning, Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                For i As Integer = 91 To 97
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            Else
                For i As Integer = 91 To 97
                    MyBase.ReportQuestion(i, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try

        IntUserDoc = -1
        If intUserDocCount > 0 Then
            ' Scans the open presentations in collection order and keeps the first match, since
            ' IntUserDoc stops changing once it is not -1.
            For i As Integer = 1 To objPowerApplication.Presentations.Count
                If IntUserDoc = -1 Then
                    Try
                        ' The shape count guard keeps Shapes.Item(4) from being requested on a
                        ' first slide with fewer than four shapes, because VB's Or evaluates every
                        ' operand.
                        If objPowerApplication.Presentations.Item(i).Slides(1).Shapes.Count > 3 Then
                            If objPowerApplication.Presentations.Item(i).Slides(1).Shapes.Item(4).TextFrame.TextRange.Text = "***" Or objPowerApplication.Presentations.Item(i).Name = "شركة النخيل للخدمات.pptx" Or objPowerApplication.Presentations.Item(i).Name = "خطة العمل.pptx" Then
                                IntUserDoc = i
                            End If
                        End If
                    Catch ex As Exception
                        ' A presentation that throws while being inspected (for example, one with
                        ' no slides) is skipped, and the scan continues.
                        IntUserDoc = -1
                    End Try
                End If
            Next
        End If

        If IntUserDoc <> -1 Then
            arrSlide = New ArrayList
            ' Copies every slide into arrSlide in presentation order, and the GetSlide lookups in
            ' the checks read from this copy.
            For Each oSlide In objPowerApplication.Presentations.Item(IntUserDoc).Slides
                arrSlide.Add(oSlide)
            Next
            Return True
        Else
            ' With no candidate presentation found, all sub-questions 91 to 97 fail.
            For i As Integer = 91 To 97
                MyBase.ReportQuestion(i, False)
            Next
            Return False
        End If
    End Function

    Private Sub Question1()
        ' The expected layout value is held as Object and compared directly with objSlide.Layout.
        Dim intLayoutRef As Object = 16
        Try
            objSlide = GetSlide(1)
            If objSlide IsNot Nothing AndAlso objSlide.Layout = intLayoutRef Then
                ' CInt rounds the configured mark to a whole number using banker's rounding, so
                ' 2.5 becomes 2.
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(91))
            Else
                MyBase.ReportQuestion(91, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(91, False)
            Exit Sub
        End Try
    End Sub

    Private Sub Question2()
        Try
            objSlide = GetSlideBySlideID(261)
            ' The mark is awarded only when looking up slide ID 261 returns Nothing.
            If objSlide Is Nothing Then
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(92))
            Else
                MyBase.ReportQuestion(92, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(92, False)
            Exit Sub
        End Try
    End Sub

    Private Sub Question3()
        Try
            objSlide = GetSlide(0)
            If objSlide IsNot Nothing Then
                ' The first pass fails the question if any text shape still starts with the old
                ' phrase, even when the new text is also present.
                For Each oshape In objSlide.Shapes
                    If oshape.HasTextFrame Then
                        If oshape.TextFrame.TextRange.Text.Trim.StartsWith("مؤسسة الواحة للأعمال") Then
                            MyBase.ReportQuestion(93, False)
                            Exit Sub
                        End If
                    End If
                Next

                For Each oshape In objSlide.Shapes
                    If oshape.HasTextFrame Then
                        ' Both the shape-name suffix and the starting text must match for the
                        ' mark.
                        If oshape.Name.EndsWith("Rectangle 17") AndAlso oshape.TextFrame.TextRange.Text.Trim.StartsWith("شركة النخيل للخدمات") Then
                            objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(93))
                            Exit Sub
                        End If
                    End If
                Next

                MyBase.ReportQuestion(93, False)
            Else
                MyBase.ReportQuestion(93, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(93, False)
            Exit Sub
        End Try
    End Sub


    Private Sub Question4()
        Try
            objSlide = GetSlideBySlideID(260)
            Dim check As Boolean = False
            If objSlide IsNot Nothing Then
                For Each oshape In objSlide.Shapes
                    ' Only the first shape whose trimmed text starts with the heading is checked,
                    ' because Exit Sub follows.
                    If oshape.HasTextFrame = MsoTriState.msoTrue AndAlso oshape.TextFrame.TextRange.Text.Trim.StartsWith("بماذا نتميز عن غيرنا") Then
                        check = True
                        Dim objFont = oshape.TextFrame.TextRange.Font

                        ' Bold and Italic are read for the whole text range, so partly formatted
                        ' text returns msoTriStateMixed and fails.
                        If objFont.Bold = MsoTriState.msoTrue Then
                            objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(94))
                        Else
                            MyBase.ReportQuestion(94, False)
                        End If

                        If objFont.Italic = MsoTriState.msoTrue Then
                            objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(95))
                        Else
                            MyBase.ReportQuestion(95, False)
                        End If

                        ' Size must equal exactly 40 points.
                        If objFont.Size = 40 Then
                            objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(96))
                        Else
                            MyBase.ReportQuestion(96, False)
                        End If

                        Exit Sub
                    End If
                Next
            End If
            ' Reached only when no heading shape was found, and it fails all three formatting
            ' sub-questions together.
            If check = False Then
                For i As Integer = 94 To 96
                    MyBase.ReportQuestion(i, False)
                Next
            End If
        Catch ex As Exception
            For i As Integer = 94 To 96
                MyBase.ReportQuestion(i, False)
            Next
            Exit Sub
        End Try
    End Sub

    Private Sub Question5()
        Try
            ' A value of -1 means CheckOpen found no candidate presentation, so the mark is
            ' denied.
            If IntUserDoc > 0 Then
                ' Requires no unsaved changes and an exact path match after lowering the full
                ' name, so strArabicFolderPath must already be in lowercase to match.
                If objPowerApplication.Presentations.Item(IntUserDoc).Saved = MsoTriState.msoTrue AndAlso objPowerApplication.Presentations.Item(IntUserDoc).FullName.ToLower = strArabicFolderPath & "\خطة العمل.pptx" Then
                    objGlobalCandidate.Can_Part_Mark += GetSubQuestionMark(97)
                    Exit Sub
                End If
            End If
            MyBase.ReportQuestion(97, False)
        Catch ex As Exception
            MyBase.ReportQuestion(97, False)
            Exit Sub
        End Try
    End Sub

End Class
