<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemporaryInternetFilesAndHistorySettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTemporaryInternetFilesAndHistorySettings))
        Me.grpTemporaryInternetFiles = New System.Windows.Forms.GroupBox()
        Me.nudDiskSpace = New System.Windows.Forms.NumericUpDown()
        Me.lblInfo6 = New System.Windows.Forms.Label()
        Me.lblInfo5 = New System.Windows.Forms.Label()
        Me.lblInfo4 = New System.Windows.Forms.Label()
        Me.lblInfo3 = New System.Windows.Forms.Label()
        Me.rdTemporaryInternetFiles4 = New System.Windows.Forms.RadioButton()
        Me.rdTemporaryInternetFiles3 = New System.Windows.Forms.RadioButton()
        Me.rdTemporaryInternetFiles2 = New System.Windows.Forms.RadioButton()
        Me.rdTemporaryInternetFiles1 = New System.Windows.Forms.RadioButton()
        Me.btnMoveFolder = New System.Windows.Forms.Button()
        Me.btnShowObject = New System.Windows.Forms.Button()
        Me.btnShowFiles = New System.Windows.Forms.Button()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.grpHistory = New System.Windows.Forms.GroupBox()
        Me.nudHistPagDays = New System.Windows.Forms.NumericUpDown()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblInfo7 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpTemporaryInternetFiles.SuspendLayout()
        CType(Me.nudDiskSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHistory.SuspendLayout()
        CType(Me.nudHistPagDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpTemporaryInternetFiles
        '
        Me.grpTemporaryInternetFiles.Controls.Add(Me.nudDiskSpace)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.lblInfo6)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.lblInfo5)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.lblInfo4)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.lblInfo3)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.rdTemporaryInternetFiles4)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.rdTemporaryInternetFiles3)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.rdTemporaryInternetFiles2)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.rdTemporaryInternetFiles1)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.btnMoveFolder)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.btnShowObject)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.btnShowFiles)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.lblInfo1)
        Me.grpTemporaryInternetFiles.Controls.Add(Me.lblInfo2)
        Me.grpTemporaryInternetFiles.ForeColor = System.Drawing.SystemColors.ActiveCaption
        resources.ApplyResources(Me.grpTemporaryInternetFiles, "grpTemporaryInternetFiles")
        Me.grpTemporaryInternetFiles.Name = "grpTemporaryInternetFiles"
        Me.grpTemporaryInternetFiles.TabStop = false
        '
        'nudDiskSpace
        '
        resources.ApplyResources(Me.nudDiskSpace, "nudDiskSpace")
        Me.nudDiskSpace.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.nudDiskSpace.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudDiskSpace.Name = "nudDiskSpace"
        Me.nudDiskSpace.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblInfo6
        '
        Me.lblInfo6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblInfo6, "lblInfo6")
        Me.lblInfo6.Name = "lblInfo6"
        '
        'lblInfo5
        '
        resources.ApplyResources(Me.lblInfo5, "lblInfo5")
        Me.lblInfo5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo5.Name = "lblInfo5"
        '
        'lblInfo4
        '
        resources.ApplyResources(Me.lblInfo4, "lblInfo4")
        Me.lblInfo4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo4.Name = "lblInfo4"
        '
        'lblInfo3
        '
        Me.lblInfo3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblInfo3, "lblInfo3")
        Me.lblInfo3.Name = "lblInfo3"
        '
        'rdTemporaryInternetFiles4
        '
        Me.rdTemporaryInternetFiles4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.rdTemporaryInternetFiles4, "rdTemporaryInternetFiles4")
        Me.rdTemporaryInternetFiles4.Name = "rdTemporaryInternetFiles4"
        '
        'rdTemporaryInternetFiles3
        '
        Me.rdTemporaryInternetFiles3.Checked = true
        Me.rdTemporaryInternetFiles3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.rdTemporaryInternetFiles3, "rdTemporaryInternetFiles3")
        Me.rdTemporaryInternetFiles3.Name = "rdTemporaryInternetFiles3"
        Me.rdTemporaryInternetFiles3.TabStop = true
        '
        'rdTemporaryInternetFiles2
        '
        Me.rdTemporaryInternetFiles2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.rdTemporaryInternetFiles2, "rdTemporaryInternetFiles2")
        Me.rdTemporaryInternetFiles2.Name = "rdTemporaryInternetFiles2"
        '
        'rdTemporaryInternetFiles1
        '
        Me.rdTemporaryInternetFiles1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.rdTemporaryInternetFiles1, "rdTemporaryInternetFiles1")
        Me.rdTemporaryInternetFiles1.Name = "rdTemporaryInternetFiles1"
        '
        'btnMoveFolder
        '
        Me.btnMoveFolder.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.btnMoveFolder, "btnMoveFolder")
        Me.btnMoveFolder.Name = "btnMoveFolder"
        '
        'btnShowObject
        '
        Me.btnShowObject.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.btnShowObject, "btnShowObject")
        Me.btnShowObject.Name = "btnShowObject"
        '
        'btnShowFiles
        '
        Me.btnShowFiles.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.btnShowFiles, "btnShowFiles")
        Me.btnShowFiles.Name = "btnShowFiles"
        '
        'lblInfo1
        '
        Me.lblInfo1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblInfo1, "lblInfo1")
        Me.lblInfo1.Name = "lblInfo1"
        '
        'lblInfo2
        '
        resources.ApplyResources(Me.lblInfo2, "lblInfo2")
        Me.lblInfo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo2.Name = "lblInfo2"
        '
        'grpHistory
        '
        Me.grpHistory.Controls.Add(Me.nudHistPagDays)
        Me.grpHistory.Controls.Add(Me.lblDuration)
        Me.grpHistory.Controls.Add(Me.lblInfo7)
        resources.ApplyResources(Me.grpHistory, "grpHistory")
        Me.grpHistory.Name = "grpHistory"
        Me.grpHistory.TabStop = false
        '
        'nudHistPagDays
        '
        resources.ApplyResources(Me.nudHistPagDays, "nudHistPagDays")
        Me.nudHistPagDays.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudHistPagDays.Name = "nudHistPagDays"
        '
        'lblDuration
        '
        resources.ApplyResources(Me.lblDuration, "lblDuration")
        Me.lblDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDuration.Name = "lblDuration"
        '
        'lblInfo7
        '
        Me.lblInfo7.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblInfo7, "lblInfo7")
        Me.lblInfo7.Name = "lblInfo7"
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.Name = "btnOk"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        '
        'frmTemporaryInternetFilesAndHistorySettings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpHistory)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.grpTemporaryInternetFiles)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmTemporaryInternetFilesAndHistorySettings"
        Me.grpTemporaryInternetFiles.ResumeLayout(false)
        Me.grpTemporaryInternetFiles.PerformLayout
        CType(Me.nudDiskSpace, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpHistory.ResumeLayout(false)
        Me.grpHistory.PerformLayout
        CType(Me.nudHistPagDays, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents grpTemporaryInternetFiles As System.Windows.Forms.GroupBox
    Friend WithEvents btnMoveFolder As System.Windows.Forms.Button
    Friend WithEvents btnShowObject As System.Windows.Forms.Button
    Friend WithEvents btnShowFiles As System.Windows.Forms.Button
    Friend WithEvents lblInfo1 as System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents rdTemporaryInternetFiles4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdTemporaryInternetFiles3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdTemporaryInternetFiles2 as System.Windows.Forms.RadioButton
    Friend WithEvents rdTemporaryInternetFiles1 as System.Windows.Forms.RadioButton
    Friend WithEvents lblInfo6 as System.Windows.Forms.Label
    Friend WithEvents lblInfo5 As System.Windows.Forms.Label
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 as System.Windows.Forms.Label
    Friend WithEvents nudDiskSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpHistory As System.Windows.Forms.GroupBox
    Friend WithEvents nudHistPagDays as System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblInfo7 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
