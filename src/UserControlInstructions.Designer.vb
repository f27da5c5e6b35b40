<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlInstructions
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
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblAbout = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Labels, from the top (docked in the reverse of their order in Controls)
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.lblTitle.Size = New System.Drawing.Size(500, 50)
        Me.lblTitle.Text = "Support"
        Me.lblHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHelp.Size = New System.Drawing.Size(500, 50)
        Me.lblHelp.Text = "Microsoft Office Help: get help using Microsoft Office."
        Me.lblContact.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblContact.Size = New System.Drawing.Size(500, 50)
        Me.lblContact.Text = "Contact Us: let us know if you need help, or how we can make Office better."
        Me.lblAbout.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAbout.Size = New System.Drawing.Size(500, 50)
        Me.lblAbout.Text = "About Microsoft Outlook: Microsoft Outlook 2013."
        '
        'UserControlInstructions
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAbout, Me.lblContact, Me.lblHelp, Me.lblTitle})
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "UserControlInstructions"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblAbout As System.Windows.Forms.Label
End Class
