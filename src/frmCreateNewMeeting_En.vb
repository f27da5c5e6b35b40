''' <summary>
''' The meeting form as the calendar and the English Outlook window open it: frmCreateNewMeeting.
''' </summary>
Public Class frmCreateNewMeeting_En
    Inherits frmCreateNewMeeting

    Public Sub New(ByVal MeetingID As Integer)
        MyBase.New(MeetingID)
    End Sub

End Class
