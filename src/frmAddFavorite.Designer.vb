Partial Class frmAddFavorite
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chkOffline As System.Windows.Forms.CheckBox
    Friend WithEvents lblCreateIn As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnCreateIn As System.Windows.Forms.Button
    Friend WithEvents btnNewFolder As System.Windows.Forms.Button
    Friend WithEvents btnCustomize As System.Windows.Forms.Button
    Friend WithEvents treeFolders As System.Windows.Forms.TreeView
    Friend WithEvents imgFolders As System.Windows.Forms.ImageList
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddFavorite))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnCreateIn = New System.Windows.Forms.Button()
        Me.btnNewFolder = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.chkOffline = New System.Windows.Forms.CheckBox()
        Me.btnCustomize = New System.Windows.Forms.Button()
        Me.lblCreateIn = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.treeFolders = New System.Windows.Forms.TreeView()
        Me.imgFolders = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackgroundImage = Nothing
        Me.btnOK.Font = Nothing
        Me.btnOK.Name = "btnOK"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackgroundImage = Nothing
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        '
        'btnCreateIn
        '
        Me.btnCreateIn.AccessibleDescription = Nothing
        Me.btnCreateIn.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCreateIn, "btnCreateIn")
        Me.btnCreateIn.BackgroundImage = Nothing
        Me.btnCreateIn.Font = Nothing
        Me.btnCreateIn.Name = "btnCreateIn"
        '
        'btnNewFolder
        '
        Me.btnNewFolder.AccessibleDescription = Nothing
        Me.btnNewFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.btnNewFolder, "btnNewFolder")
        Me.btnNewFolder.BackgroundImage = Nothing
        Me.btnNewFolder.Font = Nothing
        Me.btnNewFolder.Name = "btnNewFolder"
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = Nothing
        Me.lblName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblName, "lblName")
        Me.lblName.Font = Nothing
        Me.lblName.Name = "lblName"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = Nothing
        Me.txtName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtName, "txtName")
        Me.txtName.BackgroundImage = Nothing
        Me.txtName.Font = Nothing
        Me.txtName.Name = "txtName"
        '
        'chkOffline
        '
        Me.chkOffline.AccessibleDescription = Nothing
        Me.chkOffline.AccessibleName = Nothing
        resources.ApplyResources(Me.chkOffline, "chkOffline")
        Me.chkOffline.BackgroundImage = Nothing
        Me.chkOffline.Font = Nothing
        Me.chkOffline.Name = "chkOffline"
        '
        'btnCustomize
        '
        Me.btnCustomize.AccessibleDescription = Nothing
        Me.btnCustomize.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCustomize, "btnCustomize")
        Me.btnCustomize.BackgroundImage = Nothing
        Me.btnCustomize.Font = Nothing
        Me.btnCustomize.Name = "btnCustomize"
        '
        'lblCreateIn
        '
        Me.lblCreateIn.AccessibleDescription = Nothing
        Me.lblCreateIn.AccessibleName = Nothing
        resources.ApplyResources(Me.lblCreateIn, "lblCreateIn")
        Me.lblCreateIn.Font = Nothing
        Me.lblCreateIn.Name = "lblCreateIn"
        '
        'lblInfo
        '
        Me.lblInfo.AccessibleDescription = Nothing
        Me.lblInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Font = Nothing
        Me.lblInfo.Name = "lblInfo"
        '
        'treeFolders
        '
        Me.treeFolders.AccessibleDescription = Nothing
        Me.treeFolders.AccessibleName = Nothing
        resources.ApplyResources(Me.treeFolders, "treeFolders")
        Me.treeFolders.BackgroundImage = Nothing
        Me.treeFolders.Font = Nothing
        Me.treeFolders.HideSelection = False
        Me.treeFolders.ImageList = Me.imgFolders
        Me.treeFolders.ItemHeight = 16
        Me.treeFolders.Name = "treeFolders"
        Me.treeFolders.ShowPlusMinus = False
        '
        'imgFolders
        '
        Me.imgFolders.ImageStream = CType(resources.GetObject("imgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolders.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFolders.Images.SetKeyName(0, "")
        Me.imgFolders.Images.SetKeyName(1, "")
        Me.imgFolders.Images.SetKeyName(2, "")
        Me.imgFolders.Images.SetKeyName(3, "")
        '
        'frmAddFavorite
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.treeFolders)
        Me.Controls.Add(Me.btnCustomize)
        Me.Controls.Add(Me.chkOffline)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblCreateIn)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnNewFolder)
        Me.Controls.Add(Me.btnCreateIn)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddFavorite"
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
