' Marks one practical exam part by inspecting the candidate's open PowerPoint presentation through
' COM automation. StartPart opens the part's file. CorrectPart first calls CheckOpen to find the
' candidate's presentation and load its slides into arrSlide, then runs Question1 to Question5 in
' order; each adds to Can_Part_Mark or reports its sub-question. CheckOpen and CorrectPart recover
' from a busy PowerPoint by showing a message, setting bolErr and retrying. When PowerPoint is
' unreachable they report sub-questions 1297 to 1303.
Imports Microsoft.Office.Core
Imports AlbeTia.GlobalDeclarations
Imports System.Threading

Public Class Part_104
    Inherits PartsBase

    ''' <summary>
    ''' 1-based index of the candidate's presentation in Presentations, or -1 while none has been
    ''' found; CheckOpen sets it and Question5 reads it.
    ''' </summary>
    Dim IntUserDoc As Integer = -1
    ''' <summary>
    ''' Set after a rejected COM call, so that the next CheckOpen waits five seconds before touching
    ''' PowerPoint again.
    ''' </summary>
    Dim bolErr As Boolean = False

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        ' Looks up this part's file row by part ID. If no row matches, indexing arrFPath(0)
        ' throws.
        Dim dtmPPT As DataTable = GlobalMethods.IntStartPartPowerPoint(intPartID)
        Dim arrFPath() As DataRow = dtmPPT.Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        ' Opens the file as not read-only, not untitled and with a window, so the candidate can
        ' edit and save it.
        objPresentation = objPowerApplication.Presentations.Open(arrFPath(0)("tefl_filePath"), MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
        objPowerApplication.Activate()
    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' The part mark is rebuilt from zero on every run, including the recursive retry, so a
            ' retry never counts a mark twice.
            objGlobalCandidate.Can_Part_Mark = 0
            'initialization objects
            If CheckOpen() = True Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()

            End If
            ' Converts the part mark into this part's share of the exam total; for example, a part
            ' mark of 4 with 8 exam parts adds 4 / 8 = 0.5.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
            Dispose()

        Catch ex As Exception
            ' Compares message text in both English and Arabic, so both localized forms of the
            ' same COM error are recognised.
            If CStr(ex.Message) = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or CStr(ex.Message) = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' Retries the whole marking after the user dismisses the message; bolErr makes
                ' CheckOpen pause before its first COM call.
                CorrectPart(intPartID)
            ElseIf CStr(ex.Message) = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or CStr(ex.Message) = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                ' With PowerPoint unreachable, nothing can be checked, so every sub-question of
                ' this part is reported and no mark is added.
                For id As Integer = 1297 To 1303
                    ReportQuestion(id, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Releases the slide list after marking so that the next part starts without stale slides.
    ''' </summary>
    Private Sub Dispose()
        If arrSlide IsNot Nothing Then
            arrSlide.Clear()
            arrSlide = Nothing
        End If
    End Sub

    Private Function CheckOpen() As Boolean
        Dim nSlidesCount As Integer
        Try

            If bolErr = True Then
                Thread.Sleep(5000)
            End If
            ' This is the first COM call, and a busy or missing PowerPoint throws here.
            nSlidesCount = objPowerApplication.Presentations.Count

        Catch ex As Exception
            If CStr(ex.Message) = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or CStr(ex.Message) = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' Retries recursively and returns whatever the retry returns.
                Return CheckOpen()
            ElseIf CStr(ex.Message) = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or CStr(ex.Message) = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For id As Integer = 1297 To 1303
                    ReportQuestion(id, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            Else
                For id As Integer = 1297 To 1303
                    ReportQuestion(id, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try

        IntUserDoc = -1
        If nSlidesCount > 0 Then
            ' Takes the first presentation that qualifies; later ones are skipped because
            ' IntUserDoc is no longer -1.
            For Pres As Object = 1 To objPowerApplication.Presentations.Count
                If IntUserDoc = -1 Then
                    Try
                        ' The name checks are reached only when slide 1 has more than three
                        ' shapes.
                        If objPowerApplication.Presentations.Item(Pres).Slides(1).Shapes.Count > 3 Then
                            If objPowerApplication.Presentations.Item(Pres).Slides(1).Shapes(3).TextFrame.TextRange.Text = "***" Or objPowerApplication.Presentations.Item(Pres).Name = "Fabrikam Language Services.pptx" Or objPowerApplication.Presentations.Item(Pres).Name = "action plan.pptx" Then
                                IntUserDoc = Pres
                            End If
                        End If
                    Catch ex As Exception
                        ' A presentation whose first slide cannot be read is treated as not
                        ' matching, and the search moves on.
                        IntUserDoc = -1
                    End Try
                End If
            Next
        End If
        If IntUserDoc <> -1 Then
            arrSlide = New ArrayList()
            ' Copies the slides in presentation order into the shared list that the slide lookups
            ' below read.
            For Each Slide In objPowerApplication.Presentations.Item(IntUserDoc).Slides
                arrSlide.Add(Slide)
            Next
            Return True
        Else
            ' With no candidate presentation, every sub-question from 1297 to 1303 is reported and
            ' CorrectPart skips the question checks.
            For id As Integer = 1297 To 1303
                ReportQuestion(id, False)
            Next
            Return False
        End If

    End Function

    Private Sub Question1()
        ' Holds the layout value the first slide must have to earn sub-question 1297.
        Dim objSlideLayout As Object = 16
        Try
            objSlide = GetSlide(1)
            If objSlide IsNot Nothing Then
                If objSlide.Layout = objSlideLayout Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1297))
                Else
                    ReportQuestion(1297)
                End If
            Else
                ReportQuestion(1297)
            End If
        Catch ex As Exception
            ReportQuestion(1297)
        End Try

    End Sub

    Private Sub Question2()
        Try
            ' Sub-question 1298 is earned only when the slide with ID 261 can no longer be found.
            objSlide = GetSlideBySlideID(261)
            'V2013
            If objSlide Is Nothing Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1298))
            Else
                ReportQuestion(1298)
            End If
        Catch ex As Exception
            ReportQuestion(1298)
        End Try
    End Sub

    Private Sub Question3()
        Try

            ' The slide with ID 257 must hold the new company heading and must no longer hold the
            ' old one.
            objSlide = GetSlideBySlideID(257)
            If objSlide IsNot Nothing Then
                'V2013
                For Each objShape In objSlide.Shapes
                    If objShape.HasTextFrame Then
                        If objShape.TextFrame.TextRange.Text.Trim.StartsWith("Contoso Advisory Group") Then
                            ReportQuestion(1299)
                            Exit Sub
                        End If
                    End If
                Next
                'V2013
                For Each objShape In objSlide.Shapes
                    If objShape.HasTextFrame Then
                        ' Only a shape whose name ends with this suffix counts, so the same text
                        ' in another shape earns nothing.
                        If objShape.Name.EndsWith("Rectangle 17") Then
                            If objShape.TextFrame.TextRange.Text.Trim.StartsWith("Fabrikam Language Services") Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1299))
                                Exit Sub
                            End If
                        End If
                    End If
                Next
                ReportQuestion(1299)
            Else
                ReportQuestion(1299)
            End If
        Catch ex As Exception
            ReportQuestion(1299)
        End Try
    End Sub

    Private Sub Question4()
        Dim bolFlage As Boolean
        Try
            'V2013
            objSlide = GetSlideBySlideID(260)
            bolFlage = False
            If objSlide IsNot Nothing Then
                For Each objShape In objSlide.Shapes
                    ' Only the first shape whose text starts with the heading is judged; its font
                    ' gives three separate sub-marks.
                    If objShape.TextFrame.TextRange.Text.Trim.StartsWith("Why We Are Different") Then
                        bolFlage = True
                        With objShape.TextFrame.TextRange.Font
                            'V2013
                            If .Bold = MsoTriState.msoTrue Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1300))
                            Else
                                ReportQuestion(1300)
                            End If
                            'V2013
                            If .Italic = MsoTriState.msoTrue Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1301))
                            Else
                                ReportQuestion(1301)
                            End If
                            'V2013
                            If .Size = 40 Then
                                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1302))
                            Else
                                ReportQuestion(1302)
                            End If
                        End With
                        Exit Sub
                    End If
                Next
            End If
            ' A missing slide or heading reports all three font sub-questions, 1300 to 1302.
            If bolFlage = False Then
                For id As Integer = 1300 To 1302
                    ReportQuestion(id)
                Next
            End If
        Catch ex As Exception
            ' A shape with no text frame throws here, which also reports all three font
            ' sub-questions.
            For id As Integer = 1300 To 1302
                ReportQuestion(id)
            Next
        End Try
    End Sub

    Private Sub Question5()
        Try
            ' The guard skips the check when no candidate presentation was found (-1) and reports
            ' 1303 instead.
            If IntUserDoc > 0 Then
                'V2013
                If objPowerApplication.Presentations.Item(IntUserDoc).Saved = MsoTriState.msoTrue And objPowerApplication.Presentations.Item(IntUserDoc).FullName.ToLower = strEnglishFolderPath.ToLower & "\action plan.pptx" Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1303))
                    Exit Sub
                End If
            End If
            ReportQuestion(1303)
        Catch ex As Exception
            ReportQuestion(1303)
        End Try
    End Sub

End Class
