<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateRule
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
        Me.lblWhen = New System.Windows.Forms.Label()
        Me.chkFrom = New System.Windows.Forms.CheckBox()
        Me.chkSubject = New System.Windows.Forms.CheckBox()
        Me.lblDo = New System.Windows.Forms.Label()
        Me.chkMove = New System.Windows.Forms.CheckBox()
        Me.cmbFolder = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Conditions
        '
        Me.lblWhen.Location = New System.Drawing.Point(12, 9)
        Me.lblWhen.Size = New System.Drawing.Size(376, 20)
        Me.lblWhen.Text = "When I get e-mail with all of the selected conditions"
        Me.chkFrom.Location = New System.Drawing.Point(24, 32)
        Me.chkFrom.Name = "chkFrom"
        Me.chkFrom.Size = New System.Drawing.Size(364, 22)
        Me.chkFrom.Text = "From"
        Me.chkSubject.Location = New System.Drawing.Point(24, 56)
        Me.chkSubject.Name = "chkSubject"
        Me.chkSubject.Size = New System.Drawing.Size(364, 22)
        Me.chkSubject.Text = "Subject contains"
        '
        'Action
        '
        Me.lblDo.Location = New System.Drawing.Point(12, 88)
        Me.lblDo.Size = New System.Drawing.Size(376, 20)
        Me.lblDo.Text = "Do the following"
        Me.chkMove.Location = New System.Drawing.Point(24, 111)
        Me.chkMove.Name = "chkMove"
        Me.chkMove.Size = New System.Drawing.Size(170, 22)
        Me.chkMove.Text = "Move the item to folder:"
        Me.cmbFolder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFolder.Location = New System.Drawing.Point(200, 111)
        Me.cmbFolder.Name = "cmbFolder"
        Me.cmbFolder.Size = New System.Drawing.Size(188, 21)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(228, 148)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(313, 148)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Text = "Cancel"
        '
        'frmCreateRule
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 185)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblWhen, Me.chkFrom, Me.chkSubject, Me.lblDo, Me.chkMove, Me.cmbFolder, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreateRule"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Rule"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblWhen As System.Windows.Forms.Label
    Friend WithEvents chkFrom As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubject As System.Windows.Forms.CheckBox
    Friend WithEvents lblDo As System.Windows.Forms.Label
    Friend WithEvents chkMove As System.Windows.Forms.CheckBox
    Friend WithEvents cmbFolder As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
