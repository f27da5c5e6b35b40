''' <summary>
''' The contact group form as the English Outlook window and its contact cards open it: frmCreateNewContactGroupSimulator.
''' </summary>
Public Class frmCreateNewContactGroupSimulator_En
    Inherits frmCreateNewContactGroupSimulator

End Class
