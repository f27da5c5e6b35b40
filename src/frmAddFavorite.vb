''' <summary>
''' Dialog for saving a favorite: it shows the name held in strFavoriteName, lets the user pick a
''' folder from a tree loaded from InternetDB, and on OK stores the trimmed name with strFavoriteURL
''' under the folder id kept in intParentFolder. The form switches between a compact height of 136
''' and an expanded height of 320 to hide or show the folder tree, and each tree selection keeps
''' intParentFolder current. A root node tagged 0 stands for the top level.
''' </summary>
Public Class frmAddFavorite

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAddFavorite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starts collapsed; btnCreateIn_Click compares against this exact value to decide
            ' which way to toggle, so the two must change together.
            Me.Height = 136
            txtName.Text = strFavoriteName

            Dim dtb_fav As DataTable = InternetDB.GetFavFolders("")

            InternetDB.Procedurs.LoadFolders(treeFolders, dtb_fav)

            Dim Node As New TreeNode
            Node.Text = "Favorites"
            Node.Tag = 0
            Node.ImageIndex = 0
            ' Inserted at index 0 after loading so the root appears first; selecting it raises
            ' AfterSelect, which sets intParentFolder to 0.
            treeFolders.Nodes.Insert(0, Node)
            treeFolders.SelectedNode = treeFolders.Nodes(0)
            txtName.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub chkOffline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOffline.CheckedChanged
        Try
            If chkOffline.Checked = True Then
                btnCustomize.Enabled = True
            Else
                btnCustomize.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        On Error Resume Next
        ' Under On Error Resume Next, a failing AddFavorite does not stop the form from clearing
        ' the shared name and URL and closing.
        strFavoriteName = txtName.Text.Trim
        InternetDB.AddFavorite(strFavoriteName, strFavoriteURL, intParentFolder)
        strFavoriteName = Nothing
        strFavoriteURL = Nothing
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnCreateIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateIn.Click
        On Error Resume Next
        If Me.Height = 136 Then
            Me.Height = 320
            btnCreateIn.Text = btnCreateIn.Text.Replace(">>", "<<")
        Else
            Me.Height = 136
            btnCreateIn.Text = btnCreateIn.Text.Replace("<<", ">>")
        End If
        treeFolders.Focus()
    End Sub
    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        On Error Resume Next
        ' Sets intParentFolder to the selected folder's id before the new-folder dialog opens.
        intParentFolder = treeFolders.SelectedNode.Tag
        Dim frm As New frmCreateNewFolder
        frm.ShowDialog()
        ' After the dialog closes, the tree is reloaded and the root node re-added, as in the Load
        ' handler.
        Dim dtb_folders As DataTable = InternetDB.GetFavFolders("")
        InternetDB.Procedurs.LoadFolders(treeFolders, dtb_folders)
        Dim RootNode As New TreeNode
        RootNode.Text = "Favorites"
        RootNode.Tag = 0
        RootNode.ImageIndex = 0
        treeFolders.Nodes.Insert(0, RootNode)
    End Sub

    Private Sub treeFolders_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeFolders.AfterSelect
        On Error Resume Next
        intParentFolder = e.Node.Tag
        ' Tag 0 marks the root node, which keeps image index 0; any other selected folder shows
        ' image index 3.
        If e.Node.Tag = 0 Then
            treeFolders.SelectedImageIndex = 0
        Else
            treeFolders.SelectedImageIndex = 3
        End If
    End Sub

End Class
