''' <summary>
''' OK rejects a blank or whitespace-only name with a warning and keeps the dialog open; otherwise
''' it stores the trimmed name in strFolderName and closes. Cancel sets strFolderName to empty,
''' which OK never stores.
''' </summary>
Public Class frmSharedContactsProperties

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If txtfolderName.Text.Trim = "" Then
            MessageBox.Show(objGlobalKeys.GetKey(32, EVVENIXLanguage.[Nothing]).Replace("###", vbCr), "Microsoft Outlook 2010", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        strFolderName = txtfolderName.Text.Trim
        Me.Close()
    End Sub

    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        strFolderName = ""
        Me.Close()
    End Sub


End Class
