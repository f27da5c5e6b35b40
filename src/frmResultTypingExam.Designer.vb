<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResultTypingExam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResultTypingExam))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblCenterName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCandNameVal = New System.Windows.Forms.Label()
        Me.lblCandName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPassMarkAr = New System.Windows.Forms.Label()
        Me.lblExamNameH = New System.Windows.Forms.Label()
        Me.lblMarkAr = New System.Windows.Forms.Label()
        Me.lblNumberOfWrongWordsH = New System.Windows.Forms.Label()
        Me.lblNumberOfForgetWordsH = New System.Windows.Forms.Label()
        Me.lblTypingSpeedH = New System.Windows.Forms.Label()
        Me.lblNumberOfCorrectWordsAr = New System.Windows.Forms.Label()
        Me.lblNumberOfWrongWordsAr = New System.Windows.Forms.Label()
        Me.lblNumberOfForgetWordsAr = New System.Windows.Forms.Label()
        Me.lblTypingSpeedAr = New System.Windows.Forms.Label()
        Me.lblNumberOfCorrectWordsEn = New System.Windows.Forms.Label()
        Me.lblNumberOfWrongWordsEn = New System.Windows.Forms.Label()
        Me.lblNumberOfForgetWordsEn = New System.Windows.Forms.Label()
        Me.lblTypingSpeedEn = New System.Windows.Forms.Label()
        Me.lblPassMarkH = New System.Windows.Forms.Label()
        Me.lblExamName = New System.Windows.Forms.Label()
        Me.lblYourMarkH = New System.Windows.Forms.Label()
        Me.lblNumberOfCorrectWordsH = New System.Windows.Forms.Label()
        Me.lblResultDesc = New System.Windows.Forms.Label()
        Me.lblError = New System.Windows.Forms.Label()
        Me.lblCopyrights = New System.Windows.Forms.Label()
        Me.lblDragMe = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = Global.AlbeTia.My.Resources.Resources.close1
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(450, 35)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(32, 28)
        Me.btnClose.TabIndex = 25
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblCenterName
        '
        Me.lblCenterName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCenterName.BackColor = System.Drawing.Color.Transparent
        Me.lblCenterName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCenterName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lblCenterName.Location = New System.Drawing.Point(33, 111)
        Me.lblCenterName.Name = "lblCenterName"
        Me.lblCenterName.Size = New System.Drawing.Size(403, 25)
        Me.lblCenterName.TabIndex = 33
        Me.lblCenterName.Text = "Demo Test"
        Me.lblCenterName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCandNameVal, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCandName, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(33, 168)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(406, 27)
        Me.TableLayoutPanel1.TabIndex = 25
        '
        'lblCandNameVal
        '
        Me.lblCandNameVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCandNameVal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCandNameVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lblCandNameVal.Location = New System.Drawing.Point(139, 0)
        Me.lblCandNameVal.Name = "lblCandNameVal"
        Me.lblCandNameVal.Size = New System.Drawing.Size(264, 27)
        Me.lblCandNameVal.TabIndex = 0
        Me.lblCandNameVal.Text = "[No Name]"
        '
        'lblCandName
        '
        Me.lblCandName.AutoSize = True
        Me.lblCandName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCandName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCandName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lblCandName.Location = New System.Drawing.Point(3, 0)
        Me.lblCandName.Name = "lblCandName"
        Me.lblCandName.Size = New System.Drawing.Size(130, 27)
        Me.lblCandName.TabIndex = 0
        Me.lblCandName.Text = "Candidate Name : "
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblPassMarkAr, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblExamNameH, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblMarkAr, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfWrongWordsH, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfForgetWordsH, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTypingSpeedH, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfCorrectWordsAr, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfWrongWordsAr, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfForgetWordsAr, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTypingSpeedAr, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfCorrectWordsEn, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfWrongWordsEn, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfForgetWordsEn, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTypingSpeedEn, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPassMarkH, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblExamName, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblYourMarkH, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumberOfCorrectWordsH, 0, 3)
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(27, 216)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.69697!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.442969!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.442969!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.18182!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.42237!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.42237!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.42237!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(415, 162)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'lblPassMarkAr
        '
        Me.lblPassMarkAr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPassMarkAr.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblPassMarkAr.Location = New System.Drawing.Point(169, 34)
        Me.lblPassMarkAr.Name = "lblPassMarkAr"
        Me.lblPassMarkAr.Size = New System.Drawing.Size(118, 1)
        Me.lblPassMarkAr.TabIndex = 45
        Me.lblPassMarkAr.Text = "[Zero]"
        Me.lblPassMarkAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPassMarkAr.Visible = False
        '
        'lblExamNameH
        '
        Me.lblExamNameH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExamNameH.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExamNameH.Location = New System.Drawing.Point(3, 0)
        Me.lblExamNameH.Name = "lblExamNameH"
        Me.lblExamNameH.Size = New System.Drawing.Size(160, 32)
        Me.lblExamNameH.TabIndex = 0
        Me.lblExamNameH.Text = "Exam Name :"
        Me.lblExamNameH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMarkAr
        '
        Me.lblMarkAr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMarkAr.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblMarkAr.Location = New System.Drawing.Point(169, 32)
        Me.lblMarkAr.Name = "lblMarkAr"
        Me.lblMarkAr.Size = New System.Drawing.Size(118, 1)
        Me.lblMarkAr.TabIndex = 43
        Me.lblMarkAr.Text = "[Zero]"
        Me.lblMarkAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMarkAr.Visible = False
        '
        'lblNumberOfWrongWordsH
        '
        Me.lblNumberOfWrongWordsH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfWrongWordsH.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfWrongWordsH.Location = New System.Drawing.Point(3, 65)
        Me.lblNumberOfWrongWordsH.Name = "lblNumberOfWrongWordsH"
        Me.lblNumberOfWrongWordsH.Size = New System.Drawing.Size(160, 31)
        Me.lblNumberOfWrongWordsH.TabIndex = 3
        Me.lblNumberOfWrongWordsH.Tag = "Candidate Name: "
        Me.lblNumberOfWrongWordsH.Text = "Wrong Words :"
        Me.lblNumberOfWrongWordsH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumberOfForgetWordsH
        '
        Me.lblNumberOfForgetWordsH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfForgetWordsH.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfForgetWordsH.Location = New System.Drawing.Point(3, 96)
        Me.lblNumberOfForgetWordsH.Name = "lblNumberOfForgetWordsH"
        Me.lblNumberOfForgetWordsH.Size = New System.Drawing.Size(160, 31)
        Me.lblNumberOfForgetWordsH.TabIndex = 4
        Me.lblNumberOfForgetWordsH.Tag = "Candidate Name: "
        Me.lblNumberOfForgetWordsH.Text = "Forget Words:"
        Me.lblNumberOfForgetWordsH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTypingSpeedH
        '
        Me.lblTypingSpeedH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTypingSpeedH.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypingSpeedH.Location = New System.Drawing.Point(3, 127)
        Me.lblTypingSpeedH.Name = "lblTypingSpeedH"
        Me.lblTypingSpeedH.Size = New System.Drawing.Size(160, 35)
        Me.lblTypingSpeedH.TabIndex = 5
        Me.lblTypingSpeedH.Tag = "Candidate Name: "
        Me.lblTypingSpeedH.Text = "Typing Speed:"
        Me.lblTypingSpeedH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumberOfCorrectWordsAr
        '
        Me.lblNumberOfCorrectWordsAr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfCorrectWordsAr.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfCorrectWordsAr.Location = New System.Drawing.Point(169, 36)
        Me.lblNumberOfCorrectWordsAr.Name = "lblNumberOfCorrectWordsAr"
        Me.lblNumberOfCorrectWordsAr.Size = New System.Drawing.Size(118, 29)
        Me.lblNumberOfCorrectWordsAr.TabIndex = 6
        Me.lblNumberOfCorrectWordsAr.Text = "[Zero]"
        Me.lblNumberOfCorrectWordsAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfWrongWordsAr
        '
        Me.lblNumberOfWrongWordsAr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfWrongWordsAr.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfWrongWordsAr.Location = New System.Drawing.Point(169, 65)
        Me.lblNumberOfWrongWordsAr.Name = "lblNumberOfWrongWordsAr"
        Me.lblNumberOfWrongWordsAr.Size = New System.Drawing.Size(118, 31)
        Me.lblNumberOfWrongWordsAr.TabIndex = 7
        Me.lblNumberOfWrongWordsAr.Text = "[Zero]"
        Me.lblNumberOfWrongWordsAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfForgetWordsAr
        '
        Me.lblNumberOfForgetWordsAr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfForgetWordsAr.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfForgetWordsAr.Location = New System.Drawing.Point(169, 96)
        Me.lblNumberOfForgetWordsAr.Name = "lblNumberOfForgetWordsAr"
        Me.lblNumberOfForgetWordsAr.Size = New System.Drawing.Size(118, 31)
        Me.lblNumberOfForgetWordsAr.TabIndex = 8
        Me.lblNumberOfForgetWordsAr.Text = "[Zero]"
        Me.lblNumberOfForgetWordsAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTypingSpeedAr
        '
        Me.lblTypingSpeedAr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTypingSpeedAr.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypingSpeedAr.Location = New System.Drawing.Point(169, 127)
        Me.lblTypingSpeedAr.Name = "lblTypingSpeedAr"
        Me.lblTypingSpeedAr.Size = New System.Drawing.Size(118, 35)
        Me.lblTypingSpeedAr.TabIndex = 9
        Me.lblTypingSpeedAr.Text = "[Zero]"
        Me.lblTypingSpeedAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfCorrectWordsEn
        '
        Me.lblNumberOfCorrectWordsEn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfCorrectWordsEn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfCorrectWordsEn.Location = New System.Drawing.Point(293, 36)
        Me.lblNumberOfCorrectWordsEn.Name = "lblNumberOfCorrectWordsEn"
        Me.lblNumberOfCorrectWordsEn.Size = New System.Drawing.Size(119, 29)
        Me.lblNumberOfCorrectWordsEn.TabIndex = 10
        Me.lblNumberOfCorrectWordsEn.Text = "[Zero]"
        Me.lblNumberOfCorrectWordsEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfWrongWordsEn
        '
        Me.lblNumberOfWrongWordsEn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfWrongWordsEn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfWrongWordsEn.Location = New System.Drawing.Point(293, 65)
        Me.lblNumberOfWrongWordsEn.Name = "lblNumberOfWrongWordsEn"
        Me.lblNumberOfWrongWordsEn.Size = New System.Drawing.Size(119, 31)
        Me.lblNumberOfWrongWordsEn.TabIndex = 11
        Me.lblNumberOfWrongWordsEn.Text = "[Zero]"
        Me.lblNumberOfWrongWordsEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfForgetWordsEn
        '
        Me.lblNumberOfForgetWordsEn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfForgetWordsEn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfForgetWordsEn.Location = New System.Drawing.Point(293, 96)
        Me.lblNumberOfForgetWordsEn.Name = "lblNumberOfForgetWordsEn"
        Me.lblNumberOfForgetWordsEn.Size = New System.Drawing.Size(119, 31)
        Me.lblNumberOfForgetWordsEn.TabIndex = 12
        Me.lblNumberOfForgetWordsEn.Text = "[Zero]"
        Me.lblNumberOfForgetWordsEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTypingSpeedEn
        '
        Me.lblTypingSpeedEn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTypingSpeedEn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypingSpeedEn.Location = New System.Drawing.Point(293, 127)
        Me.lblTypingSpeedEn.Name = "lblTypingSpeedEn"
        Me.lblTypingSpeedEn.Size = New System.Drawing.Size(119, 35)
        Me.lblTypingSpeedEn.TabIndex = 13
        Me.lblTypingSpeedEn.Text = "[Zero]"
        Me.lblTypingSpeedEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPassMarkH
        '
        Me.lblPassMarkH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPassMarkH.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblPassMarkH.Location = New System.Drawing.Point(3, 34)
        Me.lblPassMarkH.Name = "lblPassMarkH"
        Me.lblPassMarkH.Size = New System.Drawing.Size(160, 2)
        Me.lblPassMarkH.TabIndex = 44
        Me.lblPassMarkH.Tag = "Candidate Name: "
        Me.lblPassMarkH.Text = "Pass Mark:"
        Me.lblPassMarkH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPassMarkH.Visible = False
        '
        'lblExamName
        '
        Me.lblExamName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblExamName, 2)
        Me.lblExamName.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExamName.Location = New System.Drawing.Point(169, 0)
        Me.lblExamName.Name = "lblExamName"
        Me.lblExamName.Size = New System.Drawing.Size(243, 26)
        Me.lblExamName.TabIndex = 1
        Me.lblExamName.Text = "[No Name]"
        Me.lblExamName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYourMarkH
        '
        Me.lblYourMarkH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblYourMarkH.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblYourMarkH.Location = New System.Drawing.Point(3, 32)
        Me.lblYourMarkH.Name = "lblYourMarkH"
        Me.lblYourMarkH.Size = New System.Drawing.Size(160, 2)
        Me.lblYourMarkH.TabIndex = 43
        Me.lblYourMarkH.Tag = "Candidate Name: "
        Me.lblYourMarkH.Text = "Your Mark:"
        Me.lblYourMarkH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblYourMarkH.Visible = False
        '
        'lblNumberOfCorrectWordsH
        '
        Me.lblNumberOfCorrectWordsH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfCorrectWordsH.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfCorrectWordsH.Location = New System.Drawing.Point(3, 36)
        Me.lblNumberOfCorrectWordsH.Name = "lblNumberOfCorrectWordsH"
        Me.lblNumberOfCorrectWordsH.Size = New System.Drawing.Size(160, 29)
        Me.lblNumberOfCorrectWordsH.TabIndex = 2
        Me.lblNumberOfCorrectWordsH.Tag = "Candidate Name: "
        Me.lblNumberOfCorrectWordsH.Text = "Correct Words:"
        Me.lblNumberOfCorrectWordsH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResultDesc
        '
        Me.lblResultDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblResultDesc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultDesc.ForeColor = System.Drawing.Color.White
        Me.lblResultDesc.Location = New System.Drawing.Point(27, 395)
        Me.lblResultDesc.Name = "lblResultDesc"
        Me.lblResultDesc.Size = New System.Drawing.Size(412, 40)
        Me.lblResultDesc.TabIndex = 39
        Me.lblResultDesc.Text = "Unfortunately " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you passed this exam successfuly"
        Me.lblResultDesc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblError
        '
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.ForeColor = System.Drawing.Color.Maroon
        Me.lblError.Image = Global.AlbeTia.My.Resources.Resources.Exclamation_sm
        Me.lblError.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblError.Location = New System.Drawing.Point(37, 444)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(388, 22)
        Me.lblError.TabIndex = 40
        Me.lblError.Text = "       Network error has occured , Please contact the adminstrator."
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblError.Visible = False
        '
        'lblCopyrights
        '
        Me.lblCopyrights.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyrights.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyrights.ForeColor = System.Drawing.Color.White
        Me.lblCopyrights.Location = New System.Drawing.Point(12, 478)
        Me.lblCopyrights.Name = "lblCopyrights"
        Me.lblCopyrights.Size = New System.Drawing.Size(442, 34)
        Me.lblCopyrights.TabIndex = 41
        Me.lblCopyrights.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDragMe
        '
        Me.lblDragMe.BackColor = System.Drawing.Color.Transparent
        Me.lblDragMe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDragMe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDragMe.Location = New System.Drawing.Point(402, 9)
        Me.lblDragMe.Name = "lblDragMe"
        Me.lblDragMe.Size = New System.Drawing.Size(40, 39)
        Me.lblDragMe.TabIndex = 42
        '
        'frmResultTypingExam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = Global.AlbeTia.My.Resources.Resources.result
        Me.ClientSize = New System.Drawing.Size(482, 521)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblDragMe)
        Me.Controls.Add(Me.lblCopyrights)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.lblResultDesc)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.lblCenterName)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmResultTypingExam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Result"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblCenterName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCandNameVal As System.Windows.Forms.Label
    Friend WithEvents lblCandName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblExamName As System.Windows.Forms.Label
    Friend WithEvents lblExamNameH As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfCorrectWordsH As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfWrongWordsH As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfForgetWordsH As System.Windows.Forms.Label
    Friend WithEvents lblTypingSpeedH As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfCorrectWordsAr As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfWrongWordsAr As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfForgetWordsAr As System.Windows.Forms.Label
    Friend WithEvents lblTypingSpeedAr As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfCorrectWordsEn As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfWrongWordsEn As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfForgetWordsEn As System.Windows.Forms.Label
    Friend WithEvents lblTypingSpeedEn As System.Windows.Forms.Label
    Friend WithEvents lblResultDesc As System.Windows.Forms.Label
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents lblCopyrights As System.Windows.Forms.Label
    Friend WithEvents lblDragMe As System.Windows.Forms.Label
    Friend WithEvents lblMarkAr As System.Windows.Forms.Label
    Friend WithEvents lblPassMarkH As System.Windows.Forms.Label
    Friend WithEvents lblPassMarkAr As System.Windows.Forms.Label
    Friend WithEvents lblYourMarkH As System.Windows.Forms.Label
End Class
