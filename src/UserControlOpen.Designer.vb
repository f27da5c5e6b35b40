<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlOpen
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
        Me.lblCalendar = New System.Windows.Forms.Label()
        Me.lblDataFile = New System.Windows.Forms.Label()
        Me.lblImport = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Labels, from the top (docked in the reverse of their order in Controls)
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.lblTitle.Size = New System.Drawing.Size(500, 50)
        Me.lblTitle.Text = "Open"
        Me.lblCalendar.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCalendar.Size = New System.Drawing.Size(500, 50)
        Me.lblCalendar.Text = "Open Calendar: open a calendar file (.ics, .vcs)."
        Me.lblDataFile.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDataFile.Size = New System.Drawing.Size(500, 50)
        Me.lblDataFile.Text = "Open Outlook Data File: open an Outlook data file (.pst)."
        Me.lblImport.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblImport.Size = New System.Drawing.Size(500, 50)
        Me.lblImport.Text = "Import/Export: import or export files and settings."
        '
        'UserControlOpen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblImport, Me.lblDataFile, Me.lblCalendar, Me.lblTitle})
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "UserControlOpen"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblCalendar As System.Windows.Forms.Label
    Friend WithEvents lblDataFile As System.Windows.Forms.Label
    Friend WithEvents lblImport As System.Windows.Forms.Label
End Class
