''' <summary>The Open &amp; Export page of the Outlook window's File tab: what can be opened.</summary>
Public Class UserControlOpen

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

End Class
