''' <summary>
''' The appointment form as the calendar and the English Outlook window open it: frmCreateNewAppointment, whose texts
''' follow the candidate's language.
''' </summary>
Public Class frmCreateNewAppointment_En
    Inherits frmCreateNewAppointment

    Public Sub New(ByVal intAppointmentID As Integer)
        MyBase.New(intAppointmentID)
    End Sub

End Class
