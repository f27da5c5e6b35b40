<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateContactsName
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblFirst = New System.Windows.Forms.Label()
        Me.txtFirst = New System.Windows.Forms.TextBox()
        Me.lblMiddle = New System.Windows.Forms.Label()
        Me.txtMiddle = New System.Windows.Forms.TextBox()
        Me.lblLast = New System.Windows.Forms.Label()
        Me.txtLast = New System.Windows.Forms.TextBox()
        Me.lblSubSequent = New System.Windows.Forms.Label()
        Me.txtSubSequent = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(200, 15)
        Me.lblTitle.Text = "اللقب:"
        Me.txtTitle.Location = New System.Drawing.Point(12, 12)
        Me.txtTitle.Size = New System.Drawing.Size(180, 20)
        '
        'lblFirst
        '
        Me.lblFirst.Location = New System.Drawing.Point(200, 42)
        Me.lblFirst.Text = "الاسم الأول:"
        Me.txtFirst.Location = New System.Drawing.Point(12, 39)
        Me.txtFirst.Size = New System.Drawing.Size(180, 20)
        '
        'lblMiddle
        '
        Me.lblMiddle.Location = New System.Drawing.Point(200, 69)
        Me.lblMiddle.Text = "الاسم الأوسط:"
        Me.txtMiddle.Location = New System.Drawing.Point(12, 66)
        Me.txtMiddle.Size = New System.Drawing.Size(180, 20)
        '
        'lblLast
        '
        Me.lblLast.Location = New System.Drawing.Point(200, 96)
        Me.lblLast.Text = "اسم العائلة:"
        Me.txtLast.Location = New System.Drawing.Point(12, 93)
        Me.txtLast.Size = New System.Drawing.Size(180, 20)
        '
        'lblSubSequent
        '
        Me.lblSubSequent.Location = New System.Drawing.Point(200, 123)
        Me.lblSubSequent.Text = "اللاحقة:"
        Me.txtSubSequent.Location = New System.Drawing.Point(12, 120)
        Me.txtSubSequent.Size = New System.Drawing.Size(180, 20)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(126, 155)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 25)
        Me.btnOK.Text = "موافق"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(212, 155)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 25)
        Me.btnCancel.Text = "إلغاء الأمر"
        '
        'frmCreateContactsName
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 192)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTitle, Me.txtTitle, Me.lblFirst, Me.txtFirst, Me.lblMiddle, Me.txtMiddle, Me.lblLast, Me.txtLast, Me.lblSubSequent, Me.txtSubSequent, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreateContactsName"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "الاسم الكامل"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblFirst As System.Windows.Forms.Label
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents lblMiddle As System.Windows.Forms.Label
    Friend WithEvents txtMiddle As System.Windows.Forms.TextBox
    Friend WithEvents lblLast As System.Windows.Forms.Label
    Friend WithEvents txtLast As System.Windows.Forms.TextBox
    Friend WithEvents lblSubSequent As System.Windows.Forms.Label
    Friend WithEvents txtSubSequent As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
