' Grades one PowerPoint exam part: StartPart opens the part's presentation file, and CorrectPart
' later finds the candidate's presentation among those open and scores five sub-questions, 1326
' through 1330, one per QuestionN method. CheckOpen must run first, since it sets IntUserDoc and
' fills arrSlide, which the question methods read through IntUserDoc and slide lookups. Each
' question either adds its mark from GetSubQuestionMark to Can_Part_Mark or reports itself as
' failed through ReportQuestion. A rejected COM call shows a message, sets bolErr and retries
' after a five-second wait, while an unavailable RPC server fails all five questions.
Imports Microsoft.Office.Core

Public Class Part_107
    Inherits PartsBase
    ''' <summary>
    ''' 1-based index of the candidate's presentation in Presentations, or -1 when none matched;
    ''' CheckOpen resets and sets it, and Question2, Question3 and Question5 index with it.
    ''' </summary>
    Dim IntUserDoc As Integer = -1
    ''' <summary>
    ''' Set after a rejected COM call so the next CheckOpen sleeps five seconds before probing
    ''' PowerPoint; nothing in this class sets it back to False.
    ''' </summary>
    Dim bolErr As Boolean = False
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        ' --------------- Start PowerPoint Part -----------------------
        Dim arrDocFlterd As DataRow() = IntStartPartPowerPoint(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        ' Takes the file path from the first row whose part id matches; with no matching row the
        ' index throws. The tri-state arguments open it editable, titled and with a window.
        objPresentation = objPowerApplication.Presentations.Open(arrDocFlterd(0)("tefl_filePath"), MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
        objPowerApplication.Activate()
    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)

        Try
            MyBase.CorrectPart(intPartID)
            ' Reset before checking so a retry through the catch block starts the part from zero
            ' rather than adding to a partial score.
            objGlobalCandidate.Can_Part_Mark = 0

            If CheckOpen() = True Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' Runs even when CheckOpen fails, adding zero then. The part mark is spread over all
            ' parts: a part mark of 80 with EXAM_PARTS_NO of 4 adds 20 to Can_Mark.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO

            Dispose()
        Catch ex As Exception
            ' Messages are matched in English and in one localized wording. A rejected call sets
            ' bolErr and reruns the whole correction, so CheckOpen waits before touching
            ' PowerPoint again; this repeats as long as the call keeps being rejected.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                CorrectPart(intPartID)
            ElseIf ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                ' The range covers the five sub-question ids, so each is reported as failed.
                For intQuestionCount As Integer = 1326 To 1330
                    ReportQuestion(intQuestionCount, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub
    Private Sub Dispose()
        If Not arrSlide Is Nothing Then
            ' Setting the list to Nothing lets the next CheckOpen build a fresh one.
            arrSlide.Clear()
            arrSlide = Nothing
        End If
    End Sub
    Public Function CheckOpen() As Boolean
        Try
            If bolErr = True Then
                Threading.Thread.Sleep(5000)
            End If
            ' Reading the count is only a probe that makes a COM failure surface here, before the
            ' search below.
            Dim PresCount As Integer = objPowerApplication.Presentations.Count
        Catch ex As Exception
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' Retries after the wait and returns its result.
                Return CheckOpen()
            ElseIf ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
                For intQuestionCount As Integer = 1326 To 1330
                    ReportQuestion(intQuestionCount, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            Else
                ' Any other failure also fails all five sub-questions and is logged instead of
                ' rethrown.
                For intQuestionCount As Integer = 1326 To 1330
                    ReportQuestion(intQuestionCount, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try

        ' Reset on every call so a presentation found in a previous correction is not reused.
        IntUserDoc = -1
        If objPowerApplication.Presentations.Count > 0 Then
            For i = 1 To objPowerApplication.Presentations.Count
                If IntUserDoc = -1 Then
                    Try

                        ' Presentations whose first slide has three shapes or fewer are skipped,
                        ' which also keeps the Shapes(4) lookup in range.
                        If objPowerApplication.Presentations.Item(i).Slides(1).Shapes.Count > 3 Then
                            ' The names are tested first and OrElse stops at the first match, so a
                            ' missing shape skips this presentation only when no name fits. The
                            ' first presentation that matches is kept.
                            If objPowerApplication.Presentations.Item(i).Name = "Contoso Intellectual Proprty.pptx" OrElse objPowerApplication.Presentations.Item(i).Name = "intellectual property.ppsx" OrElse objPowerApplication.Presentations.Item(i).Slides(1).Shapes(4).TextFrame.TextRange.Text = "***" OrElse objPowerApplication.Presentations.Item(i).Slides(1).Shapes.Item("Rectangle 17").TextFrame.TextRange.Text.Trim.StartsWith("Contoso organization") Then
                                IntUserDoc = i

                            End If


                        End If
                    Catch ex As Exception
                        ' An error while inspecting one presentation leaves it unmatched and the
                        ' search goes on with the next.
                        IntUserDoc = -1
                    End Try
                End If
            Next
        End If

        If IntUserDoc <> -1 Then
            ' Slides are copied in presentation order; Dispose clears this list after correction.
            arrSlide = New ArrayList
            For Each slide In objPowerApplication.Presentations.Item(IntUserDoc).Slides
                arrSlide.Add(slide)
            Next
            Return True
        Else
            For intQuestionCount As Integer = 1326 To 1330
                ReportQuestion(intQuestionCount, False)
            Next
            Return False
        End If
    End Function

    Private Sub Question1()
        Try

            ' The text on the slide with ID 259 fails the question at once, so the check on slide
            ' 258 only counts when 259 lacks it. A missing slide is skipped rather than failing.
            objSlide = GetSlideBySlideID(259)
            If Not objSlide Is Nothing Then
                For Each slideSHape In objSlide.Shapes
                    If slideSHape.HasTextFrame Then
                        If InStr(slideSHape.TextFrame.TextRange.Text.Trim, "Registration of trademarks") > 0 Then
                            ReportQuestion(1326, False)
                            Exit Sub
                        End If
                    End If
                Next
            End If

            objSlide = GetSlideBySlideID(258)
            If Not objSlide Is Nothing Then
                For Each slideSHape In objSlide.Shapes
                    If slideSHape.HasTextFrame Then
                        ' Only the shape named Rectangle 3 on slide 258 earns the mark; the text
                        ' may appear anywhere within it.
                        If slideSHape.Name = "Rectangle 3" Then
                            If InStr(slideSHape.TextFrame.TextRange.Text.Trim, "Registration of trademarks") > 0 Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1326))
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            End If

            ' Reached when neither slide decided the outcome.
            ReportQuestion(1326, False)
        Catch ex As Exception
            ReportQuestion(1326, False)
        End Try
    End Sub

    Private Sub Question2()
        Try

            ' The mark is given only for an orientation value of 1; any other value or an error
            ' reports failure.
            If objPowerApplication.Presentations.Item(IntUserDoc).PageSetup.SlideOrientation = 1 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1327))
            Else
                ReportQuestion(1327, False)
            End If
        Catch ex As Exception
            ReportQuestion(1327, False)
        End Try
    End Sub

    Private Sub Question3()
        Try

            Dim bolNumSlide As Boolean = False
            ' Every slide must show its slide number; the first slide that does not, or that
            ' GetSlideBySlideID cannot resolve, fails the question. With no slides, bolNumSlide
            ' stays False and the question is neither marked nor reported.
            For i = 1 To objPowerApplication.Presentations.Item(IntUserDoc).Slides.Count
                objSlide = GetSlideBySlideID(objPowerApplication.Presentations.Item(IntUserDoc).Slides(i).SlideID)
                If Not objSlide Is Nothing Then
                    If objSlide.HeadersFooters.SlideNumber.Visible = Microsoft.Office.Core.MsoTriState.msoTrue Then
                        bolNumSlide = True
                    Else
                        ReportQuestion(1328, False)
                        Exit Sub
                    End If
                Else
                    ReportQuestion(1328, False)
                    Exit Sub
                End If
            Next
            If bolNumSlide Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1328))
            End If
        Catch ex As Exception
            ReportQuestion(1328, False)
        End Try
    End Sub

    Private Sub Question4()
        Dim Templateype As Object = 1

        Try

            objSlide = GetSlideBySlideID(260)
            If Not objSlide Is Nothing Then

                ' The mark needs the slide with ID 260 to have layout value 1; a missing slide or
                ' any other layout reports failure.
                If objSlide.Layout = Templateype Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1329))
                Else
                    ReportQuestion(1329, False)
                    Exit Sub
                End If
            Else
                ReportQuestion(1329, False)
                Exit Sub
            End If
        Catch ex As Exception
            ReportQuestion(1329, False)
        End Try
    End Sub

    Private Sub Question5()
        Try

            ' Case-insensitive match of the full saved path, so the presentation must be saved
            ' under that name directly in strEnglishFolderPath; with a folder of C:\Exam the
            ' expected value is c:\exam\intellectual property.ppsx.
            If objPowerApplication.Presentations.Item(IntUserDoc).FullName.ToLower = strEnglishFolderPath.ToLower + "\intellectual property.ppsx" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1330))
                Exit Sub
            Else
                ReportQuestion(1330, False)

            End If
        Catch ex As Exception
            ReportQuestion(1330, False)
        End Try
    End Sub

End Class
