Partial Class frmSharedContactsProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancle As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtfolderName As System.Windows.Forms.TextBox
    Friend WithEvents picFolder As System.Windows.Forms.PictureBox
    Friend WithEvents lblSP As System.Windows.Forms.Label
    Friend WithEvents lblFoldername As System.Windows.Forms.Label
    Friend WithEvents lblParentFolder As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSharedContactsProperties))
        Me.btnCancle = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.lblSP = New System.Windows.Forms.Label
        Me.txtfolderName = New System.Windows.Forms.TextBox
        Me.lblFoldername = New System.Windows.Forms.Label
        Me.picFolder = New System.Windows.Forms.PictureBox
        Me.lblParentFolder = New System.Windows.Forms.Label
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancle
        '
        Me.btnCancle.AccessibleDescription = Nothing
        Me.btnCancle.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancle, "btnCancle")
        Me.btnCancle.BackgroundImage = Nothing
        Me.btnCancle.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancle.Name = "btnCancle"
        '
        'btnOk
        '
        Me.btnOk.AccessibleDescription = Nothing
        Me.btnOk.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.BackgroundImage = Nothing
        Me.btnOk.Name = "btnOk"
        '
        'lblSP
        '
        Me.lblSP.AccessibleDescription = Nothing
        Me.lblSP.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSP, "lblSP")
        Me.lblSP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSP.Font = Nothing
        Me.lblSP.Name = "lblSP"
        '
        'txtfolderName
        '
        Me.txtfolderName.AccessibleDescription = Nothing
        Me.txtfolderName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtfolderName, "txtfolderName")
        Me.txtfolderName.BackgroundImage = Nothing
        Me.txtfolderName.Font = Nothing
        Me.txtfolderName.Name = "txtfolderName"
        '
        'lblFoldername
        '
        Me.lblFoldername.AccessibleDescription = Nothing
        Me.lblFoldername.AccessibleName = Nothing
        resources.ApplyResources(Me.lblFoldername, "lblFoldername")
        Me.lblFoldername.Name = "lblFoldername"
        '
        'picFolder
        '
        Me.picFolder.AccessibleDescription = Nothing
        Me.picFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.picFolder, "picFolder")
        Me.picFolder.BackColor = System.Drawing.SystemColors.ControlDark
        Me.picFolder.BackgroundImage = Nothing
        Me.picFolder.Font = Nothing
        Me.picFolder.ImageLocation = Nothing
        Me.picFolder.Name = "picFolder"
        Me.picFolder.TabStop = False
        '
        'lblParentFolder
        '
        Me.lblParentFolder.AccessibleDescription = Nothing
        Me.lblParentFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.lblParentFolder, "lblParentFolder")
        Me.lblParentFolder.Name = "lblParentFolder"
        '
        'frmSharedContactsProperties
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.btnCancle
        Me.Controls.Add(Me.lblParentFolder)
        Me.Controls.Add(Me.btnCancle)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblSP)
        Me.Controls.Add(Me.txtfolderName)
        Me.Controls.Add(Me.lblFoldername)
        Me.Controls.Add(Me.picFolder)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSharedContactsProperties"
        Me.ShowInTaskbar = False
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
