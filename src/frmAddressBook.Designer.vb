<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddressBook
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
        Me.lstContacts = New System.Windows.Forms.ListView()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstContacts
        '
        Me.lstContacts.Columns.Add("Name", 200)
        Me.lstContacts.Columns.Add("E-mail Address", 220)
        Me.lstContacts.FullRowSelect = True
        Me.lstContacts.Location = New System.Drawing.Point(12, 12)
        Me.lstContacts.Name = "lstContacts"
        Me.lstContacts.Size = New System.Drawing.Size(456, 250)
        Me.lstContacts.View = System.Windows.Forms.View.Details
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(393, 272)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.Text = "Close"
        '
        'frmAddressBook
        '
        Me.ClientSize = New System.Drawing.Size(480, 309)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstContacts, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddressBook"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Address Book: Contacts"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstContacts As System.Windows.Forms.ListView
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
