''' <summary>
''' Asks for a folder name (the caller may fill txtFolderName first, for a rename). After the dialog strFolderName is
''' the trimmed name, or "" when it was cancelled. The callers set bolflag (True when the name is for a folder below a
''' chosen folder); the dialog only keeps it.
''' </summary>
Public Class frmNewOutlookFolder

    Public bolflag As Boolean
    Public strFolderName As String = ""

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If txtFolderName.Text.Trim = "" Then
            ShowOutlookWarning(32)
            Exit Sub
        End If
        strFolderName = txtFolderName.Text.Trim
        DialogResult = DialogResult.OK
    End Sub

    Private Sub frmNewOutlookFolder_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then strFolderName = ""
    End Sub

End Class
