''' <summary>
''' Outlook Options, opened from the File page: the general options of the candidate's copy of Office (not kept).
''' </summary>
Public Class frmOutlookOptions

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
        lstCategories.SelectedIndex = 0
    End Sub

End Class
