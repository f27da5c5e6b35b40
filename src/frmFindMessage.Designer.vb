<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindMessage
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
        Me.lblFind = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnFindNow = New System.Windows.Forms.Button()
        Me.lstResults = New System.Windows.Forms.ListView()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblFind
        '
        Me.lblFind.Location = New System.Drawing.Point(12, 15)
        Me.lblFind.Size = New System.Drawing.Size(70, 20)
        Me.lblFind.Text = "Look for:"
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(88, 12)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(260, 20)
        '
        'btnFindNow
        '
        Me.btnFindNow.Location = New System.Drawing.Point(358, 10)
        Me.btnFindNow.Name = "btnFindNow"
        Me.btnFindNow.Size = New System.Drawing.Size(80, 25)
        Me.btnFindNow.Text = "Find Now"
        '
        'lstResults
        '
        Me.lstResults.Columns.Add("From", 150)
        Me.lstResults.Columns.Add("Subject", 250)
        Me.lstResults.FullRowSelect = True
        Me.lstResults.Location = New System.Drawing.Point(12, 45)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(426, 180)
        Me.lstResults.View = System.Windows.Forms.View.Details
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(363, 235)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.Text = "Close"
        '
        'frmFindMessage
        '
        Me.AcceptButton = Me.btnFindNow
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(450, 272)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFind, Me.txtFind, Me.btnFindNow, Me.lstResults, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindMessage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents btnFindNow As System.Windows.Forms.Button
    Friend WithEvents lstResults As System.Windows.Forms.ListView
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
