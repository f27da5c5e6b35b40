<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmITExam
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
        Me.lblExamName = New System.Windows.Forms.Label()
        Me.lblQuestionNumber = New System.Windows.Forms.Label()
        Me.lblQuestion = New System.Windows.Forms.Label()
        Me.rdoA = New System.Windows.Forms.RadioButton()
        Me.rdoB = New System.Windows.Forms.RadioButton()
        Me.rdoC = New System.Windows.Forms.RadioButton()
        Me.rdoD = New System.Windows.Forms.RadioButton()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblExamName
        '
        Me.lblExamName.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblExamName.Location = New System.Drawing.Point(12, 9)
        Me.lblExamName.Size = New System.Drawing.Size(460, 25)
        '
        'lblQuestionNumber
        '
        Me.lblQuestionNumber.Location = New System.Drawing.Point(480, 9)
        Me.lblQuestionNumber.Size = New System.Drawing.Size(90, 25)
        '
        'lblQuestion
        '
        Me.lblQuestion.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblQuestion.Location = New System.Drawing.Point(12, 45)
        Me.lblQuestion.Size = New System.Drawing.Size(560, 50)
        '
        'rdoA
        '
        Me.rdoA.Location = New System.Drawing.Point(24, 100)
        Me.rdoA.Size = New System.Drawing.Size(540, 24)
        Me.rdoA.Tag = "A"
        '
        'rdoB
        '
        Me.rdoB.Location = New System.Drawing.Point(24, 130)
        Me.rdoB.Size = New System.Drawing.Size(540, 24)
        Me.rdoB.Tag = "B"
        '
        'rdoC
        '
        Me.rdoC.Location = New System.Drawing.Point(24, 160)
        Me.rdoC.Size = New System.Drawing.Size(540, 24)
        Me.rdoC.Tag = "C"
        '
        'rdoD
        '
        Me.rdoD.Location = New System.Drawing.Point(24, 190)
        Me.rdoD.Size = New System.Drawing.Size(540, 24)
        Me.rdoD.Tag = "D"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(12, 230)
        Me.btnPrevious.Size = New System.Drawing.Size(80, 28)
        Me.btnPrevious.Text = "<"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(98, 230)
        Me.btnNext.Size = New System.Drawing.Size(80, 28)
        Me.btnNext.Text = ">"
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(452, 230)
        Me.btnFinish.Size = New System.Drawing.Size(120, 28)
        '
        'lblResult
        '
        Me.lblResult.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblResult.Location = New System.Drawing.Point(12, 268)
        Me.lblResult.Size = New System.Drawing.Size(560, 25)
        '
        'frmITExam
        '
        Me.ClientSize = New System.Drawing.Size(584, 300)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblExamName, Me.lblQuestionNumber, Me.lblQuestion, Me.rdoA, Me.rdoB, Me.rdoC, Me.rdoD, Me.btnPrevious, Me.btnNext, Me.btnFinish, Me.lblResult})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmITExam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AlbeTia"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblExamName As System.Windows.Forms.Label
    Friend WithEvents lblQuestionNumber As System.Windows.Forms.Label
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents rdoA As System.Windows.Forms.RadioButton
    Friend WithEvents rdoB As System.Windows.Forms.RadioButton
    Friend WithEvents rdoC As System.Windows.Forms.RadioButton
    Friend WithEvents rdoD As System.Windows.Forms.RadioButton
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents lblResult As System.Windows.Forms.Label
End Class
