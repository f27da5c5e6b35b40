''' <summary>The Info page of the Outlook window's File tab: the candidate's account.</summary>
Public Class UserControlInfo

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

End Class
