''' <summary>
''' Rules and Alerts. Rules are not kept, so the list is empty; New Rule closes it and opens Create Rule.
''' </summary>
Public Class frmMessageRules

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub btnNewRule_Click(sender As Object, e As EventArgs) Handles btnNewRule.Click
        Close()
        frmCreateRule.Show()
    End Sub

End Class
