' Stand-in for ComponentFactory.Krypton.Toolkit (Krypton WinForms suite): WinForms controls with the Krypton members AlbeTia uses.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit
    Public Enum ButtonStyle : Standalone : LowProfile : Cluster : NavigatorMini : End Enum
    Public Enum PaletteRelativeAlign : Inherit : Near : Center : Far : End Enum
    Public Enum InheritBool : Inherit : [True] : [False] : End Enum
    <Flags> Public Enum PaletteDrawBorders : None = 0 : Top = 1 : Bottom = 2 : TopBottom = 3 : Left = 4 : Right = 8 : Inherit = 16 : End Enum
    Public Enum VisualOrientation : Bottom : Left : End Enum
    Public Enum SeparatorStyle : LowProfile : End Enum
    Public Enum PaletteModeManager : ProfessionalOffice2003 : End Enum

    Public Class PaletteBack
        Public Color1, Color2 As Color, Draw As InheritBool, Image As Image
    End Class
    Public Class PaletteBorder
        Public Color1, Color2 As Color, DrawBorders As PaletteDrawBorders = PaletteDrawBorders.Inherit, Width As Integer = -1
    End Class
    Public Class PaletteText
        Public Font As Font, Color1, Color2 As Color, TextH, TextV, MultiLineH As PaletteRelativeAlign, MultiLine As InheritBool
    End Class
    Public Class PaletteImage
        Public ImageH, ImageV As PaletteRelativeAlign
    End Class
    Public Class PaletteContent
        Public ReadOnly ShortText As New PaletteText, LongText As New PaletteText, Image As New PaletteImage
        Public Padding As New Padding(-1)
    End Class
    Public Class PaletteTriple
        Public ReadOnly Back As New PaletteBack, Border As New PaletteBorder, Content As New PaletteContent
    End Class
    Public Class PaletteForm
        Public ReadOnly Header As New PaletteTriple
    End Class

    ' Values.Text and Values.Image are the owner control's Text and Image.
    Public Class ButtonValues
        Private ReadOnly o As Object
        Public ExtraText As String, ImageTransparentColor As Color
        Public Sub New(owner As Object)
            o = owner
        End Sub
        Public Property Text As String
            Get
                Return o.Text
            End Get
            Set(v As String)
                o.Text = v
            End Set
        End Property
        Public Property Image As Image
            Get
                Return o.Image
            End Get
            Set(v As Image)
                o.Image = v
            End Set
        End Property
    End Class

    Public Class ColorEventArgs
        Inherits EventArgs
        Public ReadOnly Color As Color
        Public Sub New(c As Color)
            Color = c
        End Sub
    End Class

    Public Class KryptonForm
        Inherits Form
        Public ReadOnly StateCommon As New PaletteForm
        Public Property TextExtra As String
    End Class

    Public Class KryptonButton
        Inherits Button
        Private bs As ButtonStyle, hot, down As Boolean
        Public ReadOnly Property Values As New ButtonValues(Me)
        Public ReadOnly StateCommon As New PaletteTriple, StateNormal As New PaletteTriple, StatePressed As New PaletteTriple, StateTracking As New PaletteTriple
        Public ReadOnly StateCheckedNormal As New PaletteTriple, StateCheckedPressed As New PaletteTriple, StateCheckedTracking As New PaletteTriple
        Protected chk As Boolean
        Public Sub New()
            FlatStyle = FlatStyle.Flat
            TextImageRelation = TextImageRelation.ImageBeforeText
            BackgroundImageLayout = ImageLayout.Stretch
        End Sub
        Public Property ButtonStyle As ButtonStyle
            Get
                Return bs
            End Get
            Set(v As ButtonStyle)
                bs = v : Sync()
            End Set
        End Property
        ' Puts the colours, font, image and alignment of the current state (checked, pressed, tracking) on the WinForms button.
        Protected Sub Sync()
            Dim l As New List(Of PaletteTriple)
            If chk Then
                If down Then l.Add(StateCheckedPressed)
                If hot Then l.Add(StateCheckedTracking)
                l.Add(StateCheckedNormal)
            Else
                If down Then l.Add(StatePressed)
                If hot Then l.Add(StateTracking)
            End If
            l.Add(StateNormal) : l.Add(StateCommon)
            Dim back = l.Select(Function(s) s.Back.Color1).FirstOrDefault(Function(c) Not c.IsEmpty)
            Dim fore = l.Select(Function(s) s.Content.ShortText.Color1).FirstOrDefault(Function(c) Not c.IsEmpty)
            BackColor = If(Not back.IsEmpty, back, If(chk Or down, Color.FromArgb(252, 216, 130), If(hot, Color.FromArgb(255, 236, 180), If(bs = ButtonStyle.LowProfile, Color.Transparent, SystemColors.Control))))
            ForeColor = If(fore.IsEmpty, SystemColors.ControlText, fore)
            FlatAppearance.MouseOverBackColor = BackColor : FlatAppearance.MouseDownBackColor = BackColor
            BackgroundImage = l.Select(Function(s) s.Back.Image).FirstOrDefault(Function(i) i IsNot Nothing)
            Dim f = l.Select(Function(s) s.Content.ShortText.Font).FirstOrDefault(Function(i) i IsNot Nothing)
            If f IsNot Nothing Then Font = f
            Dim w = l.Select(Function(s) s.Border.Width).FirstOrDefault(Function(i) i >= 0)
            FlatAppearance.BorderSize = If(l.Any(Function(s) s.Border.Width >= 0), w, If(bs = ButtonStyle.LowProfile, 0, 1))
            TextAlign = Align(l.Select(Function(s) s.Content.ShortText.TextH).FirstOrDefault(Function(a) a > 0), l.Select(Function(s) s.Content.ShortText.TextV).FirstOrDefault(Function(a) a > 0))
            ImageAlign = Align(l.Select(Function(s) s.Content.Image.ImageH).FirstOrDefault(Function(a) a > 0), l.Select(Function(s) s.Content.Image.ImageV).FirstOrDefault(Function(a) a > 0))
            Dim p = l.Select(Function(s) s.Content.Padding).FirstOrDefault(Function(i) i.All <> -1)
            If p.All <> -1 Then Padding = New Padding(Math.Max(0, p.Left), Math.Max(0, p.Top), Math.Max(0, p.Right), Math.Max(0, p.Bottom))
        End Sub
        Private Shared Function Align(h As PaletteRelativeAlign, v As PaletteRelativeAlign) As ContentAlignment
            Return CType(1 << (4 * If(v = 0, 1, v - 1) + If(h = 0, 1, h - 1)), ContentAlignment)
        End Function
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl() : Sync()
        End Sub
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            hot = True : Sync() : MyBase.OnMouseEnter(e)
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            hot = False : down = False : Sync() : MyBase.OnMouseLeave(e)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            down = True : Sync() : MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            down = False : Sync() : MyBase.OnMouseUp(e)
        End Sub
    End Class

    Public Class KryptonCheckButton
        Inherits KryptonButton
        Public Property Checked As Boolean
            Get
                Return chk
            End Get
            Set(v As Boolean)
                chk = v : Sync()
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not chk : MyBase.OnClick(e)
        End Sub
    End Class

    Public Class KryptonDropButton
        Inherits KryptonButton
        Public Property DropDownPosition As VisualOrientation
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If ContextMenuStrip IsNot Nothing Then ContextMenuStrip.Show(Me, 0, Height)
        End Sub
    End Class

    ' The right 14 pixels drop down a colour choice; the rest clicks. A bar shows SelectedColor.
    Public Class KryptonColorButton
        Inherits KryptonButton
        Private sc As Color = Color.Red, drop As Boolean
        Public Event SelectedColorChanged As EventHandler(Of ColorEventArgs)
        Public Property SelectedColor As Color
            Get
                Return sc
            End Get
            Set(v As Color)
                If sc = v Then Return
                sc = v : Invalidate() : RaiseEvent SelectedColorChanged(Me, New ColorEventArgs(v))
            End Set
        End Property
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            drop = e.X >= Width - 14 : MyBase.OnMouseUp(e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            If Not drop Then MyBase.OnClick(e) : Return
            drop = False
            Using d As New ColorDialog With {.Color = sc}
                If d.ShowDialog(Me) = DialogResult.OK Then SelectedColor = d.Color
            End Using
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using b As New SolidBrush(sc)
                e.Graphics.FillRectangle(b, 3, Height - 7, Width - 20, 4)
            End Using
            e.Graphics.FillPolygon(Brushes.Black, {New Point(Width - 11, Height \ 2 - 1), New Point(Width - 4, Height \ 2 - 1), New Point(Width - 8, Height \ 2 + 3)})
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label
        Public ReadOnly Property Values As New ButtonValues(Me)
    End Class

    Public Class KryptonSeparator
        Inherits Control
        Implements ISupportInitialize
        Public Property SeparatorStyle As SeparatorStyle
        Public ReadOnly StateCommon As New PaletteTriple
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If StateCommon.Back.Color1.IsEmpty Then MyBase.OnPaintBackground(e) Else e.Graphics.Clear(StateCommon.Back.Color1)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
    End Class
    Public Class KryptonDataGridView
        Inherits DataGridView
    End Class
    Public Class KryptonMonthCalendar
        Inherits MonthCalendar
    End Class

    Public Class KryptonManager
        Inherits Component
        Public Property GlobalPaletteMode As PaletteModeManager
        Public ReadOnly GlobalStrings As New GlobalStrings
        Public Sub New(c As IContainer)
            c.Add(Me)
        End Sub
    End Class
    Public Class GlobalStrings
        Public Abort, Cancel, Close, Ignore, No, OK, Retry, Today, Yes As String
    End Class
    Public Class KryptonPalette
        Inherits Component
        Public Sub New(c As IContainer)
            c.Add(Me)
        End Sub
    End Class
    Public Class ButtonSpecAny
        Inherits Component
        Public Event Click As EventHandler
    End Class

    Public Class KryptonContextMenuItemBase
        Inherits Component
    End Class
    Public Class KryptonContextMenuCollection
        Inherits System.Collections.ObjectModel.Collection(Of KryptonContextMenuItemBase)
        Public Sub AddRange(a As KryptonContextMenuItemBase())
            For Each i In a : Add(i) : Next
        End Sub
    End Class
    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Items As New KryptonContextMenuCollection
    End Class
    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItems
    End Class
    Public Class KryptonContextMenuImageSelect
        Inherits KryptonContextMenuItemBase
    End Class
    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase
    End Class
    Public Class KryptonContextMenuSeparator
        Inherits KryptonContextMenuItemBase
    End Class
    Public Class KryptonContextMenuMonthCalendar
        Inherits KryptonContextMenuItemBase
        Public SelectionStart, SelectionEnd, TodayDate As Date
    End Class
End Namespace
