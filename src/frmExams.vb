''' <summary>
''' The exam bar along the bottom of the screen. It takes the candidate's unfinished parts in turn:
''' each part is created by name (Part_id), started, and on Next corrected and recorded as
''' finished. After the last part, or when the time runs out, the exam ends.
''' </summary>
Public Class frmExams

    Private arrParts As New ArrayList
    Private arrHistory As New ArrayList
    Private objPart As PartsBase
    Private span As TimeSpan
    Private bolFinished As Boolean = False

    Private Sub frmExams_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblExamName.Text = If(objGlobalCandidate.CAN_Language = Language.Arabic, objGlobalExam.EXAM_ARABIC_NAME, objGlobalExam.EXAM_ENGLISH_NAME)
        For Each oRow As DataRow In New GetSDFData().GetDataUnfinished(objGlobalCandidate.CAN_ID, objGlobalExam.EXAM_ID).Rows
            arrParts.Add(oRow("texh_part_id"))
            arrHistory.Add(oRow("texh_id"))
        Next
        span = TimeSpan.FromMinutes(objGlobalExam.EXAM_TIME_DURATION)
        lblRemainingTime.Text = span.ToString()
        ExamForms.SetLocationsOnScreen(Me)
        StartNextPart()
        timExamTimer.Enabled = True
    End Sub

    Private Sub StartNextPart()
        intPartNumber = objGlobalExam.EXAM_PARTS_NO - arrParts.Count + 1
        lblPartNumber.Text = intPartNumber & " / " & objGlobalExam.EXAM_PARTS_NO
        btnNext.Text = objGlobalKeys.GetKey(If(arrParts.Count > 1, 10, 11), EVVENIXLanguage.[Nothing])
        objPart = ObjectFinder.CreateObject("Part_" & arrParts(0))
        objPart.StartPart(arrParts(0))
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If bolFinished Then End
        Dim strMessage As String
        If arrParts.Count > 1 Then
            strMessage = objGlobalKeys.GetKey(2, EVVENIXLanguage.[Nothing]).Replace("[object]", If(objGlobalCandidate.CAN_Language = Language.Arabic, "اي ملف", "any file"))
        Else
            strMessage = objGlobalKeys.GetKey(3, EVVENIXLanguage.[Nothing])
        End If
        If EVVENIXMessage.Show(strMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterScreen, False, "Message") = Windows.Forms.DialogResult.Yes Then
            FinishPart()
        End If
    End Sub

    ''' <summary>
    ''' Corrects the part on screen, records it as finished with its mark, and starts the next part
    ''' or ends the exam.
    ''' </summary>
    Public Sub FinishPart()
        objPart.CorrectPart(arrParts(0))
        Dim intTimePassed As Integer = objGlobalExam.EXAM_TIME_DURATION - CInt(Math.Floor(span.TotalMinutes))
        Call New GetSDFData().UpdateExamHistory(objGlobalCandidate.CAN_ID, Now, objGlobalCandidate.Can_Part_Mark, intTimePassed, objGlobalExam.EXAM_ID, arrParts(0), True, arrHistory(0))
        arrParts.RemoveAt(0)
        arrHistory.RemoveAt(0)
        If arrParts.Count > 0 And span.TotalSeconds > 0 Then
            StartNextPart()
        Else
            FinishExam()
        End If
    End Sub

    ''' <summary>
    ''' Ends the exam as the typing exam does: clears the history, gives back the task manager and
    ''' shows the candidate's mark against the exam's pass mark. Next then closes the program.
    ''' </summary>
    Private Sub FinishExam()
        timExamTimer.Enabled = False
        Call New GetSDFData().ClearHistory(objGlobalCandidate.CAN_ID, objGlobalExam.EXAM_ID)
        Operations.EnableTskMngr()
        lblPartNumber.Text = objGlobalKeys.GetKey("key_mark", EVVENIXLanguage.[Nothing]) & ": " & Math.Round(objGlobalCandidate.Can_Mark, 2) & " / " & objGlobalExam.EXAM_PASS_MARK
        lblRemainingTime.Text = objGlobalKeys.GetKey(If(objGlobalCandidate.Can_Mark >= objGlobalExam.EXAM_PASS_MARK, 16, 17), EVVENIXLanguage.[Nothing]).Replace("####", " ")
        btnNext.Text = "X"
        bolFinished = True
    End Sub

    Private Sub timExamTimer_Tick(sender As Object, e As EventArgs) Handles timExamTimer.Tick
        span = span.Subtract(TimeSpan.FromSeconds(1))
        lblRemainingTime.Text = span.ToString()
        If span.TotalSeconds <= 0 Then
            timExamTimer.Enabled = False
            FinishPart()
        End If
    End Sub

End Class
