<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageRules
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
        Me.lblRules = New System.Windows.Forms.Label()
        Me.lstRules = New System.Windows.Forms.ListBox()
        Me.btnNewRule = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblRules
        '
        Me.lblRules.Location = New System.Drawing.Point(12, 9)
        Me.lblRules.Size = New System.Drawing.Size(356, 20)
        Me.lblRules.Text = "Rules (applied in the order shown):"
        '
        'lstRules
        '
        Me.lstRules.Location = New System.Drawing.Point(12, 32)
        Me.lstRules.Name = "lstRules"
        Me.lstRules.Size = New System.Drawing.Size(356, 150)
        '
        'btnNewRule
        '
        Me.btnNewRule.Location = New System.Drawing.Point(12, 192)
        Me.btnNewRule.Name = "btnNewRule"
        Me.btnNewRule.Size = New System.Drawing.Size(90, 25)
        Me.btnNewRule.Text = "New Rule..."
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(293, 192)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "OK"
        '
        'frmMessageRules
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(380, 229)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRules, Me.lstRules, Me.btnNewRule, Me.btnOK})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMessageRules"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rules and Alerts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblRules As System.Windows.Forms.Label
    Friend WithEvents lstRules As System.Windows.Forms.ListBox
    Friend WithEvents btnNewRule As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
