''' <summary>
''' The meeting form as the calendar and the English Outlook window open it: frmCreateNewMeeting.
''' </summary>
Public Class frmCreateNewMeeting_En
    Inherits frmCreateNewMeeting

    Public Sub New(ByVal MeetingID As Integer)
        MyBase.New(MeetingID)
    End Sub

    ''' <summary>After the base form's Send, the English window's calendar and its buttons are drawn anew.</summary>
    Private Sub btnSendEmail_Click_En(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click
        frmOutLookMainSimulator_En.CreateToolsCalendarEmailsButtons()
        frmOutLookMainSimulator_En.DrawCalender()
    End Sub

End Class
