''' <summary>
''' The Print page of the File tab of the message and contact windows: Print and Print Options, which the windows
''' that don't simulate printing disable.
''' </summary>
Public Class UserControlPrint_SubForm

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

End Class
