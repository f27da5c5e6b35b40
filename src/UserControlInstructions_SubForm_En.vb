''' <summary>
''' The Help page of the File tab of the English message and contact windows: the same page as the Arabic windows'
''' (UserControlInstructions_SubForm).
''' </summary>
Public Class UserControlInstructions_SubForm_En
    Inherits UserControlInstructions_SubForm

End Class
