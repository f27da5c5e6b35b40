<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlCalendar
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlCalendar))
        Me.tlpAppoinymentCalendar = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpAppointmentCalenadrHeader = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNextDate = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPreviousDate = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblDate = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.kryDGVCalendar = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.kryDGVTasks = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.TaskID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReminderTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InFolder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tlpAppoinymentCalendar.SuspendLayout()
        Me.tlpAppointmentCalenadrHeader.SuspendLayout()
        CType(Me.kryDGVCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kryDGVTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpAppoinymentCalendar
        '
        Me.tlpAppoinymentCalendar.AccessibleDescription = Nothing
        Me.tlpAppoinymentCalendar.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpAppoinymentCalendar, "tlpAppoinymentCalendar")
        Me.tlpAppoinymentCalendar.BackgroundImage = Nothing
        Me.tlpAppoinymentCalendar.Controls.Add(Me.tlpAppointmentCalenadrHeader, 0, 0)
        Me.tlpAppoinymentCalendar.Controls.Add(Me.kryDGVCalendar, 0, 1)
        Me.tlpAppoinymentCalendar.Controls.Add(Me.kryDGVTasks, 0, 2)
        Me.tlpAppoinymentCalendar.Font = Nothing
        Me.tlpAppoinymentCalendar.Name = "tlpAppoinymentCalendar"
        '
        'tlpAppointmentCalenadrHeader
        '
        Me.tlpAppointmentCalenadrHeader.AccessibleDescription = Nothing
        Me.tlpAppointmentCalenadrHeader.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpAppointmentCalenadrHeader, "tlpAppointmentCalenadrHeader")
        Me.tlpAppointmentCalenadrHeader.BackgroundImage = Nothing
        Me.tlpAppointmentCalenadrHeader.Controls.Add(Me.btnNextDate, 1, 0)
        Me.tlpAppointmentCalenadrHeader.Controls.Add(Me.btnPreviousDate, 0, 0)
        Me.tlpAppointmentCalenadrHeader.Controls.Add(Me.lblDate, 2, 0)
        Me.tlpAppointmentCalenadrHeader.Font = Nothing
        Me.tlpAppointmentCalenadrHeader.Name = "tlpAppointmentCalenadrHeader"
        '
        'btnNextDate
        '
        Me.btnNextDate.AccessibleDescription = Nothing
        Me.btnNextDate.AccessibleName = Nothing
        resources.ApplyResources(Me.btnNextDate, "btnNextDate")
        Me.btnNextDate.BackgroundImage = Nothing
        Me.btnNextDate.Font = Nothing
        Me.btnNextDate.Name = "btnNextDate"
        Me.btnNextDate.Values.ExtraText = resources.GetString("btnNextDate.Values.ExtraText")
        Me.btnNextDate.Values.Image = My.Resources.Outlook_Home_New_Appointment_Left
        Me.btnNextDate.Values.ImageTransparentColor = CType(resources.GetObject("btnNextDate.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnNextDate.Values.Text = resources.GetString("btnNextDate.Values.Text")
        '
        'btnPreviousDate
        '
        Me.btnPreviousDate.AccessibleDescription = Nothing
        Me.btnPreviousDate.AccessibleName = Nothing
        resources.ApplyResources(Me.btnPreviousDate, "btnPreviousDate")
        Me.btnPreviousDate.BackgroundImage = Nothing
        Me.btnPreviousDate.Font = Nothing
        Me.btnPreviousDate.Name = "btnPreviousDate"
        Me.btnPreviousDate.Values.ExtraText = resources.GetString("btnPreviousDate.Values.ExtraText")
        Me.btnPreviousDate.Values.Image = My.Resources.Outlook_Home_New_Appointment_Right
        Me.btnPreviousDate.Values.ImageTransparentColor = CType(resources.GetObject("btnPreviousDate.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.btnPreviousDate.Values.Text = resources.GetString("btnPreviousDate.Values.Text")
        '
        'lblDate
        '
        Me.lblDate.AccessibleDescription = Nothing
        Me.lblDate.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDate, "lblDate")
        Me.lblDate.BackgroundImage = Nothing
        Me.lblDate.Font = Nothing
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Values.ExtraText = resources.GetString("lblDate.Values.ExtraText")
        Me.lblDate.Values.ImageTransparentColor = CType(resources.GetObject("lblDate.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.lblDate.Values.Text = resources.GetString("lblDate.Values.Text")
        '
        'kryDGVCalendar
        '
        Me.kryDGVCalendar.AccessibleDescription = Nothing
        Me.kryDGVCalendar.AccessibleName = Nothing
        Me.kryDGVCalendar.AllowUserToAddRows = False
        Me.kryDGVCalendar.AllowUserToDeleteRows = False
        Me.kryDGVCalendar.AllowUserToResizeColumns = False
        Me.kryDGVCalendar.AllowUserToResizeRows = False
        resources.ApplyResources(Me.kryDGVCalendar, "kryDGVCalendar")
        Me.kryDGVCalendar.BackgroundImage = Nothing
        Me.kryDGVCalendar.Font = Nothing
        Me.kryDGVCalendar.MultiSelect = False
        Me.kryDGVCalendar.Name = "kryDGVCalendar"
        Me.kryDGVCalendar.ReadOnly = True
        '
        'kryDGVTasks
        '
        Me.kryDGVTasks.AccessibleDescription = Nothing
        Me.kryDGVTasks.AccessibleName = Nothing
        resources.ApplyResources(Me.kryDGVTasks, "kryDGVTasks")
        Me.kryDGVTasks.BackgroundImage = Nothing
        Me.kryDGVTasks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TaskID, Me.TaskName, Me.StartDate, Me.DueDate, Me.ReminderTime, Me.InFolder, Me.Tasks})
        Me.kryDGVTasks.Font = Nothing
        Me.kryDGVTasks.Name = "kryDGVTasks"
        '
        'TaskID
        '
        resources.ApplyResources(Me.TaskID, "TaskID")
        Me.TaskID.Name = "TaskID"
        '
        'TaskName
        '
        Me.TaskName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TaskName.FillWeight = 365.4823!
        resources.ApplyResources(Me.TaskName, "TaskName")
        Me.TaskName.Name = "TaskName"
        Me.TaskName.ReadOnly = True
        '
        'StartDate
        '
        Me.StartDate.FillWeight = 134.723!
        resources.ApplyResources(Me.StartDate, "StartDate")
        Me.StartDate.Name = "StartDate"
        Me.StartDate.ReadOnly = True
        '
        'DueDate
        '
        Me.DueDate.FillWeight = 24.9487!
        resources.ApplyResources(Me.DueDate, "DueDate")
        Me.DueDate.Name = "DueDate"
        Me.DueDate.ReadOnly = True
        '
        'ReminderTime
        '
        Me.ReminderTime.FillWeight = 24.9487!
        resources.ApplyResources(Me.ReminderTime, "ReminderTime")
        Me.ReminderTime.Name = "ReminderTime"
        Me.ReminderTime.ReadOnly = True
        '
        'InFolder
        '
        Me.InFolder.FillWeight = 24.9487!
        resources.ApplyResources(Me.InFolder, "InFolder")
        Me.InFolder.Name = "InFolder"
        Me.InFolder.ReadOnly = True
        '
        'Tasks
        '
        Me.Tasks.FillWeight = 24.9487!
        resources.ApplyResources(Me.Tasks, "Tasks")
        Me.Tasks.Name = "Tasks"
        Me.Tasks.ReadOnly = True
        '
        'UserControlCalendar
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.tlpAppoinymentCalendar)
        Me.DoubleBuffered = True
        Me.Font = Nothing
        Me.Name = "UserControlCalendar"
        Me.tlpAppoinymentCalendar.ResumeLayout(False)
        Me.tlpAppointmentCalenadrHeader.ResumeLayout(False)
        Me.tlpAppointmentCalenadrHeader.PerformLayout()
        CType(Me.kryDGVCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kryDGVTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpAppoinymentCalendar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpAppointmentCalenadrHeader As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnNextDate As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPreviousDate As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblDate As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents kryDGVCalendar As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents kryDGVTasks As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents TaskID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReminderTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InFolder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tasks As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
