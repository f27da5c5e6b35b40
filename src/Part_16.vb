' Grades one exam part by inspecting the presentations open in a running PowerPoint instance
' through COM. StartPart opens the task file. CorrectPart then calls CheckOpen, which finds the
' candidate's presentation (IntUserDoc) and a reference presentation (IntSysDoc), and loads the
' candidate's slides into the shared arrSlide list before Question1 to Question5 run. The checks
' add sub-question marks to Can_Part_Mark or report the question id; ids 143 to 148 cover the
' open-document check and the five questions in order. Rejected COM calls pause and retry, and the
' part mark is divided by the number of exam parts and added to the candidate's total.
Imports Microsoft.Office.Core

Public Class Part_16
    Inherits PartsBase

    ''' <summary>
    ''' 1-based index into Presentations of the candidate's presentation, or -1 while none has
    ''' matched; CheckOpen resets it on every call.
    ''' </summary>
    Private IntUserDoc As Integer = -1
    ''' <summary>
    ''' 1-based index of the reference presentation that Question5 checks, or -1 when none matched,
    ''' in which case Item(-1) throws and Question5 reports 148.
    ''' </summary>
    Private IntSysDoc As Integer = -1
    ''' <summary>
    ''' Set once a call has been rejected, so that each later CheckOpen waits five seconds before
    ''' probing PowerPoint again.
    ''' </summary>
    Dim bolErr As Boolean = False
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        ' Only rows whose path contains the expected file name are opened, as read-write, titled
        ' and with a window; the other rows are skipped.
        For Each r As DataRow In GlobalMethods.IntStartPartPowerPoint(intPartID).Rows
            If CType(r("tefl_filePath"), String).Contains("معلومات حول الامتحان.pptx") Then
                mdlVariables.objPresentation = mdlVariables.objPowerApplication.Presentations.Open(r("tefl_filePath"), MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
            End If
        Next
        mdlVariables.objPowerApplication.Activate()

    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)

            ' Resetting here also discards marks from an earlier attempt when the rejected-call
            ' branch below re-enters CorrectPart.
            GlobalDeclarations.objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then

                ' Mark 143 is earned just for the candidate's presentation being found open.
                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark = GlobalDeclarations.objGlobalCandidate.Can_Part_Mark + CInt(MyBase.GetSubQuestionMark(143))

                Question1()

                Question2()

                Question3()

                Question4()

                Question5()
            End If

            ' The part mark is divided by the number of exam parts before it is added; for
            ' example, a part mark of 10 with 5 parts adds 2 to Can_Mark.
            GlobalDeclarations.objGlobalCandidate.Can_Mark += GlobalDeclarations.objGlobalCandidate.Can_Part_Mark / GlobalDeclarations.objGlobalExam.EXAM_PARTS_NO
            Dispose()
        Catch ex As Exception
            ' The COM error is recognised by its exact message text in either of two UI languages,
            ' so any other wording falls through to the rethrow.
            If (ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                ' The whole part is graded again from the start; the retry's CheckOpen sleeps
                ' first because bolErr is now set.
                CorrectPart(intPartID)
            ElseIf (ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                ' The "@@@" placeholder in the message takes the current part number, and every
                ' question of the part is reported without marks.
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", GlobalDeclarations.intPartNumber), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                Dim i As Integer
                For i = 143 To 148
                    MyBase.ReportQuestion(i)
                Next
                GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub
    Private Sub Dispose()
        ' arrSlide is shared module state, so it is cleared and released after grading.
        If Not (mdlVariables.arrSlide Is Nothing) Then
            mdlVariables.arrSlide.Clear()
            mdlVariables.arrSlide = Nothing
        End If
    End Sub
    Public Function CheckOpen() As Boolean

        If bolErr Then
            System.Threading.Thread.Sleep(5000)
        End If
        Try
            ' A cheap call used only to find out whether PowerPoint still answers COM calls before
            ' the scan below.
            mdlVariables.objPowerApplication.Presentations.Count()
        Catch ex As Exception
            ' Retries after the user dismisses the message. The retry sleeps first because bolErr
            ' is now set, and its result is returned.
            If (ex.Message = "Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))" Or ex.Message = "Call was rejected by callee. (استثناء من HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))") Then
                EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(82, EVVENIXLanguage.[Nothing]), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                bolErr = True
                Return CheckOpen()
            Else
                ' An unavailable server and any other error end the same way, reporting 143 to 148
                ' and returning False; they differ only in the message shown.
                If (ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)") Then
                    EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", GlobalDeclarations.intPartNumber), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.FormStartPosition.CenterScreen, False, "Message")
                    Dim i As Integer
                    For i = 143 To 148
                        MyBase.ReportQuestion(i)
                    Next
                    GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                    Return False
                End If
                Dim i1 As Integer
                For i1 = 143 To 148
                    MyBase.ReportQuestion(i1)
                Next
                GlobalDeclarations.objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
        End Try
        Dim intSlide As Integer


        IntUserDoc = -1
        IntSysDoc = -1
        If mdlVariables.objPowerApplication.Presentations().Count() > 0 Then
            ' The loop variable indexes presentations, not slides, from 1 to Count; the first
            ' match for each role is kept.
            For intSlide = 1 To mdlVariables.objPowerApplication.Presentations().Count
                ''''Check user_doc
                If IntUserDoc = -1 Then
                    Try
                        If mdlVariables.objPowerApplication.Presentations().Item(intSlide).Slides(1).Shapes.Count > 2 Then
                            ' A presentation counts as the candidate's when slide 1 has at least
                            ' three shapes and either its name matches or one of two marker texts
                            ' is present. The Or operators evaluate all three tests, so an
                            ' exception from any shape lookup leaves this presentation unmatched.
                            If (mdlVariables.objPowerApplication.Presentations().Item(intSlide).Name = "شهادة المثال في مهارات تقنية المعلومات.pptx" Or mdlVariables.objPowerApplication.Presentations().Item(intSlide).Slides(1).Shapes.Item(3).TextFrame.TextRange.Text = "***" Or mdlVariables.objPowerApplication.Presentations().Item(intSlide).Slides(1).Shapes.Item(1).TextFrame.TextRange.Text.Trim().StartsWith("مركز كامبردج الدولي")) Then
                                IntUserDoc = intSlide
                            End If
                        End If
                    Catch ex As Exception
                        IntUserDoc = -1
                    End Try
                End If
                ''''Check sys_doc
                If IntSysDoc = -1 Then
                    Try
                        ' OrElse skips the shape lookup when the name fits. Otherwise a slide 1
                        ' with no shape named "Rectangle 2" throws, and the presentation stays
                        ' unmatched.
                        If (mdlVariables.objPowerApplication.Presentations().Item(intSlide).Name = "معلومات حول الامتحان.pptx" Or mdlVariables.objPowerApplication.Presentations().Item(intSlide).Name = "الدبلوم الدولي في إدارة الأعمال.pptx" OrElse Trim(mdlVariables.objPowerApplication.Presentations().Item(intSlide).Slides(1).Shapes.Item("Rectangle 2").TextFrame.TextRange.Text.StartsWith("الرجاء تعبئة البيانات أدناه للحصول على معلومات إضافية"))) Then
                            IntSysDoc = intSlide
                        End If
                    Catch ex As Exception
                        IntSysDoc = -1
                    End Try
                End If
            Next
        End If

        ' Only the candidate's presentation is required here; a missing reference presentation is
        ' left for Question5 to report.
        If IntUserDoc <> -1 Then
            arrSlide = New ArrayList
            ' The candidate's slides are copied in presentation order into arrSlide, where the
            ' GetSlide calls of the questions look them up.
            For Each objSlide As Object In mdlVariables.objPowerApplication.Presentations().Item(IntUserDoc).Slides
                arrSlide.Add(objSlide)
            Next
            CheckOpen = True
        Else
            For i As Integer = 143 To 148
                MyBase.ReportQuestion(i)
            Next
            CheckOpen = False
        End If

    End Function

    Private Sub Question1()

        Try

            objSlide = GetSlide(0)
            If objSlide IsNot Nothing Then
                ' First pass: if any text shape still holds this phrase, the question fails at
                ' once, whatever the second pass would find.
                For Each ppShape In objSlide.Shapes
                    If ppShape.HasTextFrame Then
                        If InStr(ppShape.TextFrame.TextRange.Text.Trim, "الخطط الأولية المستقبلية") > 0 Then
                            MyBase.ReportQuestion(144)
                            Exit Sub
                        End If
                    End If
                Next

                ' Second pass: the mark needs the shape named "Rectangle 3" to contain the other
                ' phrase; a matching phrase in any other shape does not count.
                For Each ppShape In objSlide.Shapes
                    If ppShape.HasTextFrame Then
                        If ppShape.Name = "Rectangle 3" Then
                            If (InStr(ppShape.TextFrame.TextRange.Text.Trim, "المؤهلات المهنية") > 0) Then
                                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(144))
                                Exit Sub
                            End If
                        End If

                    End If
                Next
                MyBase.ReportQuestion(144)
            Else
                MyBase.ReportQuestion(144)
            End If


        Catch ex As Exception
            MyBase.ReportQuestion(144)
        End Try
    End Sub
    Private Sub Question2()
        Try

            ' The template name is lower-cased before it is compared, so either of the two
            ' accepted names matches whatever its case.
            If mdlVariables.objPowerApplication.Presentations().Item(IntUserDoc).TemplateName.ToLower = "أيون" Or mdlVariables.objPowerApplication.Presentations().Item(IntUserDoc).TemplateName.ToLower = "ion" Then
                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(145))
            Else
                MyBase.ReportQuestion(145)
            End If


        Catch ex As Exception
            MyBase.ReportQuestion(145)
        End Try
    End Sub

    Private Sub Question3()
        Try
            objSlide = GetSlide(1)
            If objSlide IsNot Nothing Then
                If objSlide.Shapes.Count > 0 Then
                    ' The phrase must be gone from the first slide looked up; if it is found there
                    ' the question fails.
                    For Each ppShape In objSlide.Shapes
                        If ppShape.HasTextFrame Then
                            If InStr(ppShape.TextFrame.TextRange.Text.Trim, "دبلوم المعلمين والمتدربين") > 0 Then
                                MyBase.ReportQuestion(146)
                                Exit Sub
                            End If
                        End If
                    Next

                    ' The same phrase must then be in "Text Box 3" on the next slide looked up. If
                    ' that lookup returns Nothing, reading Shapes throws and the catch reports
                    ' 146.
                    objSlide = GetSlide(2)
                    For Each ppShape In objSlide.Shapes
                        If ppShape.HasTextFrame Then
                            If ppShape.Name = "Text Box 3" Then
                                If (InStr(ppShape.TextFrame.TextRange.Text.Trim, "دبلوم المعلمين والمتدربين") > 0) Then
                                    GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(146))
                                    Exit Sub
                                End If
                            End If
                        End If
                    Next
                    MyBase.ReportQuestion(146)
                    Exit Sub
                Else
                    MyBase.ReportQuestion(146)
                    Exit Sub
                End If
            End If

            ' Reached only when the first slide lookup returned Nothing.
            MyBase.ReportQuestion(146)
        Catch ex As Exception
            MyBase.ReportQuestion(146)
        End Try
    End Sub
    Private Sub Question4()
        Try
            Dim intSlide As Integer
            Dim bolFoundClass As Boolean = False
            ' Every slide must pass: each one needs a visible footer containing the phrase, and
            ' the first slide that fails reports 147 and ends the check.
            For intSlide = 1 To mdlVariables.objPowerApplication.Presentations().Item(IntUserDoc).Slides.Count
                ' The slide is fetched again by its SlideID, so a slide that the lookup cannot
                ' find reports the question.
                objSlide = GetSlideBySlideID(mdlVariables.objPowerApplication.Presentations().Item(IntUserDoc).Slides(intSlide).SlideID)
                If objSlide IsNot Nothing Then
                    If objSlide.HeadersFooters.Footer.Visible = MsoTriState.msoTrue Then
                        If InStr(objSlide.HeadersFooters.Footer.Text, "عالم الطبيعة") <> 0 Then
                            bolFoundClass = True
                            Continue For
                        Else
                            MyBase.ReportQuestion(147)
                            Exit Sub
                        End If
                    Else
                        MyBase.ReportQuestion(147)
                        Exit Sub
                    End If
                Else
                    MyBase.ReportQuestion(147)
                    Exit Sub
                End If

            Next
            ' With zero slides the loop never runs, so the flag stays False and the question is
            ' neither marked nor reported.
            If bolFoundClass = True Then
                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(147))
            End If
        Catch ex As Exception
            MyBase.ReportQuestion(147)
        End Try
    End Sub
    Private Sub Question5()
        Try

            ' The reference presentation must have no unsaved changes and its lower-cased full
            ' path must equal the expected file inside strArabicFolderPath; And evaluates both
            ' tests.
            If mdlVariables.objPowerApplication.Presentations().Item(IntSysDoc).Saved = MsoTriState.msoTrue And mdlVariables.objPowerApplication.Presentations().Item(IntSysDoc).FullName.ToLower = strArabicFolderPath + "\الدبلوم الدولي في إدارة الأعمال.pptx" Then

                GlobalDeclarations.objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(148))
            Else
                MyBase.ReportQuestion(148)
            End If


        Catch ex As Exception
            MyBase.ReportQuestion(148)
        End Try
    End Sub
End Class
