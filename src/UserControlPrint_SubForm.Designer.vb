<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlPrint_SubForm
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
        Me.btnUserControlPrint = New System.Windows.Forms.Button()
        Me.btnUserControlPrintOption = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Buttons, from the top (docked in the reverse of their order in Controls)
        '
        Me.btnUserControlPrint.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnUserControlPrint.Name = "btnUserControlPrint"
        Me.btnUserControlPrint.Size = New System.Drawing.Size(500, 30)
        Me.btnUserControlPrint.Text = "Print"
        Me.btnUserControlPrintOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnUserControlPrintOption.Name = "btnUserControlPrintOption"
        Me.btnUserControlPrintOption.Size = New System.Drawing.Size(500, 30)
        Me.btnUserControlPrintOption.Text = "Print Options"
        '
        'UserControlPrint_SubForm
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnUserControlPrintOption, Me.btnUserControlPrint})
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "UserControlPrint_SubForm"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnUserControlPrint As System.Windows.Forms.Button
    Friend WithEvents btnUserControlPrintOption As System.Windows.Forms.Button
End Class
