<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateNewTasks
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
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.lblDue = New System.Windows.Forms.Label()
        Me.dtpDue = New System.Windows.Forms.DateTimePicker()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Labels and values
        '
        Me.lblSubject.Location = New System.Drawing.Point(12, 15)
        Me.lblSubject.Size = New System.Drawing.Size(80, 20)
        Me.lblSubject.Text = "Subject:"
        Me.txtSubject.Location = New System.Drawing.Point(98, 12)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(290, 20)
        Me.lblStart.Location = New System.Drawing.Point(12, 45)
        Me.lblStart.Size = New System.Drawing.Size(80, 20)
        Me.lblStart.Text = "Start date:"
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStart.Location = New System.Drawing.Point(98, 42)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(150, 20)
        Me.lblDue.Location = New System.Drawing.Point(12, 75)
        Me.lblDue.Size = New System.Drawing.Size(80, 20)
        Me.lblDue.Text = "Due date:"
        Me.dtpDue.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDue.Location = New System.Drawing.Point(98, 72)
        Me.dtpDue.Name = "dtpDue"
        Me.dtpDue.Size = New System.Drawing.Size(150, 20)
        Me.lblStatus.Location = New System.Drawing.Point(12, 105)
        Me.lblStatus.Size = New System.Drawing.Size(80, 20)
        Me.lblStatus.Text = "Status:"
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(98, 102)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(190, 21)
        '
        'Buttons
        '
        Me.btnSave.Location = New System.Drawing.Point(193, 140)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 25)
        Me.btnSave.Text = "Save && Close"
        Me.btnCancel.Location = New System.Drawing.Point(303, 140)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 25)
        Me.btnCancel.Text = "Cancel"
        '
        'frmCreateNewTasks
        '
        Me.AcceptButton = Me.btnSave
        Me.ClientSize = New System.Drawing.Size(400, 177)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSubject, Me.txtSubject, Me.lblStart, Me.dtpStart, Me.lblDue, Me.dtpDue, Me.lblStatus, Me.cmbStatus, Me.btnSave, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmCreateNewTasks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Task"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDue As System.Windows.Forms.Label
    Friend WithEvents dtpDue As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
