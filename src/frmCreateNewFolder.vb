''' <summary>
''' Asks for a name and creates a favourites folder in intParentFolder (the folder chosen in
''' frmAddFavorite). An empty name creates nothing.
''' </summary>
Public Class frmCreateNewFolder
    Inherits System.Windows.Forms.Form
    Friend WithEvents txtName As New TextBox With {.Location = New Point(12, 12), .Width = 260}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(116, 44), .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .Location = New Point(197, 44), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Create a Folder"
        ClientSize = New Size(284, 79)
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        AcceptButton = btnOK
        CancelButton = btnCancel
        Controls.AddRange({txtName, btnOK, btnCancel})
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtName.Text.Trim <> "" Then InternetDB.CreateNewFolder(txtName.Text.Trim, intParentFolder)
    End Sub
End Class
