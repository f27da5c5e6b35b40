''' <summary>
''' The Print page of the File tab of the English message and contact windows: the same page as the Arabic windows'
''' (UserControlPrint_SubForm, laid out in English), which the windows that don't simulate printing disable.
''' </summary>
Public Class UserControlPrint_SubForm_En
    Inherits UserControlPrint_SubForm

End Class
