' Tracks two choices on the new-meeting form: how a meeting is forwarded, and its importance. The
' forward menu stores its pick in TempMeetingState. The importance buttons share intHighImportance
' as one three-state value: 0 none, 1 high, 2 low. Each button handler sets both buttons' Checked
' states so at most one shows checked.
Partial Public Class frmCreateNewMeeting
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Write Code: [Status] 2015-2-28"


    ''' <summary>
    ''' When user choose Forward mode meeting.  Forword with Email or forward with Email and copy in Calendar
    ''' 寫入2015-3-1
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmsMeetingForward_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles cmsMeetingForward.Click

        Try
            ' If neither of the first two items is selected, TempMeetingState keeps its previous
            ' value.
            If cmsMeetingForward.Items(0).Selected Then
                TempMeetingState = OutlookDB.eMeetingState.ForwaredEmail
            ElseIf cmsMeetingForward.Items(1).Selected Then
                TempMeetingState = OutlookDB.eMeetingState.ForwaredAsCalendar
            End If

        Catch ex As Exception
            ' The "71:" prefix tags this handler's errors for objEx.
            objEx.DoMyExceptionEvent("71:" & ex.Message)
        End Try
    End Sub

#End Region

    Private Sub chkbtnHighImportance_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles chkbtnHighImportance.Click
        ' Clicking High at 1 clears it to 0; from 0 or 2 it sets 1.
        If intHighImportance = 1 Then
            intHighImportance = 0
            chkbtnHighImportance.Checked = False
            chkbtnLowImportance.Checked = False
        Else
            intHighImportance = 1
            chkbtnHighImportance.Checked = True
            chkbtnLowImportance.Checked = False
        End If

    End Sub

    Private Sub chkbtnLowImportance_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles chkbtnLowImportance.Click
        ' Same toggle for Low: from 1 a click gives 2, and a second click gives 0.
        If intHighImportance = 2 Then
            intHighImportance = 0
            chkbtnHighImportance.Checked = False
            chkbtnLowImportance.Checked = False
        Else
            intHighImportance = 2
            chkbtnHighImportance.Checked = False
            chkbtnLowImportance.Checked = True
        End If

    End Sub
End Class
