<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlHomeContactDetailButtons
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlHomeContactDetailButtons))
        Me.PaletteCharUnaswerd = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.tlpUserControlHomeContactDetailButtons_Main = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpUserControlHomeContactDetailButtons_Sub = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelUserControlHomeContactDetailButtons_Sub = New System.Windows.Forms.Panel()
        Me.tlpCharSort = New System.Windows.Forms.TableLayoutPanel()
        Me.btnChar0 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar14 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar15 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar16 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar17 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar18 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnChar19 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ImageListArabicNormal = New System.Windows.Forms.ImageList(Me.components)
        Me.tlpUserControlHomeContactDetailButtons_Main.SuspendLayout()
        Me.tlpUserControlHomeContactDetailButtons_Sub.SuspendLayout()
        Me.PanelUserControlHomeContactDetailButtons_Sub.SuspendLayout()
        Me.tlpCharSort.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpUserControlHomeContactDetailButtons_Main
        '
        resources.ApplyResources(Me.tlpUserControlHomeContactDetailButtons_Main, "tlpUserControlHomeContactDetailButtons_Main")
        Me.tlpUserControlHomeContactDetailButtons_Main.Controls.Add(Me.tlpUserControlHomeContactDetailButtons_Sub, 0, 0)
        Me.tlpUserControlHomeContactDetailButtons_Main.Name = "tlpUserControlHomeContactDetailButtons_Main"
        '
        'tlpUserControlHomeContactDetailButtons_Sub
        '
        resources.ApplyResources(Me.tlpUserControlHomeContactDetailButtons_Sub, "tlpUserControlHomeContactDetailButtons_Sub")
        Me.tlpUserControlHomeContactDetailButtons_Sub.Controls.Add(Me.PanelUserControlHomeContactDetailButtons_Sub, 0, 0)
        Me.tlpUserControlHomeContactDetailButtons_Sub.Name = "tlpUserControlHomeContactDetailButtons_Sub"
        '
        'PanelUserControlHomeContactDetailButtons_Sub
        '
        Me.PanelUserControlHomeContactDetailButtons_Sub.Controls.Add(Me.tlpCharSort)
        resources.ApplyResources(Me.PanelUserControlHomeContactDetailButtons_Sub, "PanelUserControlHomeContactDetailButtons_Sub")
        Me.PanelUserControlHomeContactDetailButtons_Sub.Name = "PanelUserControlHomeContactDetailButtons_Sub"
        '
        'tlpCharSort
        '
        Me.tlpCharSort.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tlpCharSort, "tlpCharSort")
        Me.tlpCharSort.Controls.Add(Me.btnChar0, 0, 0)
        Me.tlpCharSort.Controls.Add(Me.btnChar1, 0, 1)
        Me.tlpCharSort.Controls.Add(Me.btnChar2, 0, 2)
        Me.tlpCharSort.Controls.Add(Me.btnChar3, 0, 3)
        Me.tlpCharSort.Controls.Add(Me.btnChar4, 0, 4)
        Me.tlpCharSort.Controls.Add(Me.btnChar5, 0, 5)
        Me.tlpCharSort.Controls.Add(Me.btnChar6, 0, 6)
        Me.tlpCharSort.Controls.Add(Me.btnChar7, 0, 7)
        Me.tlpCharSort.Controls.Add(Me.btnChar8, 0, 8)
        Me.tlpCharSort.Controls.Add(Me.btnChar9, 0, 9)
        Me.tlpCharSort.Controls.Add(Me.btnChar10, 0, 10)
        Me.tlpCharSort.Controls.Add(Me.btnChar11, 0, 11)
        Me.tlpCharSort.Controls.Add(Me.btnChar12, 0, 12)
        Me.tlpCharSort.Controls.Add(Me.btnChar13, 0, 13)
        Me.tlpCharSort.Controls.Add(Me.btnChar14, 0, 14)
        Me.tlpCharSort.Controls.Add(Me.btnChar15, 0, 15)
        Me.tlpCharSort.Controls.Add(Me.btnChar16, 0, 16)
        Me.tlpCharSort.Controls.Add(Me.btnChar17, 0, 17)
        Me.tlpCharSort.Controls.Add(Me.btnChar18, 0, 18)
        Me.tlpCharSort.Controls.Add(Me.btnChar19, 0, 19)
        Me.tlpCharSort.Name = "tlpCharSort"
        '
        'btnChar0
        '
        Me.btnChar0.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar0, "btnChar0")
        Me.btnChar0.Name = "btnChar0"
        Me.btnChar0.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar0.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar0.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar0.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar0.Values.Image = My.Resources.outlook_home_Contacts_Filter_0_ar
        Me.btnChar0.Values.Text = resources.GetString("btnChar0.Values.Text")
        '
        'btnChar1
        '
        Me.btnChar1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar1, "btnChar1")
        Me.btnChar1.Name = "btnChar1"
        Me.btnChar1.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar1.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar1.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar1.Values.Image = My.Resources.outlook_home_Contacts_Filter_1_ar
        Me.btnChar1.Values.Text = resources.GetString("btnChar1.Values.Text")
        '
        'btnChar2
        '
        Me.btnChar2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar2, "btnChar2")
        Me.btnChar2.Name = "btnChar2"
        Me.btnChar2.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar2.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar2.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar2.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar2.Values.Image = My.Resources.outlook_home_Contacts_Filter_2_ar
        Me.btnChar2.Values.Text = resources.GetString("btnChar2.Values.Text")
        '
        'btnChar3
        '
        Me.btnChar3.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar3, "btnChar3")
        Me.btnChar3.Name = "btnChar3"
        Me.btnChar3.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar3.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar3.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar3.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar3.Values.Image = My.Resources.outlook_home_Contacts_Filter_3_ar
        Me.btnChar3.Values.Text = resources.GetString("btnChar3.Values.Text")
        '
        'btnChar4
        '
        Me.btnChar4.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar4, "btnChar4")
        Me.btnChar4.Name = "btnChar4"
        Me.btnChar4.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar4.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar4.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar4.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar4.Values.Image = My.Resources.outlook_home_Contacts_Filter_4_ar
        Me.btnChar4.Values.Text = resources.GetString("btnChar4.Values.Text")
        '
        'btnChar5
        '
        Me.btnChar5.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar5, "btnChar5")
        Me.btnChar5.Name = "btnChar5"
        Me.btnChar5.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar5.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar5.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar5.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar5.Values.Image = My.Resources.outlook_home_Contacts_Filter_5_ar
        Me.btnChar5.Values.Text = resources.GetString("btnChar5.Values.Text")
        '
        'btnChar6
        '
        Me.btnChar6.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar6, "btnChar6")
        Me.btnChar6.Name = "btnChar6"
        Me.btnChar6.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar6.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar6.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar6.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar6.Values.Image = My.Resources.outlook_home_Contacts_Filter_6_ar
        Me.btnChar6.Values.Text = resources.GetString("btnChar6.Values.Text")
        '
        'btnChar7
        '
        Me.btnChar7.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar7, "btnChar7")
        Me.btnChar7.Name = "btnChar7"
        Me.btnChar7.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar7.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar7.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar7.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar7.Values.Image = My.Resources.outlook_home_Contacts_Filter_7_ar
        Me.btnChar7.Values.Text = resources.GetString("btnChar7.Values.Text")
        '
        'btnChar8
        '
        Me.btnChar8.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar8, "btnChar8")
        Me.btnChar8.Name = "btnChar8"
        Me.btnChar8.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar8.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar8.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar8.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar8.Values.Image = My.Resources.outlook_home_Contacts_Filter_8_ar
        Me.btnChar8.Values.Text = resources.GetString("btnChar8.Values.Text")
        '
        'btnChar9
        '
        Me.btnChar9.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar9, "btnChar9")
        Me.btnChar9.Name = "btnChar9"
        Me.btnChar9.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar9.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar9.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar9.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar9.Values.Image = My.Resources.outlook_home_Contacts_Filter_9_ar
        Me.btnChar9.Values.Text = resources.GetString("btnChar9.Values.Text")
        '
        'btnChar10
        '
        Me.btnChar10.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar10, "btnChar10")
        Me.btnChar10.Name = "btnChar10"
        Me.btnChar10.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar10.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar10.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar10.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar10.Values.Image = My.Resources.outlook_home_Contacts_Filter_10_ar
        Me.btnChar10.Values.Text = resources.GetString("btnChar10.Values.Text")
        '
        'btnChar11
        '
        Me.btnChar11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar11, "btnChar11")
        Me.btnChar11.Name = "btnChar11"
        Me.btnChar11.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar11.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar11.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar11.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar11.Values.Image = My.Resources.outlook_home_Contacts_Filter_11_ar
        Me.btnChar11.Values.Text = resources.GetString("btnChar11.Values.Text")
        '
        'btnChar12
        '
        Me.btnChar12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar12, "btnChar12")
        Me.btnChar12.Name = "btnChar12"
        Me.btnChar12.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar12.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar12.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar12.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar12.Values.Image = My.Resources.outlook_home_Contacts_Filter_12_ar
        Me.btnChar12.Values.Text = resources.GetString("btnChar12.Values.Text")
        '
        'btnChar13
        '
        Me.btnChar13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar13, "btnChar13")
        Me.btnChar13.Name = "btnChar13"
        Me.btnChar13.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar13.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar13.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar13.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar13.Values.Image = My.Resources.outlook_home_Contacts_Filter_13_ar
        Me.btnChar13.Values.Text = resources.GetString("btnChar13.Values.Text")
        '
        'btnChar14
        '
        Me.btnChar14.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar14, "btnChar14")
        Me.btnChar14.Name = "btnChar14"
        Me.btnChar14.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar14.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar14.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar14.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar14.Values.Image = My.Resources.outlook_home_Contacts_Filter_14_ar
        Me.btnChar14.Values.Text = resources.GetString("btnChar14.Values.Text")
        '
        'btnChar15
        '
        Me.btnChar15.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar15, "btnChar15")
        Me.btnChar15.Name = "btnChar15"
        Me.btnChar15.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar15.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar15.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar15.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar15.Values.Image = My.Resources.outlook_home_Contacts_Filter_15_ar
        Me.btnChar15.Values.Text = resources.GetString("btnChar15.Values.Text")
        '
        'btnChar16
        '
        Me.btnChar16.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar16, "btnChar16")
        Me.btnChar16.Name = "btnChar16"
        Me.btnChar16.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar16.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar16.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar16.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar16.Values.Image = My.Resources.outlook_home_Contacts_Filter_16_ar
        Me.btnChar16.Values.Text = resources.GetString("btnChar16.Values.Text")
        '
        'btnChar17
        '
        Me.btnChar17.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar17, "btnChar17")
        Me.btnChar17.Name = "btnChar17"
        Me.btnChar17.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar17.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar17.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar17.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar17.Values.Image = My.Resources.outlook_home_Contacts_Filter_17_ar
        Me.btnChar17.Values.Text = resources.GetString("btnChar17.Values.Text")
        '
        'btnChar18
        '
        Me.btnChar18.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar18, "btnChar18")
        Me.btnChar18.Name = "btnChar18"
        Me.btnChar18.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar18.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar18.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar18.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar18.Values.Image = My.Resources.outlook_home_Contacts_Filter_18_ar
        Me.btnChar18.Values.Text = resources.GetString("btnChar18.Values.Text")
        '
        'btnChar19
        '
        Me.btnChar19.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        resources.ApplyResources(Me.btnChar19, "btnChar19")
        Me.btnChar19.Name = "btnChar19"
        Me.btnChar19.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar19.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar19.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0)
        Me.btnChar19.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChar19.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnChar19.Values.Image = My.Resources.UserControl_Contact_Filter_img
        Me.btnChar19.Values.Text = resources.GetString("btnChar19.Values.Text")
        '
        'ImageListArabicNormal
        '
        Me.ImageListArabicNormal.ImageStream = CType(resources.GetObject("ImageListArabicNormal.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListArabicNormal.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListArabicNormal.Images.SetKeyName(0, "outlook_home_Contacts_Filter_0_ar.png")
        Me.ImageListArabicNormal.Images.SetKeyName(1, "outlook_home_Contacts_Filter_1_ar.png")
        Me.ImageListArabicNormal.Images.SetKeyName(2, "outlook_home_Contacts_Filter_2_ar.png")
        '
        'UserControlHomeContactDetailButtons
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tlpUserControlHomeContactDetailButtons_Main)
        Me.Name = "UserControlHomeContactDetailButtons"
        Me.tlpUserControlHomeContactDetailButtons_Main.ResumeLayout(False)
        Me.tlpUserControlHomeContactDetailButtons_Sub.ResumeLayout(False)
        Me.PanelUserControlHomeContactDetailButtons_Sub.ResumeLayout(False)
        Me.tlpCharSort.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PaletteCharUnaswerd As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents tlpUserControlHomeContactDetailButtons_Main As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpUserControlHomeContactDetailButtons_Sub As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelUserControlHomeContactDetailButtons_Sub As System.Windows.Forms.Panel
    Friend WithEvents ImageListArabicNormal As System.Windows.Forms.ImageList
    Friend WithEvents tlpCharSort As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnChar0 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar10 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar11 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar12 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar13 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar14 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar15 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar16 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar17 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar18 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnChar19 As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
