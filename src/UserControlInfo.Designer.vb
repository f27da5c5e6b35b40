<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.lblSettings = New System.Windows.Forms.Label()
        Me.lblCleanup = New System.Windows.Forms.Label()
        Me.lblRules = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Labels, from the top (docked in the reverse of their order in Controls)
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.lblTitle.Size = New System.Drawing.Size(500, 50)
        Me.lblTitle.Text = "Account Information"
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAccount.Size = New System.Drawing.Size(500, 30)
        Me.lblAccount.Text = "trainee@mail.example"
        Me.lblSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSettings.Size = New System.Drawing.Size(500, 50)
        Me.lblSettings.Text = "Account Settings: change the settings of this account or set up more connections."
        Me.lblCleanup.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCleanup.Size = New System.Drawing.Size(500, 50)
        Me.lblCleanup.Text = "Mailbox Cleanup: manage the size of your mailbox by emptying Deleted Items and archiving."
        Me.lblRules.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRules.Size = New System.Drawing.Size(500, 50)
        Me.lblRules.Text = "Rules and Alerts: use rules and alerts to organize your incoming e-mail messages."
        '
        'UserControlInfo
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRules, Me.lblCleanup, Me.lblSettings, Me.lblAccount, Me.lblTitle})
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "UserControlInfo"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents lblSettings As System.Windows.Forms.Label
    Friend WithEvents lblCleanup As System.Windows.Forms.Label
    Friend WithEvents lblRules As System.Windows.Forms.Label
End Class
