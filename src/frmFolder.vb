''' <summary>
''' Create New Folder. Before ShowDialog the caller picks the contents in cmbFolderContentsType (0 contact items: a
''' contacts folder; any other: a mail folder) and sets intNodeID to the folder selected in its tree, which the dialog
''' offers as the parent. OK creates the folder.
''' </summary>
Public Class frmFolder

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub frmFolder_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        txtName.Text = ""
        LoadFolders()
        ActiveControl = txtName
    End Sub

    Private Sub cmbFolderContentsType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFolderContentsType.SelectedIndexChanged
        If Visible Then LoadFolders()
    End Sub

    ''' <summary>Lists the contact folders or the mail folders (a parent before its children) and selects folder intNodeID.</summary>
    Private Sub LoadFolders()
        treeFolders.Nodes.Clear()
        Dim bolContacts As Boolean = cmbFolderContentsType.SelectedIndex = 0
        For Each row As DataRow In If(bolContacts, OutlookDB.getFolders, OutlookDB.GetOutFolders(0)).Rows
            Dim nodParent As TreeNode = FindNode(treeFolders.Nodes, row(If(bolContacts, "fld_parent_id", "fld_Parent")))
            Dim nod As TreeNode = If(nodParent Is Nothing, treeFolders.Nodes, nodParent.Nodes).Add(row("fld_Name"))
            nod.Tag = row("fld_ID")
            If nod.Tag = intNodeID Then treeFolders.SelectedNode = nod
        Next
        treeFolders.ExpandAll()
    End Sub

    Private Function FindNode(nodes As TreeNodeCollection, intID As Integer) As TreeNode
        For Each nod As TreeNode In nodes
            If nod.Tag = intID Then Return nod
            Dim nodChild As TreeNode = FindNode(nod.Nodes, intID)
            If nodChild IsNot Nothing Then Return nodChild
        Next
        Return Nothing
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim strName As String = txtName.Text.Trim
        If strName = "" Or treeFolders.SelectedNode Is Nothing Then
            ShowOutlookWarning(32)
            Exit Sub
        End If
        For Each nod As TreeNode In treeFolders.SelectedNode.Nodes
            If nod.Text = strName Then
                ShowOutlookWarning(33)
                Exit Sub
            End If
        Next
        If cmbFolderContentsType.SelectedIndex = 0 Then
            OutlookDB.InsertContactFolder(strName, treeFolders.SelectedNode.Tag)
        Else
            OutlookDB.InsertOutlookFolder(strName, treeFolders.SelectedNode.Tag, False)
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
