' Stand-in for ComponentFactory.Krypton.Navigator (Krypton WinForms suite): KryptonPage on Panel, KryptonNavigator on Panel with a tab strip.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Navigator
    Public Enum NavigatorMode : BarRibbonTabGroup : End Enum
    Public Enum ButtonDisplay : Logic : Hide : End Enum
    Public Enum CloseButtonAction : None : End Enum
    Public Enum ContextButtonAction : None : End Enum

    Public Class NavigatorButton
        Public CloseButtonAction As CloseButtonAction, ContextButtonAction As ContextButtonAction, CloseButtonDisplay, ContextButtonDisplay As ButtonDisplay
        Public CloseButtonShortcut, ContextButtonShortcut, NextButtonShortcut, PreviousButtonShortcut As Keys
    End Class
    Public Class PaletteRibbonBack
        Public BackColor1, BackColor2, BackColor3, BackColor4, BackColor5 As Color
    End Class
    Public Class PaletteRibbonTab
        Public ReadOnly TabDraw As New PaletteRibbonBack
    End Class
    Public Class PalettePage
        Public ReadOnly RibbonTab As New PaletteRibbonTab
    End Class

    Public Class KryptonPageEventArgs
        Inherits EventArgs
        Public ReadOnly Item As KryptonPage, Index As Integer
        Public Sub New(page As KryptonPage, i As Integer)
            Item = page : Index = i
        End Sub
    End Class

    Public Class KryptonPage
        Inherits Panel
        Implements ISupportInitialize
        Private vis As Boolean = True
        Friend Owner As KryptonNavigator
        Public UniqueName As String, Flags As Integer, LastVisibleSet As Boolean, AutoHiddenSlideSize As Size
        Public ReadOnly StateCommon As New PalettePage, StateNormal As New PalettePage, StatePressed As New PalettePage, StateSelected As New PalettePage, StateTracking As New PalettePage
        ' Visible tells whether the page has a tab in its navigator; only the selected page is shown.
        Public Shadows Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(v As Boolean)
                vis = v
                If Owner IsNot Nothing Then Owner.Refresh2() Else MyBase.Visible = v
            End Set
        End Property
        Friend Sub Display(b As Boolean)
            MyBase.Visible = b
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Owner IsNot Nothing Then Owner.Refresh2()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of KryptonPage)
        Private ReadOnly o As KryptonNavigator
        Friend Sub New(owner As KryptonNavigator)
            o = owner
        End Sub
        Public Sub AddRange(a As KryptonPage())
            For Each p In a : Add(p) : Next
        End Sub
        Protected Overrides Sub InsertItem(i As Integer, p As KryptonPage)
            MyBase.InsertItem(i, p)
            p.Owner = o : p.Dock = DockStyle.Fill : p.Display(False) : o.Controls.Add(p) : p.BringToFront()
            o.Refresh2()
        End Sub
        Protected Overrides Sub RemoveItem(i As Integer)
            Dim p = Item(i)
            MyBase.RemoveItem(i)
            p.Owner = Nothing : o.Controls.Remove(p) : o.Refresh2()
        End Sub
    End Class

    Public Class KryptonNavigator
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly bar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = False}
        Private sel As KryptonPage
        Public ReadOnly Property Pages As KryptonPageCollection
        Public ReadOnly Property Button As New NavigatorButton
        Public Event Selected As EventHandler(Of KryptonPageEventArgs)
        Public Sub New()
            Pages = New KryptonPageCollection(Me)
            Controls.Add(bar)
        End Sub
        Public Property NavigatorMode As NavigatorMode
        Public Property SelectedPage As KryptonPage
            Get
                Return sel
            End Get
            Set(p As KryptonPage)
                If p Is sel OrElse (p IsNot Nothing AndAlso Not Pages.Contains(p)) Then Return
                sel = p
                For Each q In Pages : q.Display(q Is p) : Next
                Refresh2()
                If p IsNot Nothing Then RaiseEvent Selected(Me, New KryptonPageEventArgs(p, Pages.IndexOf(p)))
            End Set
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return If(sel Is Nothing, -1, Pages.IndexOf(sel))
            End Get
            Set(i As Integer)
                SelectedPage = If(i >= 0 And i < Pages.Count, Pages(i), Nothing)
            End Set
        End Property
        ' Keeps a visible page selected and rebuilds the tab strip from the visible pages.
        Friend Sub Refresh2()
            If sel Is Nothing OrElse Not sel.Visible OrElse Not Pages.Contains(sel) Then
                ' As Krypton: a hidden selected page gives way to the next visible page, else to the one before it.
                Dim i = Pages.IndexOf(sel)
                Dim p = Pages.Skip(i + 1).Concat(Pages.Take(Math.Max(i, 0)).Reverse()).FirstOrDefault(Function(q) q.Visible)
                If p IsNot sel AndAlso (p IsNot Nothing Or sel IsNot Nothing) Then SelectedPage = p : Return
            End If
            bar.Items.Clear()
            For Each p In Pages.Where(Function(q) q.Visible)
                Dim s = If(p Is sel, p.StateSelected, p.StateNormal), c = s.RibbonTab.TabDraw.BackColor1
                If c.IsEmpty Then c = p.StateCommon.RibbonTab.TabDraw.BackColor1
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is sel, .Tag = p}
                If Not c.IsEmpty Then b.BackColor = c : b.ForeColor = If(c.GetBrightness < 0.5, Color.White, Color.Black)
                AddHandler b.Click, Sub() SelectedPage = p
                bar.Items.Add(b)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
