''' <summary>The Print page of the Outlook window's File tab: Print opens the print dialog for the selected message.</summary>
Public Class UserControlPrint

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        frmOutlookPrint.ShowDialog()
    End Sub

End Class
