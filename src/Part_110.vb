' Grades one exam part by inspecting presentations open in PowerPoint through COM automation.
' StartPart opens the exam's "About the Exam.pptx" file. CorrectPart then resets the part mark and
' calls CheckOpen, which finds the user and system presentations and copies the user slides into
' arrSlide. Question1 to Question5 each add a sub-question mark or report their id (1350 to 1354)
' as failed. The part mark is then scaled into the candidate's total, and arrSlide is released. A
' rejected COM call makes grading wait and start over, while a lost PowerPoint server fails every
' id from 1349 to 1354.
Imports Microsoft.Office.Core

Public Class Part_110
    Inherits PartsBase

    ''' <summary>
    ''' One-based index into Presentations of the candidate's presentation, or -1 when none matched;
    ''' CheckOpen sets it, and Question2, Question4 and Question5 read it.
    ''' </summary>
    Private IntUserDoc As Int32 = -1
    ''' <summary>
    ''' Index of the system presentation, found the same way; Question5 reads it.
    ''' </summary>
    Private IntSysDoc As Int32 = -1
    ''' <summary>
    ''' Set once PowerPoint rejects a call; from then on every CheckOpen waits five seconds before
    ''' probing, and this class never clears it.
    ''' </summary>
    Private bolErr As Boolean = False

    Public Overrides Sub StartPart(ByVal intPartID As Int32)
        ' Only the row whose path contains "About the Exam.pptx" is opened, as editable, not
        ' untitled and with a window.
        For Each objRow As DataRow In GlobalMethods.IntStartPartPowerPoint(intPartID).Rows
            'Open english powerpoint file
            If CStr(objRow("tefl_filePath")).Contains("About the Exam.pptx") Then
                objPresentation = objPowerApplication.Presentations.Open(objRow("tefl_filePath") _
                        , MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
            End If
        Next
        ' Brings PowerPoint to the front so the candidate works there.
        objPowerApplication.Activate()
    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Int32)
        Try
            MyBase.CorrectPart(intPartID)

            ' Zeroed here so that a retry after a rejected call starts from nothing instead of
            ' adding to the earlier attempt.
            objGlobalCandidate.Can_Part_Mark = 0

            'Check if the file is open
            If CheckOpen() Then
                'File is open
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1349))

                'Question 1:  Slide 1 must contain "professional qualifications"
                Question1()

                'Question 2:  User presentation template name must be "Ion"
                Question2()

                'Question 3:  "International diploma for teachers and trainees" must move from slide 2 to slide 3
                Question3()

                'Question 4:  All user slides must show the footer "Relationship"
                Question4()

                'Question5:  Check system document name:
                'The name of system document must be "International Diploma in Business"
                Question5()

            End If

            ' Adds this part's share of the total. For example, a part mark of 10 in an exam of 5
            ' parts adds 2.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
            Dispose()

        Catch ex As Exception
            ' The message is compared in both its English and its Arabic-localised wording,
            ' because the HRESULT text follows the system language.
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" _
                           Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then

                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                                                FormStartPosition.CenterScreen, False, "Message")
                ' Grades the part again; CheckOpen now waits before it asks PowerPoint again.
                bolErr = True
                ' Grading is repeated from the start for as long as calls keep being rejected; the
                ' outer call exits so the part mark is added only once.
                CorrectPart(intPartID)
                Exit Sub
            End If

            ' PowerPoint is no longer reachable, so all six ids are reported failed and logged,
            ' and Can_Mark is left unchanged.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" _
                       Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                                                                   FormStartPosition.CenterScreen, False, "Message")
                For i = 1349 To 1354
                    MyBase.ReportQuestion(i, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Exit Sub
            Else
                ' Any other error propagates to the caller.
                Throw ex
            End If
        End Try
    End Sub

    Private Sub Dispose()
        If Not arrSlide Is Nothing Then
            arrSlide.Clear()
            arrSlide = Nothing
        End If
    End Sub

    Public Function CheckOpen() As Boolean
        Try
            If bolErr = True Then
                Threading.Thread.Sleep(5000)
            End If
            ' A cheap probe that fails with the COM errors handled below when PowerPoint is busy
            ' or gone.
            Dim Cnt As Int32 = objPowerApplication.Presentations.Count

        Catch ex As Exception
            If ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" _
                           Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Then

                EVVENIXMessage.Show(objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                                               FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' After the wait the probe is retried, and its result is returned.
                Return CheckOpen()

            ElseIf ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" _
                    Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then

                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                                                                    FormStartPosition.CenterScreen, False, "Message")
                For i = 1349 To 1354
                    MyBase.ReportQuestion(i, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            Else

                ' Any other failure of the probe fails the whole part.
                For i = 1349 To 1354
                    MyBase.ReportQuestion(i, False)
                Next

                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try

        Try
            'Reset document indexes

            IntUserDoc = -1
            IntSysDoc = -1

            If objPowerApplication.Presentations.Count > 0 Then
                For IntCount = 1 To objPowerApplication.Presentations.Count
                    'Check if it is user template
                    If IntUserDoc = -1 Then
                        Try
                            ' The first presentation whose first slide has more than two shapes
                            ' and matches by name, by third-shape text or by a "Contoso Ltd."
                            ' title becomes the user document. Because Or evaluates every operand,
                            ' an exception from any of them leaves the presentation unmatched.
                            If objPowerApplication.Presentations.Item(IntCount).Slides(1).Shapes.Count > 2 Then
                                If objPowerApplication.Presentations.Item(IntCount).Name = "Fabrikam International Certificate in Information Technology.pptx" Or _
                                    objPowerApplication.Presentations.Item(IntCount).Slides(1).Shapes(3).TextFrame.TextRange.Text = _
                                     "***" Or objPowerApplication.Presentations.Item(IntCount).Slides(1).Shapes.Item(1).TextFrame.TextRange.Text.Trim.StartsWith("Contoso Ltd.") Then
                                    IntUserDoc = IntCount
                                End If
                            End If
                        Catch ex As Exception
                            IntUserDoc = -1
                        End Try
                    End If

                    'Check if it is System template
                    If IntSysDoc = -1 Then
                        Try

                            ' Or binds tighter than OrElse, so both name tests run first, and the
                            ' "Rectangle 2" text test runs only if neither name matched.
                            If objPowerApplication.Presentations.Item(IntCount).Name = "About the Exam.pptx" Or _
                                objPowerApplication.Presentations.Item(IntCount).Name = "International Diploma in Business.pptx" OrElse _
                                objPowerApplication.Presentations.Item(IntCount).Slides(1).Shapes.Item("Rectangle 2").TextFrame.TextRange.Text.Trim.StartsWith("Please complete the below data to provide additional information") = True Then
                                IntSysDoc = IntCount
                            End If

                        Catch ex As Exception
                            IntSysDoc = -1
                        End Try
                    End If
                Next
            End If

            ' Slides are captured once here, and Question4 compares its count against this
            ' snapshot.
            If IntUserDoc <> -1 Then
                arrSlide = New ArrayList
                For Each Slides In objPowerApplication.Presentations.Item(IntUserDoc).Slides
                    arrSlide.Add(Slides)
                Next

                Return True
            Else
                ' Without a user presentation even the "file open" mark 1349 is lost, and every
                ' question is reported.
                For i = 1349 To 1354
                    MyBase.ReportQuestion(i, False)
                Next
                Return False
            End If

        Catch ex As Exception
            For i = 1349 To 1354
                MyBase.ReportQuestion(i, False)
            Next

            objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fails at once if any text shape on the slide from GetSlide(0) still holds "primary future
    ''' plans". Otherwise it awards 1350 only when the shape named "Rectangle 3" contains
    ''' "professional qualifications". Both tests ignore case through ToLower.
    ''' </summary>
    Private Sub Question1()
        Try
            'Slide 1 must contain "professional qualifications"
            objSlide = GetSlide(0)
            If Not objSlide Is Nothing Then
                For Each objShape In objSlide.Shapes
                    If objShape.HasTextFrame Then
                        If InStr(objShape.TextFrame.TextRange.Text.Trim.ToLower, "primary future plans") > 0 Then
                            'Report Question
                            MyBase.ReportQuestion(1350, False)
                            Exit Sub
                        End If
                    End If
                Next

                For Each objShape In objSlide.Shapes
                    If objShape.HasTextFrame Then
                        If objShape.Name = "Rectangle 3" Then
                            If InStr(objShape.TextFrame.TextRange.Text.Trim.ToLower, "professional qualifications") > 0 Then
                                'Gain mark
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1350))
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            End If

            'Report Question
            MyBase.ReportQuestion(1350, False)
        Catch ex As Exception
            MyBase.ReportQuestion(1350, False)
        End Try
    End Sub

    ''' <summary>
    ''' IntUserDoc is valid here because CorrectPart calls this only after CheckOpen returned True;
    ''' the template name must equal "Ion" exactly.
    ''' </summary>
    Private Sub Question2()
        Try
            'User presentation template name must be "Ion"
            If objPowerApplication.Presentations.Item(IntUserDoc).TemplateName = "Ion" Then
                'Gain mark
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1351))
            Else
                MyBase.ReportQuestion(1351, False)
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(1351, False)
        End Try
    End Sub

    ''' <summary>
    ''' Passes only if the phrase is absent from every text shape on GetSlide(1) and present in the
    ''' shape named "Text Box 3" on GetSlide(2). Unlike Question1, the match is case-sensitive.
    ''' </summary>
    Private Sub Question3()
        Try
            '"International diploma for teachers and trainees" must move from slide 2 to slide 3
            objSlide = GetSlide(1)
            If Not objSlide Is Nothing Then
                If objSlide.Shapes.Count > 0 Then

                    For Each objShape In objSlide.Shapes
                        If objShape.HasTextFrame Then
                            If InStr(objShape.TextFrame.TextRange.Text.Trim, "International diploma for teachers and trainees") > 0 Then
                                'Report Question
                                MyBase.ReportQuestion(1352, False)
                                Exit Sub
                            End If
                        End If
                    Next

                    ' If GetSlide(2) returns Nothing, the Shapes access below throws and the catch
                    ' reports 1352.
                    objSlide = GetSlide(2)

                    For Each objShape In objSlide.Shapes
                        If objShape.HasTextFrame Then
                            If objShape.Name = "Text Box 3" Then
                                If InStr(objShape.TextFrame.TextRange.Text.Trim, "International diploma for teachers and trainees") > 0 Then
                                    'Gain mark
                                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1352))
                                    Exit Sub
                                End If
                            End If
                        End If
                    Next

                    'Report Question
                    MyBase.ReportQuestion(1352, False)
                Else
                    MyBase.ReportQuestion(1352, False)
                End If
            Else
                MyBase.ReportQuestion(1352, False)
            End If

        Catch ex As Exception
            MyBase.ReportQuestion(1352, False)
        End Try
    End Sub

    ''' <summary>
    ''' Walks every slide of the user presentation and fetches each one by SlideID through
    ''' GetSlideBySlideID. The first slide without a visible footer reading exactly "Relationship"
    ''' after trimming reports 1353 and stops the check.
    ''' </summary>
    Private Sub Question4()

        Try
            'All user slides must show the footer "Relationship"
            Dim IntCtr As Int32 = Nothing
            For i = 1 To objPowerApplication.Presentations.Item(IntUserDoc).Slides.Count

                objSlide = GetSlideBySlideID(objPowerApplication.Presentations.Item(IntUserDoc).Slides(i).SlideID)

                If Not objSlide Is Nothing Then
                    If objSlide.HeadersFooters.Footer.Visible = MsoTriState.msoTrue Then
                        If objSlide.HeadersFooters.Footer.Text.Trim = "Relationship" Then
                            IntCtr += 1
                        Else
                            'Report Question
                            MyBase.ReportQuestion(1353, False)
                            Exit Sub
                        End If
                    Else
                        'Report Question
                        MyBase.ReportQuestion(1353, False)
                        Exit Sub
                    End If
                Else
                    'Report Question
                    MyBase.ReportQuestion(1353, False)
                    Exit Sub
                End If

            Next

            ' The counter is compared with the snapshot from CheckOpen. For example, four passing
            ' slides give 4 = 4 and the mark is awarded. If the slide count changed since then,
            ' the counts differ and 1353 is neither awarded nor reported.
            If IntCtr = arrSlide.Count Then
                'Gain mark
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1353))
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(1353, False)
        End Try
    End Sub

    ''' <summary>
    ''' The saved full path, in lower case, must equal the English folder path followed by
    ''' "\international diploma in business.pptx". When IntSysDoc is -1, Item fails and the catch
    ''' reports 1354.
    ''' </summary>
    Private Sub Question5()
        Try
            'The name of system document must be "International Diploma in Business"
            If objPowerApplication.Presentations.Item(IntSysDoc).FullName.ToLower = strEnglishFolderPath.ToLower & "\international diploma in business.pptx" Then
                'Gain mark
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1354))
            Else
                'Report Question
                MyBase.ReportQuestion(1354, False)
            End If

        Catch ex As Exception
            MyBase.ReportQuestion(1354, False)
        End Try
    End Sub

End Class
