''' <summary>
''' New Search Folder: OK adds the chosen search folder under Search Folders (folder 12).
''' </summary>
Public Class frmOutlookSearchFolder

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
        lstSearchFolders.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim strName As String = lstSearchFolders.Text
        If OutlookDB.GetOutFoldersSearch(True, 0).Rows.Cast(Of DataRow).Any(Function(row) row("fld_Name") = strName) Then
            ShowOutlookWarning(33)
            Exit Sub
        End If
        OutlookDB.InsertOutlookFolder(strName, 12, True)
        DialogResult = DialogResult.OK
    End Sub

End Class
