''' <summary>
''' Find: lists the messages of the open folder (intMessageFolder) whose sender, subject or body holds the text.
''' </summary>
Public Class frmFindMessage

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub btnFindNow_Click(sender As Object, e As EventArgs) Handles btnFindNow.Click
        lstResults.Items.Clear()
        Dim strText As String = txtFind.Text.Trim.ToLower
        For Each row As DataRow In OutlookDB.getMessages(intMessageFolder).Rows
            If ("" & row("msgFrom") & vbLf & row("msgSubject") & vbLf & row("msgBody")).ToLower.Contains(strText) Then
                lstResults.Items.Add("" & row("msgFrom")).SubItems.Add("" & row("msgSubject"))
            End If
        Next
    End Sub

End Class
