''' <summary>
''' The Info page of the File tab of the message and contact windows. Those windows only create it and add it to
''' their page, as the Outlook window does with its Info page, so it is that page.
''' </summary>
Public Class UserControlInfo_SubForm
    Inherits UserControlInfo

End Class
