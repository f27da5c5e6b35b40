<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExams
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
        Me.components = New System.ComponentModel.Container()
        Me.lblExamName = New System.Windows.Forms.Label()
        Me.lblPartNumber = New System.Windows.Forms.Label()
        Me.lblRemainingTime = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.timExamTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblExamName
        '
        Me.lblExamName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblExamName.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblExamName.ForeColor = System.Drawing.Color.White
        Me.lblExamName.Name = "lblExamName"
        Me.lblExamName.Size = New System.Drawing.Size(250, 50)
        Me.lblExamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPartNumber
        '
        Me.lblPartNumber.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPartNumber.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.lblPartNumber.ForeColor = System.Drawing.Color.White
        Me.lblPartNumber.Name = "lblPartNumber"
        Me.lblPartNumber.Size = New System.Drawing.Size(200, 50)
        Me.lblPartNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemainingTime
        '
        Me.lblRemainingTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemainingTime.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemainingTime.ForeColor = System.Drawing.Color.White
        Me.lblRemainingTime.Name = "lblRemainingTime"
        Me.lblRemainingTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.White
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(150, 50)
        '
        'timExamTimer
        '
        Me.timExamTimer.Interval = 1000
        '
        'frmExams
        '
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(1000, 50)
        Me.Controls.Add(Me.lblRemainingTime)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lblPartNumber)
        Me.Controls.Add(Me.lblExamName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmExams"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmExams"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblExamName As System.Windows.Forms.Label
    Friend WithEvents lblPartNumber As System.Windows.Forms.Label
    Friend WithEvents lblRemainingTime As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents timExamTimer As System.Windows.Forms.Timer
End Class
