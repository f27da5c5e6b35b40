' Stands in for Microsoft PowerPoint as the project drives it late bound (PowerPoint.Application): only the
' members the project calls. A presentation's slides (IDs, layouts, footers, slide numbers), shapes with their
' texts and fonts (as inherited from layout, master and presentation), theme name and slide size are read from
' the real .pptx, again once the candidate saved it. Nothing here changes it, so Saved stays msoTrue. Made visible,
' PowerPoint is the host's window (Office.HostWindow).
Namespace Global.Office.PowerPoint
    <Runtime.InteropServices.ProgId("PowerPoint.Application")>
    Public Class Application
        Public WindowState, Left, Top, Width, Height As Integer
        Public ReadOnly Presentations As New Presentations
        Friend Win As HostWindow
        Public Property Visible As Integer
            Get
                Return If(Win Is Nothing, 0, -1)
            End Get
            Set(value As Integer)
                If value <> 0 AndAlso Win Is Nothing Then Win = New HostWindow("PowerPoint", Function() Presentations.L.Select(Function(p) p.FullName), Sub(f) Presentations.Open(f), Sub(i, f) Presentations.L(i).SaveAs(f))
            End Set
        End Property
        Public Sub Activate()
        End Sub
        Public Sub Quit()
            Presentations.L.Clear()
            Win?.Close()
            Win = Nothing
        End Sub
    End Class

    Public Class Presentations
        Inherits Items(Of Presentation)
        ''' <summary>Opens the .pptx (or gives the presentation already open from that path).</summary>
        Public Function Open(FileName As Object, Optional [ReadOnly] As Object = Nothing, Optional Untitled As Object = Nothing, Optional WithWindow As Object = Nothing) As Presentation
            Dim p = L.FirstOrDefault(Function(x) String.Equals(x.FullName, CStr(FileName), StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then p = New Presentation(CStr(FileName)) : L.Add(p)
            Return p
        End Function
    End Class

    Public Class Presentation
        Inherits Pkg
        Public ReadOnly Saved As Integer = -1, PageSetup As New PageSetup, Slides As New Items(Of Slide)
        Public TemplateName As String
        Friend TextStyle As XElement
        Sub New(strPath As String)
            MyBase.New(strPath)
            Loaded()
        End Sub
        Protected Overrides Sub Loaded()
            Const P = "ppt/presentation.xml"
            Dim x = Root(P), z = x.Kid("sldSz")
            PageSetup.SlideOrientation = If(Val(z.Att("cy")) > Val(z.Att("cx")), 2, 1)
            TemplateName = RelRoot(Rel(P, RId(x.Kid("sldMasterIdLst").Kid("sldMasterId"))), "theme").Att("name")
            TextStyle = x.Kid("defaultTextStyle")
            Slides.L = New List(Of Slide)(x.Kid("sldIdLst").Kids("sldId").Select(Function(s) New Slide(Me, Rel(P, RId(s)), CInt(s.@id))))
        End Sub
    End Class

    Public Class PageSetup
        Public SlideOrientation As Integer
    End Class

    Public Class Slide
        Public ReadOnly SlideID, Layout As Integer, Shapes As Items(Of Shape), HeadersFooters As New HeadersFooters
        Friend Pres As Presentation, Lay, Mas As XElement
        Sub New(o As Presentation, strPart As String, intID As Integer)
            Pres = o
            SlideID = intID
            Dim l = o.Rel(strPart, "slideLayout")
            Lay = o.Root(l)
            Mas = o.RelRoot(l, "slideMaster")
            Layout = Array.IndexOf(Split("title tx twoColTx tbl txAndChart chartAndTx dgm chart txAndClipArt clipArtAndTx titleOnly blank txAndObj objAndTx objOnly obj txAndMedia mediaAndTx objOverTx txOverObj txAndTwoObj twoObjAndTx twoObjOverTx fourObj vertTx clipArtAndVertTx vertTitleAndTx vertTitleAndTxOverChart twoObj objAndTwoObj twoObjAndObj cust secHead twoTxTwoObj objTx picTx"), If(Lay.Att("type"), "cust")) + 1
            Shapes = New Items(Of Shape)(o.Root(strPart).Desc("spTree").First().Elements().Where(Function(e) Split("sp pic graphicFrame grpSp cxnSp").Contains(e.Name.LocalName)).Select(Function(e) New Shape(Me, e)))
            ' A slide shows its footer and number through its own placeholders of those types.
            Dim f = Shapes.L.FirstOrDefault(Function(s) Shape.PT(s.X) = "ftr")
            HeadersFooters.Footer = New HeaderFooter With {.Visible = If(f Is Nothing, 0, -1), .Text = If(f?.TextFrame.TextRange.Text, "")}
            HeadersFooters.SlideNumber = New HeaderFooter With {.Visible = If(Shapes.L.Any(Function(s) Shape.PT(s.X) = "sldNum"), -1, 0)}
        End Sub
    End Class

    Public Class HeadersFooters
        Public Footer, SlideNumber As HeaderFooter
    End Class
    Public Class HeaderFooter
        Public Visible As Integer, Text As String
    End Class

    Public Class Shape
        Public ReadOnly Name As String, HasTextFrame As Integer
        Friend X As XElement, Sl As Slide
        Sub New(s As Slide, e As XElement)
            Sl = s
            X = e
            Name = e.Desc("cNvPr").First().Att("name")
            HasTextFrame = If(e.Name.LocalName = "sp", -1, 0)
        End Sub
        Public ReadOnly Property TextFrame As Frame
            Get
                If HasTextFrame = 0 Then Throw New Runtime.InteropServices.COMException("This type of shape cannot have a text frame.")
                Return New Frame With {.TextRange = New TextRange With {.Sh = Me}}
            End Get
        End Property
        ''' <summary>A shape's placeholder element and type ("obj" when untyped); Nothing when it is no placeholder.</summary>
        Friend Shared Function Ph(e As XElement) As XElement
            Return e.Elements().FirstOrDefault().Kid("nvPr").Kid("ph")
        End Function
        Friend Shared Function PT(e As XElement) As String
            Return If(Ph(e) Is Nothing, Nothing, If(Ph(e).Att("type"), "obj"))
        End Function
        ''' <summary>A run's setting a: its own, else its level's default along the shape, the layout's and the
        ''' master's placeholder, the master's text styles and the presentation's.</summary>
        Friend Function Prop(r As XElement, p As XElement, a As String) As String
            Dim t = PT(X), m = If(t Like "*itle", "title", If(t = "obj" OrElse t = "subTitle", "body", t)), i = Ph(X).Att("idx")
            Dim l = If(t Is Nothing, Nothing, Sl.Lay.Desc("sp").FirstOrDefault(Function(e) PT(e) IsNot Nothing AndAlso If(i Is Nothing, PT(e) = t, Ph(e).Att("idx") = i)))
            Dim ms = If(t Is Nothing, Nothing, Sl.Mas.Desc("sp").FirstOrDefault(Function(e) PT(e) = m))
            Dim lv = "lvl" & (Val(p.Kid("pPr").Att("lvl")) + 1) & "pPr"
            Return If(r.Kid("rPr").Att(a), {X, l, ms}.Select(Function(e) e.Kid("txBody").Kid("lstStyle")).Concat({Sl.Mas.Kid("txStyles").Kid(If(m = "title", "titleStyle", If(m = "body", "bodyStyle", "otherStyle"))), Sl.Pres.TextStyle}).Select(Function(e) e.Kid(lv).Kid("defRPr").Att(a)).FirstOrDefault(Function(v) v IsNot Nothing))
        End Function
    End Class

    Public Class Frame
        Public TextRange As TextRange
    End Class

    Public Class TextRange
        Friend Sh As Shape
        ''' <summary>The paragraphs joined by Chr(13); a line break is Chr(11).</summary>
        Public ReadOnly Property Text As String
            Get
                Return String.Join(vbCr, Sh.X.Kid("txBody").Kids("p").Select(Function(p) String.Concat(p.Elements().Select(Function(e) If(e.Name.LocalName = "br", ChrW(11), e.Kid("t")?.Value)))))
            End Get
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return New Font(Sh)
            End Get
        End Property
    End Class

    ''' <summary>The font of a text's runs: Bold and Italic as MsoTriState, Size in points; a setting that differs
    ''' between runs gives msoTriStateMixed (-2).</summary>
    Public Class Font
        Public ReadOnly Bold, Italic, Size As Object
        Sub New(s As Shape)
            Dim rs = s.X.Kid("txBody").Kids("p").SelectMany(Function(p) p.Kids("r").Where(Function(r) r.Kid("t")?.Value <> "").Select(Function(r) {r, p})).ToList()
            If rs.Count = 0 Then rs.Add({Nothing, s.X.Kid("txBody").Kid("p")})
            Dim Uni = Function(f As Func(Of XElement(), Object)) As Object
                          Dim v = rs.Select(f).Distinct().ToList()
                          Return If(v.Count = 1, v(0), -2)
                      End Function
            Bold = Uni(Function(x) If(Split("1 true").Contains(s.Prop(x(0), x(1), "b")), -1, 0))
            Italic = Uni(Function(x) If(Split("1 true").Contains(s.Prop(x(0), x(1), "i")), -1, 0))
            Size = Uni(Function(x) CSng(Val(If(s.Prop(x(0), x(1), "sz"), "1800")) / 100))
        End Sub
    End Class
End Namespace
