<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotes))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNoteDate = New System.Windows.Forms.Label()
        Me.txtNoteText = New System.Windows.Forms.TextBox()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        resources.ApplyResources(Me.tlpMain, "tlpMain")
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.Controls.Add(Me.lblNoteDate, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtNoteText, 0, 0)
        Me.tlpMain.Name = "tlpMain"
        '
        'lblNoteDate
        '
        resources.ApplyResources(Me.lblNoteDate, "lblNoteDate")
        Me.lblNoteDate.Name = "lblNoteDate"
        '
        'txtNoteText
        '
        resources.ApplyResources(Me.txtNoteText, "txtNoteText")
        Me.txtNoteText.BackColor = System.Drawing.Color.Bisque
        Me.txtNoteText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNoteText.Name = "txtNoteText"
        '
        'frmNotes
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Bisque
        Me.Controls.Add(Me.tlpMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotes"
        Me.ShowIcon = False
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNoteDate As System.Windows.Forms.Label
    Friend WithEvents txtNoteText As System.Windows.Forms.TextBox
End Class
