<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlHomeContactDetailButtons2_En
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlHomeContactDetailButtons2_En))
        Me.tlpHome_Contacts_Details = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpHome_Contacts_Details_Info = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHome_Contacts_Details_Info6 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info1 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info2 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info3 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info4 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info5 = New System.Windows.Forms.Label()
        Me.lblHome_Contacts_Details_Info_Header = New System.Windows.Forms.Label()
        Me.tlpHome_Contacts_Details.SuspendLayout()
        Me.tlpHome_Contacts_Details_Info.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpHome_Contacts_Details
        '
        Me.tlpHome_Contacts_Details.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tlpHome_Contacts_Details, "tlpHome_Contacts_Details")
        Me.tlpHome_Contacts_Details.Controls.Add(Me.tlpHome_Contacts_Details_Info, 0, 1)
        Me.tlpHome_Contacts_Details.Controls.Add(Me.lblHome_Contacts_Details_Info_Header, 0, 0)
        Me.tlpHome_Contacts_Details.Name = "tlpHome_Contacts_Details"
        '
        'tlpHome_Contacts_Details_Info
        '
        resources.ApplyResources(Me.tlpHome_Contacts_Details_Info, "tlpHome_Contacts_Details_Info")
        Me.tlpHome_Contacts_Details_Info.Controls.Add(Me.lblHome_Contacts_Details_Info6, 0, 5)
        Me.tlpHome_Contacts_Details_Info.Controls.Add(Me.lblHome_Contacts_Details_Info1, 0, 0)
        Me.tlpHome_Contacts_Details_Info.Controls.Add(Me.lblHome_Contacts_Details_Info2, 0, 1)
        Me.tlpHome_Contacts_Details_Info.Controls.Add(Me.lblHome_Contacts_Details_Info3, 0, 2)
        Me.tlpHome_Contacts_Details_Info.Controls.Add(Me.lblHome_Contacts_Details_Info4, 0, 3)
        Me.tlpHome_Contacts_Details_Info.Controls.Add(Me.lblHome_Contacts_Details_Info5, 0, 4)
        Me.tlpHome_Contacts_Details_Info.Name = "tlpHome_Contacts_Details_Info"
        '
        'lblHome_Contacts_Details_Info6
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info6, "lblHome_Contacts_Details_Info6")
        Me.lblHome_Contacts_Details_Info6.Name = "lblHome_Contacts_Details_Info6"
        '
        'lblHome_Contacts_Details_Info1
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info1, "lblHome_Contacts_Details_Info1")
        Me.lblHome_Contacts_Details_Info1.Name = "lblHome_Contacts_Details_Info1"
        '
        'lblHome_Contacts_Details_Info2
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info2, "lblHome_Contacts_Details_Info2")
        Me.lblHome_Contacts_Details_Info2.Name = "lblHome_Contacts_Details_Info2"
        '
        'lblHome_Contacts_Details_Info3
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info3, "lblHome_Contacts_Details_Info3")
        Me.lblHome_Contacts_Details_Info3.Name = "lblHome_Contacts_Details_Info3"
        '
        'lblHome_Contacts_Details_Info4
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info4, "lblHome_Contacts_Details_Info4")
        Me.lblHome_Contacts_Details_Info4.Name = "lblHome_Contacts_Details_Info4"
        '
        'lblHome_Contacts_Details_Info5
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info5, "lblHome_Contacts_Details_Info5")
        Me.lblHome_Contacts_Details_Info5.Name = "lblHome_Contacts_Details_Info5"
        '
        'lblHome_Contacts_Details_Info_Header
        '
        resources.ApplyResources(Me.lblHome_Contacts_Details_Info_Header, "lblHome_Contacts_Details_Info_Header")
        Me.lblHome_Contacts_Details_Info_Header.Name = "lblHome_Contacts_Details_Info_Header"
        '
        'UserControlHomeContactDetailButtons2_En
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.outlook_home_Contacts_toolbar_Embty_bg_Detail_En
        Me.Controls.Add(Me.tlpHome_Contacts_Details)
        Me.Name = "UserControlHomeContactDetailButtons2_En"
        Me.tlpHome_Contacts_Details.ResumeLayout(False)
        Me.tlpHome_Contacts_Details.PerformLayout()
        Me.tlpHome_Contacts_Details_Info.ResumeLayout(False)
        Me.tlpHome_Contacts_Details_Info.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpHome_Contacts_Details As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpHome_Contacts_Details_Info As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblHome_Contacts_Details_Info1 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info6 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info2 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info3 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info4 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info5 As System.Windows.Forms.Label
    Friend WithEvents lblHome_Contacts_Details_Info_Header As System.Windows.Forms.Label
End Class
