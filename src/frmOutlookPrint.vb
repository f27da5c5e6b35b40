''' <summary>
''' Print: printing records that the selected message (intMsgId) was printed; there is no printer here.
''' </summary>
Public Class frmOutlookPrint

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
        cmbPrinter.SelectedIndex = 0
        cmbStyle.SelectedIndex = 0
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If intMsgId > 0 Then OutlookDB.PrintMsg(intMsgId)
        DialogResult = DialogResult.OK
    End Sub

End Class
