<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExamList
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExamList))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblCamdNameVal = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutExams = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblExamDuration = New System.Windows.Forms.Label()
        Me.btnStartExam = New System.Windows.Forms.Button()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutExams.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = My.Resources.Resources.close1
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Transparent
        Me.btnClose.Location = New System.Drawing.Point(449, 35)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(32, 28)
        Me.btnClose.TabIndex = 0
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblCamdNameVal
        '
        Me.lblCamdNameVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCamdNameVal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCamdNameVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lblCamdNameVal.Location = New System.Drawing.Point(128, 0)
        Me.lblCamdNameVal.Name = "lblCamdNameVal"
        Me.lblCamdNameVal.Size = New System.Drawing.Size(272, 30)
        Me.lblCamdNameVal.TabIndex = 5
        Me.lblCamdNameVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(3, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(119, 30)
        Me.lblName.TabIndex = 7
        Me.lblName.Text = "Candidate Name :"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.01737!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 68.98263!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCamdNameVal, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(33, 106)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(403, 30)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutExams
        '
        Me.TableLayoutExams.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutExams.ColumnCount = 2
        Me.TableLayoutExams.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.69879!))
        Me.TableLayoutExams.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.3012!))
        Me.TableLayoutExams.Controls.Add(Me.PictureBox1, 1, 0)
        Me.TableLayoutExams.Controls.Add(Me.lblExamDuration, 1, 5)
        Me.TableLayoutExams.Controls.Add(Me.btnStartExam, 1, 6)
        Me.TableLayoutExams.ForeColor = System.Drawing.Color.White
        Me.TableLayoutExams.Location = New System.Drawing.Point(10, 145)
        Me.TableLayoutExams.Name = "TableLayoutExams"
        Me.TableLayoutExams.RowCount = 8
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutExams.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutExams.Size = New System.Drawing.Size(458, 323)
        Me.TableLayoutExams.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(345, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.TableLayoutExams.SetRowSpan(Me.PictureBox1, 5)
        Me.PictureBox1.Size = New System.Drawing.Size(110, 150)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'lblExamDuration
        '
        Me.lblExamDuration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExamDuration.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExamDuration.ForeColor = System.Drawing.Color.White
        Me.lblExamDuration.Location = New System.Drawing.Point(345, 195)
        Me.lblExamDuration.Name = "lblExamDuration"
        Me.lblExamDuration.Size = New System.Drawing.Size(110, 39)
        Me.lblExamDuration.TabIndex = 45
        Me.lblExamDuration.Text = "Select an exam to start"
        Me.lblExamDuration.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnStartExam
        '
        Me.btnStartExam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnStartExam.BackgroundImage = My.Resources.Resources.button1
        Me.btnStartExam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnStartExam.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStartExam.FlatAppearance.BorderSize = 0
        Me.btnStartExam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnStartExam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnStartExam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartExam.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartExam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnStartExam.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnStartExam.Location = New System.Drawing.Point(352, 237)
        Me.btnStartExam.Name = "btnStartExam"
        Me.btnStartExam.Size = New System.Drawing.Size(96, 33)
        Me.btnStartExam.TabIndex = 9
        Me.btnStartExam.Text = "Start Exam"
        Me.btnStartExam.UseVisualStyleBackColor = True
        '
        'lblCopyRight
        '
        Me.lblCopyRight.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyRight.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRight.ForeColor = System.Drawing.Color.White
        Me.lblCopyRight.Location = New System.Drawing.Point(12, 479)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(448, 33)
        Me.lblCopyRight.TabIndex = 17
        Me.lblCopyRight.Text = "CopyR"
        Me.lblCopyRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmExamList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.exam_list
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(482, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCopyRight)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutExams)
        Me.Controls.Add(Me.btnClose)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmExamList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exams List"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutExams.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblCamdNameVal As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutExams As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnStartExam As System.Windows.Forms.Button
    Friend WithEvents lblExamDuration As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
End Class
