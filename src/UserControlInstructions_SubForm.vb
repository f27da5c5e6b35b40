''' <summary>
''' The Help page of the File tab of the message and contact windows. Those windows only create it and add it to
''' their page, as the Outlook window does with its Help page, so it is that page.
''' </summary>
Public Class UserControlInstructions_SubForm
    Inherits UserControlInstructions

End Class
