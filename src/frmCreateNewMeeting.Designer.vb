Partial Class frmCreateNewMeeting
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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
        Me.tabCtrlMainMenu = New ComponentFactory.Krypton.Docking.KryptonDockableNavigator()
        Me.tabFile = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tabMeeting = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.flpMeeting = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnDelete = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnForward = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmsMeetingForward = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkbtnHighImportance = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.chkbtnLowImportance = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.btnSendEmail = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.cmbStartTime = New System.Windows.Forms.ComboBox()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.cmbEndTime = New System.Windows.Forms.ComboBox()
        Me.rtbMeetingDetail = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'tabCtrlMainMenu
        '
        Me.tabCtrlMainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabCtrlMainMenu.Height = 90
        Me.tabCtrlMainMenu.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.tabFile, Me.tabMeeting})
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Text = "File"
        Me.tabMeeting.Controls.Add(Me.flpMeeting)
        Me.tabMeeting.Name = "tabMeeting"
        Me.tabMeeting.Text = "Meeting"
        Me.flpMeeting.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnDelete, Me.btnForward, Me.chkbtnHighImportance, Me.chkbtnLowImportance})
        Me.flpMeeting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Size = New System.Drawing.Size(90, 50)
        Me.btnDelete.Text = "Delete"
        Me.btnForward.ContextMenuStrip = Me.cmsMeetingForward
        Me.btnForward.Size = New System.Drawing.Size(90, 50)
        Me.btnForward.Text = "Forward"
        Me.cmsMeetingForward.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem33, Me.ToolStripMenuItem34})
        Me.ToolStripMenuItem33.Text = "Forward"
        Me.ToolStripMenuItem34.Text = "Forward as iCalendar"
        Me.chkbtnHighImportance.Size = New System.Drawing.Size(90, 50)
        Me.chkbtnHighImportance.Text = "High Importance"
        Me.chkbtnLowImportance.Size = New System.Drawing.Size(90, 50)
        Me.chkbtnLowImportance.Text = "Low Importance"
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSendEmail, Me.btnTo, Me.txtTo, Me.lblSubject, Me.txtSubject, Me.lblLocation, Me.txtLocation, Me.lblStart, Me.txtStartDate, Me.dtpStart, Me.cmbStartTime, Me.lblEnd, Me.txtEndDate, Me.dtpEnd, Me.cmbEndTime})
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Height = 150
        Me.btnSendEmail.Location = New System.Drawing.Point(720, 8)
        Me.btnSendEmail.Size = New System.Drawing.Size(70, 80)
        Me.btnTo.Location = New System.Drawing.Point(630, 8)
        Me.btnTo.Text = "To..."
        Me.txtTo.Location = New System.Drawing.Point(10, 9)
        Me.txtTo.Size = New System.Drawing.Size(610, 20)
        Me.lblSubject.Location = New System.Drawing.Point(630, 38)
        Me.lblSubject.Text = "Subject:"
        Me.txtSubject.Location = New System.Drawing.Point(10, 36)
        Me.txtSubject.Size = New System.Drawing.Size(610, 20)
        Me.lblLocation.Location = New System.Drawing.Point(630, 65)
        Me.lblLocation.Text = "Location:"
        Me.txtLocation.Location = New System.Drawing.Point(10, 63)
        Me.txtLocation.Size = New System.Drawing.Size(610, 20)
        Me.lblStart.Location = New System.Drawing.Point(630, 95)
        Me.lblStart.Text = "Start time:"
        Me.txtStartDate.Location = New System.Drawing.Point(400, 93)
        Me.txtStartDate.ReadOnly = True
        Me.txtStartDate.Size = New System.Drawing.Size(220, 20)
        Me.dtpStart.Location = New System.Drawing.Point(230, 93)
        Me.dtpStart.Size = New System.Drawing.Size(160, 20)
        Me.cmbStartTime.Location = New System.Drawing.Point(130, 93)
        Me.cmbStartTime.Size = New System.Drawing.Size(90, 21)
        Me.lblEnd.Location = New System.Drawing.Point(630, 122)
        Me.lblEnd.Text = "End time:"
        Me.txtEndDate.Location = New System.Drawing.Point(400, 120)
        Me.txtEndDate.ReadOnly = True
        Me.txtEndDate.Size = New System.Drawing.Size(220, 20)
        Me.dtpEnd.Location = New System.Drawing.Point(230, 120)
        Me.dtpEnd.Size = New System.Drawing.Size(160, 20)
        Me.cmbEndTime.Location = New System.Drawing.Point(130, 120)
        Me.cmbEndTime.Size = New System.Drawing.Size(90, 21)
        '
        'rtbMeetingDetail
        '
        Me.rtbMeetingDetail.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frmCreateNewMeeting
        '
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtbMeetingDetail, Me.pnlHeader, Me.tabCtrlMainMenu})
        Me.Name = "frmCreateNewMeeting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Meeting"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Friend WithEvents tabFile As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tabMeeting As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents flpMeeting As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents btnDelete As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents txtStartDate As System.Windows.Forms.TextBox
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbStartTime As System.Windows.Forms.ComboBox
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents txtEndDate As System.Windows.Forms.TextBox
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbEndTime As System.Windows.Forms.ComboBox
    Friend WithEvents rtbMeetingDetail As System.Windows.Forms.RichTextBox
End Class
