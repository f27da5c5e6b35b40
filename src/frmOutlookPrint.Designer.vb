<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutlookPrint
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
        Me.lblPrinter = New System.Windows.Forms.Label()
        Me.cmbPrinter = New System.Windows.Forms.ComboBox()
        Me.lblStyle = New System.Windows.Forms.Label()
        Me.cmbStyle = New System.Windows.Forms.ComboBox()
        Me.lblCopies = New System.Windows.Forms.Label()
        Me.nudCopies = New System.Windows.Forms.NumericUpDown()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Labels and choices
        '
        Me.lblPrinter.Location = New System.Drawing.Point(12, 15)
        Me.lblPrinter.Size = New System.Drawing.Size(110, 20)
        Me.lblPrinter.Text = "Printer:"
        Me.cmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrinter.Items.AddRange(New Object() {"Default printer"})
        Me.cmbPrinter.Location = New System.Drawing.Point(128, 12)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.Size = New System.Drawing.Size(200, 21)
        Me.lblStyle.Location = New System.Drawing.Point(12, 45)
        Me.lblStyle.Size = New System.Drawing.Size(110, 20)
        Me.lblStyle.Text = "Print style:"
        Me.cmbStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle.Items.AddRange(New Object() {"Memo Style", "Table Style"})
        Me.cmbStyle.Location = New System.Drawing.Point(128, 42)
        Me.cmbStyle.Name = "cmbStyle"
        Me.cmbStyle.Size = New System.Drawing.Size(200, 21)
        Me.lblCopies.Location = New System.Drawing.Point(12, 75)
        Me.lblCopies.Size = New System.Drawing.Size(110, 20)
        Me.lblCopies.Text = "Number of copies:"
        Me.nudCopies.Location = New System.Drawing.Point(128, 73)
        Me.nudCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCopies.Name = "nudCopies"
        Me.nudCopies.Size = New System.Drawing.Size(60, 20)
        Me.nudCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(168, 110)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 25)
        Me.btnPrint.Text = "Print"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(253, 110)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Text = "Cancel"
        '
        'frmOutlookPrint
        '
        Me.AcceptButton = Me.btnPrint
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(340, 147)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPrinter, Me.cmbPrinter, Me.lblStyle, Me.cmbStyle, Me.lblCopies, Me.nudCopies, Me.btnPrint, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOutlookPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPrinter As System.Windows.Forms.Label
    Friend WithEvents cmbPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents lblStyle As System.Windows.Forms.Label
    Friend WithEvents cmbStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblCopies As System.Windows.Forms.Label
    Friend WithEvents nudCopies As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
