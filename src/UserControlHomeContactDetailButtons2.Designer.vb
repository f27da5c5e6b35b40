<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlHomeContactDetailButtons2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpHome_Contacts_Details = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHome_Contacts_Details_Info_Header = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info1 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info2 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info3 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info4 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info5 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'The header (the name) and the details; Info6 holds the ID and is not shown
        '
        Me.lblHome_Contacts_Details_Info_Header.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome_Contacts_Details_Info_Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblHome_Contacts_Details_Info_Header.Name = "lblHome_Contacts_Details_Info_Header"
        Me.lblHome_Contacts_Details_Info1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome_Contacts_Details_Info1.Name = "lblHome_Contacts_Details_Info1"
        Me.lblHome_Contacts_Details_Info2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome_Contacts_Details_Info2.Name = "lblHome_Contacts_Details_Info2"
        Me.lblHome_Contacts_Details_Info3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome_Contacts_Details_Info3.Name = "lblHome_Contacts_Details_Info3"
        Me.lblHome_Contacts_Details_Info4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome_Contacts_Details_Info4.Name = "lblHome_Contacts_Details_Info4"
        Me.lblHome_Contacts_Details_Info5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome_Contacts_Details_Info5.Name = "lblHome_Contacts_Details_Info5"
        Me.lblHome_Contacts_Details_Info6.Name = "lblHome_Contacts_Details_Info6"
        Me.lblHome_Contacts_Details_Info6.Visible = False
        Me.tlpHome_Contacts_Details.ColumnCount = 1
        Me.tlpHome_Contacts_Details.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHome_Contacts_Details_Info_Header, Me.lblHome_Contacts_Details_Info1, Me.lblHome_Contacts_Details_Info2, Me.lblHome_Contacts_Details_Info3, Me.lblHome_Contacts_Details_Info4, Me.lblHome_Contacts_Details_Info5, Me.lblHome_Contacts_Details_Info6})
        Me.tlpHome_Contacts_Details.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHome_Contacts_Details.Name = "tlpHome_Contacts_Details"
        Me.tlpHome_Contacts_Details.RowCount = 7
        '
        'UserControlHomeContactDetailButtons2
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.tlpHome_Contacts_Details)
        Me.Name = "UserControlHomeContactDetailButtons2"
        Me.Size = New System.Drawing.Size(250, 150)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpHome_Contacts_Details As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblHome_Contacts_Details_Info_Header As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info1 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info2 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info3 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info4 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info5 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info6 As System.Windows.Forms.Label
End Class
