''' <summary>The Help page of the Outlook window's File tab: where help is found.</summary>
Public Class UserControlInstructions

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

End Class
