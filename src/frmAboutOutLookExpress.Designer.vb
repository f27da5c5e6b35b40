<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutOutLookExpress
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutOutLookExpress))
        Me.lstviewaboutOutlook = New System.Windows.Forms.ListView
        Me.colFile = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colVersion = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colFullpath = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lblCertain = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.lblCopyRights = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblOutLookExpress6 = New System.Windows.Forms.Label
        Me.lblMicrosoft = New System.Windows.Forms.Label
        Me.picXPLogo = New System.Windows.Forms.PictureBox
        Me.PicOutLooklogo = New System.Windows.Forms.PictureBox
        Me.btnOk = New System.Windows.Forms.Button
        CType(Me.picXPLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicOutLooklogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstviewaboutOutlook
        '
        Me.lstviewaboutOutlook.AccessibleDescription = Nothing
        Me.lstviewaboutOutlook.AccessibleName = Nothing
        resources.ApplyResources(Me.lstviewaboutOutlook, "lstviewaboutOutlook")
        Me.lstviewaboutOutlook.BackgroundImage = Nothing
        Me.lstviewaboutOutlook.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFile, Me.colVersion, Me.colFullpath})
        Me.lstviewaboutOutlook.Font = Nothing
        Me.lstviewaboutOutlook.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lstviewaboutOutlook.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items6"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items7"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items8"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items9"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items10"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items11"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items12"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items13"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items14"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items15"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items16"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items17"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstviewaboutOutlook.Items18"), System.Windows.Forms.ListViewItem)})
        Me.lstviewaboutOutlook.Name = "lstviewaboutOutlook"
        Me.lstviewaboutOutlook.UseCompatibleStateImageBehavior = False
        Me.lstviewaboutOutlook.View = System.Windows.Forms.View.Details
        '
        'colFile
        '
        resources.ApplyResources(Me.colFile, "colFile")
        '
        'colVersion
        '
        resources.ApplyResources(Me.colVersion, "colVersion")
        '
        'colFullpath
        '
        resources.ApplyResources(Me.colFullpath, "colFullpath")
        '
        'lblCertain
        '
        Me.lblCertain.AccessibleDescription = Nothing
        Me.lblCertain.AccessibleName = Nothing
        resources.ApplyResources(Me.lblCertain, "lblCertain")
        Me.lblCertain.Font = Nothing
        Me.lblCertain.Name = "lblCertain"
        '
        'lblInfo
        '
        Me.lblInfo.AccessibleDescription = Nothing
        Me.lblInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Font = Nothing
        Me.lblInfo.Name = "lblInfo"
        '
        'lblCopyRights
        '
        Me.lblCopyRights.AccessibleDescription = Nothing
        Me.lblCopyRights.AccessibleName = Nothing
        resources.ApplyResources(Me.lblCopyRights, "lblCopyRights")
        Me.lblCopyRights.Font = Nothing
        Me.lblCopyRights.Name = "lblCopyRights"
        '
        'lblVersion
        '
        Me.lblVersion.AccessibleDescription = Nothing
        Me.lblVersion.AccessibleName = Nothing
        resources.ApplyResources(Me.lblVersion, "lblVersion")
        Me.lblVersion.Font = Nothing
        Me.lblVersion.Name = "lblVersion"
        '
        'lblOutLookExpress6
        '
        Me.lblOutLookExpress6.AccessibleDescription = Nothing
        Me.lblOutLookExpress6.AccessibleName = Nothing
        resources.ApplyResources(Me.lblOutLookExpress6, "lblOutLookExpress6")
        Me.lblOutLookExpress6.Name = "lblOutLookExpress6"
        '
        'lblMicrosoft
        '
        Me.lblMicrosoft.AccessibleDescription = Nothing
        Me.lblMicrosoft.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMicrosoft, "lblMicrosoft")
        Me.lblMicrosoft.Name = "lblMicrosoft"
        '
        'picXPLogo
        '
        Me.picXPLogo.AccessibleDescription = Nothing
        Me.picXPLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picXPLogo, "picXPLogo")
        Me.picXPLogo.BackgroundImage = Nothing
        Me.picXPLogo.Font = Nothing
        Me.picXPLogo.ImageLocation = Nothing
        Me.picXPLogo.Name = "picXPLogo"
        Me.picXPLogo.TabStop = False
        '
        'PicOutLooklogo
        '
        Me.PicOutLooklogo.AccessibleDescription = Nothing
        Me.PicOutLooklogo.AccessibleName = Nothing
        resources.ApplyResources(Me.PicOutLooklogo, "PicOutLooklogo")
        Me.PicOutLooklogo.BackgroundImage = Nothing
        Me.PicOutLooklogo.Font = Nothing
        Me.PicOutLooklogo.ImageLocation = Nothing
        Me.PicOutLooklogo.Name = "PicOutLooklogo"
        Me.PicOutLooklogo.TabStop = False
        '
        'btnOk
        '
        Me.btnOk.AccessibleDescription = Nothing
        Me.btnOk.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.BackgroundImage = Nothing
        Me.btnOk.Font = Nothing
        Me.btnOk.Name = "btnOk"
        '
        'frmAboutOutLookExpress
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.lstviewaboutOutlook)
        Me.Controls.Add(Me.lblCertain)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblCopyRights)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblOutLookExpress6)
        Me.Controls.Add(Me.lblMicrosoft)
        Me.Controls.Add(Me.picXPLogo)
        Me.Controls.Add(Me.PicOutLooklogo)
        Me.Controls.Add(Me.btnOk)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAboutOutLookExpress"
        CType(Me.picXPLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicOutLooklogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstviewaboutOutlook As System.Windows.Forms.ListView
    Friend WithEvents colFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFullpath As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblCertain As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblCopyRights As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblOutLookExpress6 As System.Windows.Forms.Label
    Friend WithEvents lblMicrosoft As System.Windows.Forms.Label
    Friend WithEvents picXPLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PicOutLooklogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
