' Stands in for Microsoft Word as the project drives it late bound (CreateObject("Word.Application")): only the
' members the project calls. A document's paragraphs, fonts, text boxes and background are read from the real
' .docx, again once the candidate saved it; Close(SaveChanges:=True) writes a text set through Content back into it.
' CheckSpelling has no speller here and changes nothing. Made visible, Word is the host's window (Office.HostWindow).
Namespace Global.Office.Word
    <Runtime.InteropServices.ProgId("Word.Application")>
    Public Class Application
        Public WindowState, Left, Top, Width, Height As Integer
        Public ReadOnly Documents As New Documents With {.App = Me}
        Friend Active As Document, Win As HostWindow
        Public Property Visible As Boolean
            Get
                Return Win IsNot Nothing
            End Get
            Set(value As Boolean)
                If value AndAlso Win Is Nothing Then Win = New HostWindow("Word", Function() Documents.L.Select(Function(d) d.FullName), Sub(f) Documents.Open(f), Sub(i, f) Documents.L(i).SaveAs(f))
            End Set
        End Property
        Public ReadOnly Property ActiveDocument As Document
            Get
                If Active Is Nothing Then Throw New Runtime.InteropServices.COMException("This command is not available because no document is open.")
                Return Active
            End Get
        End Property
        Public Sub Activate()
        End Sub
        Public Sub Quit()
            Documents.L.Clear()
            Active = Nothing
            Win?.Close()
            Win = Nothing
        End Sub
    End Class

    Public Class Documents
        Inherits Items(Of Document)
        Friend App As Application
        ''' <summary>Opens the .docx (or gives the document already open from that path).</summary>
        Public Function Open(FileName As Object, Optional ConfirmConversions As Object = Nothing) As Document
            Dim d = If(L.FirstOrDefault(Function(x) String.Equals(x.FullName, CStr(FileName), StringComparison.OrdinalIgnoreCase)), New Document(Me, CStr(FileName)))
            d.Activate()
            Return d
        End Function
        Public Function Add() As Document
            Dim d As New Document(Me, Nothing)
            d.Activate()
            Return d
        End Function
    End Class

    Public Class Document
        Inherits Pkg
        Friend Docs As Documents, X, Styles, Theme As XElement, WordList As Items(Of Range)
        Sub New(o As Documents, strPath As String)
            MyBase.New(If(strPath, "Document" & (o.Count + 1)), strPath IsNot Nothing)
            Docs = o
            Loaded()
            o.L.Add(Me)
        End Sub
        Protected Overrides Sub Loaded()
            X = If(Root("word/document.xml"), XElement.Parse("<w:document xmlns:w='http://schemas.openxmlformats.org/wordprocessingml/2006/main'><w:body/></w:document>"))
            Styles = RelRoot("word/document.xml", "styles")
            Theme = RelRoot("word/document.xml", "theme")
            WordList = Nothing
        End Sub
        ''' <summary>The body's paragraphs (tables' too), not those inside text boxes.</summary>
        Friend Function Paras() As IEnumerable(Of XElement)
            Fresh()
            Return X.Kid("body").Desc("p").Where(Function(p) Not p.Ancestors().Any(Function(a) a.Name.LocalName = "txbxContent"))
        End Function
        Public ReadOnly Property Paragraphs As Items(Of Paragraph)
            Get
                Return New Items(Of Paragraph)(Paras().Select(Function(p) New Paragraph With {.D = Me, .P = p}))
            End Get
        End Property
        Public ReadOnly Property Content As Range
            Get
                Return New Range With {.D = Me}
            End Get
        End Property
        Public Function Range() As Range
            Return Content
        End Function
        ''' <summary>Word's words: a run of letters or of marks with the spaces after it; a paragraph mark alone.</summary>
        Public ReadOnly Property Words As Items(Of Range)
            Get
                Fresh()
                If WordList Is Nothing Then WordList = New Items(Of Range)(Text.RegularExpressions.Regex.Matches(Content.Text, "\r|(?:\d+[.,])*[\w']+[ \xA0]*|[^\w\s]+[ \xA0]*|[^\S\r]+").Cast(Of Text.RegularExpressions.Match).Select(Function(m) New Range With {.T = m.Value}))
                Return WordList
            End Get
        End Property
        ''' <summary>The floating shapes; text boxes are those DrawingML marks txBox.</summary>
        Public ReadOnly Property Shapes As Items(Of Shape)
            Get
                Fresh()
                Return New Items(Of Shape)(X.Desc("anchor").Select(Function(a) New Shape With {.Name = a.Desc("docPr").FirstOrDefault().Att("name"),
                    .Type = If(a.Desc("cNvSpPr").Any(Function(c) c.Att("txBox") = "1"), 17, If(a.Desc("pic").Any(), 13, 1)),
                    .TextFrame = New Frame With {.TextRange = New Range With {.T = String.Concat(a.Desc("txbxContent").FirstOrDefault().Desc("p").Select(Function(p) PText(p) & vbCr))}}}))
            End Get
        End Property
        Public ReadOnly Property Background As Shape
            Get
                Fresh()
                Dim b = X.Kid("background"), t = b.Kid("background").Kid("fill").Att("type"), c = b.Att("color")
                Dim f As New Fill With {.Visible = If(b Is Nothing, 0, -1), .Type = If(t Like "gradient*", 3, If(t = "tile", 4, If(t = "pattern", 2, If(t = "frame", 6, 1))))}
                f.ForeColor.ObjectThemeColor = Array.IndexOf(Split("dark1 light1 dark2 light2 accent1 accent2 accent3 accent4 accent5 accent6 hyperlink followedHyperlink background1 text1 background2 text2"), b.Att("themeColor"))
                If c IsNot Nothing AndAlso c <> "auto" Then f.ForeColor.RGB = BGR(c)
                Return New Shape With {.Fill = f}
            End Get
        End Property
        Public Sub Activate()
            Docs.App.Active = Me
        End Sub
        Public Sub CheckSpelling()
        End Sub
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If CBool(SaveChanges) AndAlso Parts.Count > 0 Then
                Using z As New IO.Compression.ZipArchive(IO.File.Open(FullName, IO.FileMode.Open), IO.Compression.ZipArchiveMode.Update)
                    z.GetEntry("word/document.xml").Delete()
                    Using s = z.CreateEntry("word/document.xml").Open()
                        X.Save(s)
                    End Using
                End Using
            End If
            Docs.L.Remove(Me)
            If Docs.App.Active Is Me Then Docs.App.Active = Docs.L.LastOrDefault()
        End Sub
        ''' <summary>Replaces the body's text: one plain paragraph for each line.</summary>
        Friend Sub SetText(strText As String)
            Dim b = X.Kid("body"), w = b.Name.Namespace
            WordList = Nothing
            b.Elements().Where(Function(e) e.Name.LocalName <> "sectPr").Remove()
            b.AddFirst(strText.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr).Split(ChrW(13)).Select(Function(s) New XElement(w + "p", New XElement(w + "r", New XElement(w + "t", New XAttribute(XNamespace.Xml + "space", "preserve"), s)))))
        End Sub
        Friend Shared Function Runs(p As XElement) As IEnumerable(Of XElement)
            Return p.Desc("r").Where(Function(r) r.Ancestors().First(Function(a) a.Name.LocalName = "p") Is p)
        End Function
        Friend Shared Function RText(r As XElement) As String
            Return String.Concat(r.Elements().Select(Function(e) If(e.Name.LocalName = "t", e.Value, If(e.Name.LocalName = "tab", vbTab, If(e.Name.LocalName = "br", ChrW(11), "")))))
        End Function
        Friend Shared Function PText(p As XElement) As String
            Return String.Concat(Runs(p).Select(AddressOf RText))
        End Function
        ''' <summary>A style and those it is based on; with no Id, the default paragraph style if bolDefault.</summary>
        Private Function SChain(strId As String, Optional bolDefault As Boolean = False) As List(Of XElement)
            Dim r As New List(Of XElement), all = Styles.Kids("style")
            Dim s = all.FirstOrDefault(Function(x) If(strId Is Nothing, bolDefault AndAlso x.Att("type") = "paragraph" AndAlso x.Att("default") = "1", x.Att("styleId") = strId))
            While s IsNot Nothing AndAlso r.Count < 20
                r.Add(s)
                Dim b = s.Kid("basedOn").Att("val")
                s = all.FirstOrDefault(Function(x) b IsNot Nothing AndAlso x.Att("styleId") = b)
            End While
            Return r
        End Function
        ''' <summary>The first setting of element n (its attribute among a, in that order; a toggle without val is "1")
        ''' along: the run's own properties, its character style, the paragraph style, the document defaults.</summary>
        Friend Function Prop(rPr As XElement, p As XElement, bolRun As Boolean, n As String, ParamArray a() As String) As XAttribute
            Dim k = If(bolRun, "rPr", "pPr"), pStyle = p.Kid("pPr").Kid("pStyle").Att("val")
            Dim ls = {If(bolRun, rPr, p.Kid("pPr"))}.Concat(If(bolRun, SChain(rPr.Kid("rStyle").Att("val")), New List(Of XElement)).Concat(SChain(pStyle, True)).Select(Function(s) s.Kid(k))).Concat({Styles.Kid("docDefaults").Kid(k & "Default").Kid(k)})
            If a.Length = 0 Then a = {"val"}
            For Each e In ls.Select(Function(x) x.Kid(n)).Where(Function(x) x IsNot Nothing)
                Dim x = a.Select(Function(t) e.Attributes().FirstOrDefault(Function(y) y.Name.LocalName = t)).FirstOrDefault(Function(y) y IsNot Nothing)
                If x IsNot Nothing OrElse a(0) = "val" Then Return If(x, New XAttribute("val", "1"))
            Next
            Return Nothing
        End Function
        Friend Function FontName(x As XAttribute) As String
            If x Is Nothing OrElse x.Name.LocalName = "ascii" Then Return x?.Value
            Return Theme.Desc(If(x.Value.StartsWith("major"), "majorFont", "minorFont")).FirstOrDefault().Kid("latin").Att("typeface")
        End Function
    End Class

    Public Class Paragraph
        Friend D As Document, P As XElement
        Public ReadOnly Property Range As Range
            Get
                Return New Range With {.D = D, .Ps = {P}}
            End Get
        End Property
        Public ReadOnly Property Alignment As Integer
            Get
                Return Array.IndexOf({"center", "right", "both", "distribute"}, If(D.Prop(Nothing, P, False, "jc")?.Value, "").Replace("end", "right")) + 1
            End Get
        End Property
    End Class

    ''' <summary>The whole document (Content, whose Text can be set), one paragraph, or a fixed text (a word, a text
    ''' box's text).</summary>
    Public Class Range
        Friend D As Document, Ps As IEnumerable(Of XElement), T As String
        Public Property Text As String
            Get
                Return If(T, String.Concat(If(Ps, D.Paras()).Select(Function(p) Document.PText(p) & vbCr)))
            End Get
            Set(value As String)
                D.SetText(value)
            End Set
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return New Font(D, If(Ps, D.Paras()))
            End Get
        End Property
    End Class

    ''' <summary>The font of a range's text runs (an empty paragraph: of its mark). A property that differs between
    ''' runs gives Word's undefined value (9999999, a name "", a reflection type mixed).</summary>
    Public Class Font
        Private D As Document, Rs As List(Of XElement())
        Sub New(o As Document, ps As IEnumerable(Of XElement))
            D = o
            Rs = ps.SelectMany(Function(p) Document.Runs(p).Where(Function(r) Document.RText(r) <> "").Select(Function(r) {r.Kid("rPr"), p})).ToList()
            If Rs.Count = 0 Then Rs = ps.Select(Function(p) {p.Kid("pPr").Kid("rPr"), p}).ToList()
        End Sub
        Private Function Uni(f As Func(Of XElement, XElement, Object), oMixed As Object) As Object
            Dim v = Rs.Select(Function(x) f(x(0), x(1))).Distinct().ToList()
            Return If(v.Count = 1, v(0), oMixed)
        End Function
        Private Function Toggle(n As String) As Object
            Return Uni(Function(r, p) If(Split("0 false off").Contains(If(D.Prop(r, p, True, n)?.Value, "0")), 0, -1), 9999999)
        End Function
        Public ReadOnly Property Bold As Object
            Get
                Return Toggle("b")
            End Get
        End Property
        Public ReadOnly Property Italic As Object
            Get
                Return Toggle("i")
            End Get
        End Property
        Public ReadOnly Property Name As Object
            Get
                Return Uni(Function(r, p) D.FontName(D.Prop(r, p, True, "rFonts", "asciiTheme", "ascii")), "")
            End Get
        End Property
        Public ReadOnly Property SizeBi As Object
            Get
                Return Uni(Function(r, p) Val(If(D.Prop(r, p, True, "szCs")?.Value, "20")) / 2, 9999999)
            End Get
        End Property
        Public ReadOnly Property Reflection As Shape
            Get
                Return New Shape With {.Type = Uni(Function(r, p) If(D.Prop(r, p, True, "reflection") Is Nothing, 0, 1), -2)}
            End Get
        End Property
    End Class

    ''' <summary>A floating shape, the document's background (Fill) or a reflection (Type).</summary>
    Public Class Shape
        Public Name As String, Type As Integer, TextFrame As Frame, Fill As Fill
    End Class
    Public Class Frame
        Public TextRange As Range
    End Class
    Public Class Fill
        Public ForeColor As New ColorFormat, Visible, Type As Integer
    End Class
    Public Class ColorFormat
        Public RGB, ObjectThemeColor As Integer
    End Class
End Namespace
