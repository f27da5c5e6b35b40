<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFolder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.cmbFolderContentsType = New System.Windows.Forms.ComboBox()
        Me.lblPlace = New System.Windows.Forms.Label()
        Me.treeFolders = New System.Windows.Forms.TreeView()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 9)
        Me.lblName.Size = New System.Drawing.Size(276, 18)
        Me.lblName.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(12, 28)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(276, 20)
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(12, 56)
        Me.lblType.Size = New System.Drawing.Size(276, 18)
        Me.lblType.Text = "Folder contains:"
        '
        'cmbFolderContentsType
        '
        Me.cmbFolderContentsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFolderContentsType.Items.AddRange(New Object() {"Contact Items", "Calendar Items", "Task Items", "Mail and Post Items", "Note Items"})
        Me.cmbFolderContentsType.Location = New System.Drawing.Point(12, 75)
        Me.cmbFolderContentsType.Name = "cmbFolderContentsType"
        Me.cmbFolderContentsType.Size = New System.Drawing.Size(276, 21)
        '
        'lblPlace
        '
        Me.lblPlace.Location = New System.Drawing.Point(12, 104)
        Me.lblPlace.Size = New System.Drawing.Size(276, 18)
        Me.lblPlace.Text = "Select where to place the folder:"
        '
        'treeFolders
        '
        Me.treeFolders.HideSelection = False
        Me.treeFolders.Location = New System.Drawing.Point(12, 123)
        Me.treeFolders.Name = "treeFolders"
        Me.treeFolders.Size = New System.Drawing.Size(276, 170)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(128, 303)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(213, 303)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Text = "Cancel"
        '
        'frmFolder
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(300, 340)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblName, Me.txtName, Me.lblType, Me.cmbFolderContentsType, Me.lblPlace, Me.treeFolders, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFolder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create New Folder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cmbFolderContentsType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlace As System.Windows.Forms.Label
    Friend WithEvents treeFolders As System.Windows.Forms.TreeView
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
