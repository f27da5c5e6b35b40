<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditProperties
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
        Me.lblTypeValue = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblLocationValue = New System.Windows.Forms.Label()
        Me.lblItems = New System.Windows.Forms.Label()
        Me.lblItemsValue = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Labels and values
        '
        Me.lblName.Location = New System.Drawing.Point(12, 15)
        Me.lblName.Size = New System.Drawing.Size(80, 20)
        Me.lblName.Text = "Name:"
        Me.txtName.Location = New System.Drawing.Point(98, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(230, 20)
        Me.lblType.Location = New System.Drawing.Point(12, 45)
        Me.lblType.Size = New System.Drawing.Size(80, 20)
        Me.lblType.Text = "Type:"
        Me.lblTypeValue.Location = New System.Drawing.Point(98, 45)
        Me.lblTypeValue.Size = New System.Drawing.Size(230, 20)
        Me.lblTypeValue.Text = "Folder containing Mail and Post Items"
        Me.lblLocation.Location = New System.Drawing.Point(12, 70)
        Me.lblLocation.Size = New System.Drawing.Size(80, 20)
        Me.lblLocation.Text = "Location:"
        Me.lblLocationValue.Location = New System.Drawing.Point(98, 70)
        Me.lblLocationValue.Name = "lblLocationValue"
        Me.lblLocationValue.Size = New System.Drawing.Size(230, 20)
        Me.lblItems.Location = New System.Drawing.Point(12, 95)
        Me.lblItems.Size = New System.Drawing.Size(80, 20)
        Me.lblItems.Text = "Items:"
        Me.lblItemsValue.Location = New System.Drawing.Point(98, 95)
        Me.lblItemsValue.Name = "lblItemsValue"
        Me.lblItemsValue.Size = New System.Drawing.Size(230, 20)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(168, 128)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(253, 128)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Text = "Cancel"
        '
        'frmEditProperties
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(340, 165)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblName, Me.txtName, Me.lblType, Me.lblTypeValue, Me.lblLocation, Me.lblLocationValue, Me.lblItems, Me.lblItemsValue, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditProperties"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblTypeValue As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblLocationValue As System.Windows.Forms.Label
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents lblItemsValue As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
