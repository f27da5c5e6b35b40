Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnNewFolder As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents treeFolders As System.Windows.Forms.TreeView
    Friend WithEvents imgFolders As System.Windows.Forms.ImageList
    Friend WithEvents imagelist_tree As System.Windows.Forms.ImageList

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnNewFolder = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.treeFolders = New System.Windows.Forms.TreeView()
        Me.imgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.imagelist_tree = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'btnNewFolder
        '
        resources.ApplyResources(Me.btnNewFolder, "btnNewFolder")
        Me.btnNewFolder.Name = "btnNewFolder"
        '
        'lblInfo
        '
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Name = "lblInfo"
        '
        'treeFolders
        '
        resources.ApplyResources(Me.treeFolders, "treeFolders")
        Me.treeFolders.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treeFolders.ImageList = Me.imgFolders
        Me.treeFolders.ItemHeight = 16
        Me.treeFolders.Name = "treeFolders"
        Me.treeFolders.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("treeFolders.Nodes"), System.Windows.Forms.TreeNode)})
        Me.treeFolders.ShowLines = False
        Me.treeFolders.ShowPlusMinus = False
        Me.treeFolders.ShowRootLines = False
        '
        'imgFolders
        '
        Me.imgFolders.ImageStream = CType(resources.GetObject("imgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolders.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFolders.Images.SetKeyName(0, "Folders_PublicFolders.png")
        Me.imgFolders.Images.SetKeyName(1, "Folders_NewFolder13.png")
        Me.imgFolders.Images.SetKeyName(2, "Folders_Inbox13.png")
        Me.imgFolders.Images.SetKeyName(3, "Folders_OutBox13.png")
        Me.imgFolders.Images.SetKeyName(4, "Folders_SentItems13.png")
        Me.imgFolders.Images.SetKeyName(5, "Folders_DeletedItems13.png")
        Me.imgFolders.Images.SetKeyName(6, "Folders_Draft13.png")
        Me.imgFolders.Images.SetKeyName(7, "Folders_Junk13.png")
        Me.imgFolders.Images.SetKeyName(8, "Contact13.png")
        '
        'imagelist_tree
        '
        Me.imagelist_tree.ImageStream = CType(resources.GetObject("imagelist_tree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imagelist_tree.TransparentColor = System.Drawing.Color.Transparent
        Me.imagelist_tree.Images.SetKeyName(0, "")
        Me.imagelist_tree.Images.SetKeyName(1, "")
        Me.imagelist_tree.Images.SetKeyName(2, "")
        Me.imagelist_tree.Images.SetKeyName(3, "")
        Me.imagelist_tree.Images.SetKeyName(4, "")
        Me.imagelist_tree.Images.SetKeyName(5, "")
        Me.imagelist_tree.Images.SetKeyName(6, "")
        Me.imagelist_tree.Images.SetKeyName(7, "")
        Me.imagelist_tree.Images.SetKeyName(8, "")
        Me.imagelist_tree.Images.SetKeyName(9, "")
        Me.imagelist_tree.Images.SetKeyName(10, "")
        Me.imagelist_tree.Images.SetKeyName(11, "")
        Me.imagelist_tree.Images.SetKeyName(12, "")
        '
        'frmEdit
        '
        Me.AcceptButton = Me.btnOK
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.treeFolders)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnNewFolder)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEdit"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
