<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlHomeTasksListTasks_Ar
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlHomeTasksListTasks_Ar))
        Me.lstvTask = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Task_Subject = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Task_StatusID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Task_DueDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Task_ModifiedDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Task_CompletedDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Task_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgNote = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'lstvTask
        '
        Me.lstvTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.Task_Subject, Me.Task_StatusID, Me.Task_DueDate, Me.Task_ModifiedDate, Me.Task_CompletedDate, Me.Task_ID})
        resources.ApplyResources(Me.lstvTask, "lstvTask")
        Me.lstvTask.FullRowSelect = True
        Me.lstvTask.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstvTask.HideSelection = False
        Me.lstvTask.LargeImageList = Me.imgNote
        Me.lstvTask.MultiSelect = False
        Me.lstvTask.Name = "lstvTask"
        Me.lstvTask.SmallImageList = Me.imgNote
        Me.lstvTask.UseCompatibleStateImageBehavior = False
        Me.lstvTask.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'Task_Subject
        '
        Me.Task_Subject.Tag = "Task_Subject"
        resources.ApplyResources(Me.Task_Subject, "Task_Subject")
        '
        'Task_StatusID
        '
        Me.Task_StatusID.Tag = "Task_StatusID"
        resources.ApplyResources(Me.Task_StatusID, "Task_StatusID")
        '
        'Task_DueDate
        '
        Me.Task_DueDate.Tag = "Task_DueDate"
        resources.ApplyResources(Me.Task_DueDate, "Task_DueDate")
        '
        'Task_ModifiedDate
        '
        Me.Task_ModifiedDate.Tag = "Task_ModifiedDate"
        resources.ApplyResources(Me.Task_ModifiedDate, "Task_ModifiedDate")
        '
        'Task_CompletedDate
        '
        Me.Task_CompletedDate.Tag = "Task_CompletedDate"
        resources.ApplyResources(Me.Task_CompletedDate, "Task_CompletedDate")
        '
        'Task_ID
        '
        Me.Task_ID.Tag = "Task_ID"
        resources.ApplyResources(Me.Task_ID, "Task_ID")
        '
        'imgNote
        '
        Me.imgNote.ImageStream = CType(resources.GetObject("imgNote.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNote.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNote.Images.SetKeyName(0, "Home_Note_NewNote.png")
        '
        'UserControlHomeTasksListTasks_Ar
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lstvTask)
        Me.Name = "UserControlHomeTasksListTasks_Ar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstvTask As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Task_Subject As System.Windows.Forms.ColumnHeader
    Friend WithEvents Task_DueDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Task_ModifiedDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgNote As System.Windows.Forms.ImageList
    Friend WithEvents Task_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Task_StatusID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Task_CompletedDate As System.Windows.Forms.ColumnHeader

End Class
