' Stands in for Microsoft Excel as the project drives it late bound (CreateObject("Excel.Application")): only
' the members the project calls. A workbook's sheets, cell values, formulas (a shared formula spelled out for
' each of its cells), number formats and fonts are read from the real .xlsx, again once the candidate saved it. A
' range of several cells reads as its first cell. Made visible, Excel is the host's window (Office.HostWindow).
Namespace Global.Office.Excel
    <Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public WindowState, Left, Top, Width, Height As Integer
        Public ReadOnly Workbooks As New Workbooks With {.App = Me}
        Friend Active As Workbook, Win As HostWindow
        Public Property Visible As Boolean
            Get
                Return Win IsNot Nothing
            End Get
            Set(value As Boolean)
                If value AndAlso Win Is Nothing Then Win = New HostWindow("Excel", Function() Workbooks.L.Select(Function(b) b.FullName), Sub(f) Workbooks.Open(f), Sub(i, f) Workbooks.L(i).SaveAs(f))
            End Set
        End Property
        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Active
            End Get
        End Property
        Public ReadOnly Property ActiveWindow As Window
            Get
                Return Active?.Win
            End Get
        End Property
        Public Sub Quit()
            Workbooks.L.Clear()
            Active = Nothing
            Win?.Close()
            Win = Nothing
        End Sub
    End Class

    Public Class Window
        Public WindowState As Integer
        Public Sub Activate()
        End Sub
    End Class

    Public Class Workbooks
        Inherits Items(Of Workbook)
        Friend App As Application
        ''' <summary>Opens the .xlsx (or gives the workbook already open from that path).</summary>
        Public Function Open(Filename As Object) As Workbook
            Dim b = If(L.FirstOrDefault(Function(x) String.Equals(x.FullName, CStr(Filename), StringComparison.OrdinalIgnoreCase)), New Workbook(Me, CStr(Filename)))
            b.Activate()
            Return b
        End Function
    End Class

    Public Class Workbook
        Inherits Pkg
        ' Excel's 56 standard colours (ColorIndex 1 to 56), RRGGBB.
        Const PAL = "000000FFFFFFFF000000FF000000FFFFFF00FF00FF00FFFF800000008000000080808000800080008080C0C0C08080809999FF993366FFFFCCCCFFFF660066FF80800066CCCCCCFF000080FF00FFFFFF0000FFFF800080800000008080" &
            "0000FF00CCFFCCFFFFCCFFCCFFFF9999CCFFFF99CCCC99FFFFCC993366FF33CCCC99CC00FFCC00FF9900FF6600666699969696003366339966003300333300993300993366333399333333"
        Friend Books As Workbooks, Win As New Window, SS As List(Of String), Xfs, Fonts As List(Of XElement), Fmts, Theme As XElement
        Private ReadOnly Sheets As New Items(Of Worksheet)
        Sub New(o As Workbooks, strPath As String)
            MyBase.New(strPath)
            Books = o
            Loaded()
            o.L.Add(Me)
        End Sub
        ''' <summary>Reads the workbook's parts; a sheet the program already holds (by its sheetId) is read again in place.</summary>
        Protected Overrides Sub Loaded()
            Const B = "xl/workbook.xml"
            SS = RelRoot(B, "sharedStrings").Kids("si").Select(Function(x) String.Concat(x.Desc("t").Where(Function(t) t.Parent.Name.LocalName <> "rPh").Select(Function(t) t.Value))).ToList()
            Dim st = RelRoot(B, "styles")
            Xfs = st.Kid("cellXfs").Kids("xf").ToList()
            Fonts = st.Kid("fonts").Kids("font").ToList()
            Fmts = st.Kid("numFmts")
            Theme = RelRoot(B, "theme")
            Sheets.L = Root(B).Kid("sheets").Kids("sheet").Select(Function(s) If(Sheets.L.FirstOrDefault(Function(w) w.Id = s.Att("sheetId")), New Worksheet With {.Book = Me, .Id = s.Att("sheetId")}).Read(s.Att("name"), RelRoot(B, RId(s)))).ToList()
        End Sub
        Public ReadOnly Property Worksheets As Items(Of Worksheet)
            Get
                Fresh()
                Return Sheets
            End Get
        End Property
        Public Function Windows(Index As Object) As Window
            Return {Win}(CInt(Index) - 1)
        End Function
        Public Sub Activate()
            Books.App.Active = Me
        End Sub
        ''' <summary>A font colour element as {Color, ColorIndex}; ColorIndex is the nearest standard colour.</summary>
        Friend Function Colour(c As XElement) As Integer()
            Dim h = c.Att("rgb"), n = CInt(If(c.Att("indexed"), "-1"))
            If c Is Nothing OrElse c.Att("auto") = "1" OrElse n >= 64 Then Return {0, -4105}
            If n >= 0 Then n = If(n < 8, n + 1, n - 7) : Return {BGR(PAL.Substring(n * 6 - 6, 6)), n}
            If h Is Nothing Then
                Dim t = CInt(c.Att("theme")), k = Theme.Desc("clrScheme").First().Elements().ElementAt(If(t < 4, t Xor 1, t))
                h = Tint(If(k.Kid("srgbClr").Att("val"), k.Kid("sysClr").Att("lastClr")), Val(c.Att("tint")))
            End If
            h = h.Substring(h.Length - 6)
            Dim d = Enumerable.Range(0, 56).Select(Function(i) Enumerable.Range(0, 3).Sum(Function(j) (Convert.ToInt32(PAL.Substring(i * 6 + j * 2, 2), 16) - Convert.ToInt32(h.Substring(j * 2, 2), 16)) ^ 2)).ToList()
            Return {BGR(h), d.IndexOf(d.Min()) + 1}
        End Function
        ''' <summary>Lightens (tint &gt; 0) or darkens a colour by its HSL lightness, as a theme tint does.</summary>
        Private Shared Function Tint(h As String, t As Double) As String
            If t = 0 Then Return h
            Dim c = Drawing.Color.FromArgb(Convert.ToInt32(h, 16)), l = c.GetBrightness(), s = c.GetSaturation(), u = c.GetHue() / 360
            l = If(t < 0, l * (1 + t), l * (1 - t) + t)
            Dim q = If(l < 0.5, l * (1 + s), l + s - l * s), p = 2 * l - q
            Return String.Concat({u + 1 / 3, u, u - 1 / 3}.Select(Function(x) x - Math.Floor(x)).Select(Function(x) CInt(255 * If(x < 1 / 6, p + (q - p) * 6 * x, If(x < 0.5, q, If(x < 2 / 3, p + (q - p) * (2 / 3 - x) * 6, p)))).ToString("X2")))
        End Function
    End Class

    Public Class Worksheet
        Public Name As String
        Friend Book As Workbook, Id As String, Cells As New Dictionary(Of String, XElement), Masters As New Dictionary(Of String, XElement)
        Friend Function Read(strName As String, x As XElement) As Worksheet
            Name = strName
            Cells.Clear()
            Masters.Clear()
            For Each c In x.Desc("c")
                Cells(c.Att("r")) = c
                If c.Kid("f").Att("ref") IsNot Nothing AndAlso c.Kid("f").Att("si") IsNot Nothing Then Masters(c.Kid("f").Att("si")) = c
            Next
            Return Me
        End Function
        Public Function Range(Cell1 As Object) As Range
            Book.Fresh()
            Dim c As XElement = Nothing
            Cells.TryGetValue(CStr(Cell1).Split(":"c)(0).Replace("$", "").ToUpper(), c)
            Return New Range With {.S = Me, .C = c}
        End Function
        Public Sub Activate()
        End Sub
    End Class

    Public Class Range
        Friend S As Worksheet, C As XElement
        Public ReadOnly Property Value As Object
            Get
                Dim v = C.Kid("v")?.Value
                Select Case C.Att("t")
                    Case "s" : Return S.Book.SS(CInt(v))
                    Case "inlineStr" : Return String.Concat(C.Kid("is").Desc("t").Select(Function(t) t.Value))
                    Case "b" : Return v = "1"
                    Case "str", "e" : Return v
                End Select
                Return If(v Is Nothing, Nothing, CObj(Double.Parse(v, Globalization.CultureInfo.InvariantCulture)))
            End Get
        End Property
        Public ReadOnly Property Formula As String
            Get
                Dim f = C.Kid("f"), m As XElement = Nothing
                If f Is Nothing Then Return If(C.Att("t") Is Nothing, If(C.Kid("v")?.Value, ""), CStr(Value))
                If f.Value <> "" OrElse Not S.Masters.TryGetValue(If(f.Att("si"), ""), m) Then Return "=" & f.Value
                ' A shared formula: the first cell's, its relative references moved by this cell's offset.
                Dim p = Pos(m.Att("r")), q = Pos(C.Att("r"))
                Return "=" & Text.RegularExpressions.Regex.Replace(m.Kid("f").Value, "(?<![\w.""])(\$?)([A-Z]{1,3})(\$?)(\d+)(?![\w(])", Function(x) x.Groups(1).Value &
                    If(x.Groups(1).Value = "", ColName(Pos(x.Groups(2).Value & "1")(0) + q(0) - p(0)), x.Groups(2).Value) & x.Groups(3).Value &
                    If(x.Groups(3).Value = "", CStr(CInt(x.Groups(4).Value) + q(1) - p(1)), x.Groups(4).Value))
            End Get
        End Property
        Public ReadOnly Property NumberFormat As String
            Get
                Dim id = If(Xf.Att("numFmtId"), "0"), i = Array.IndexOf(Split("0 1 2 3 4 9 10 14 49"), id)
                Return If(S.Book.Fmts.Kids("numFmt").FirstOrDefault(Function(x) x.Att("numFmtId") = id).Att("formatCode"), Split("General|0|0.00|#,##0|#,##0.00|0%|0.00%|m/d/yyyy|@", "|")(Math.Max(i, 0)))
            End Get
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return New Font(S.Book, S.Book.Fonts(CInt(If(Xf.Att("fontId"), "0"))))
            End Get
        End Property
        Private ReadOnly Property Xf As XElement
            Get
                Return S.Book.Xfs(CInt(If(C.Att("s"), "0")))
            End Get
        End Property
        ''' <summary>"B12" as {2, 12}.</summary>
        Private Shared Function Pos(a As String) As Integer()
            Dim m = Text.RegularExpressions.Regex.Match(a, "([A-Z]+)(\d+)")
            Return {m.Groups(1).Value.Aggregate(0, Function(n, ch) n * 26 + AscW(ch) - 64), CInt(m.Groups(2).Value)}
        End Function
        Private Shared Function ColName(n As Integer) As String
            Return If(n > 26, ColName((n - 1) \ 26), "") & ChrW(65 + (n - 1) Mod 26)
        End Function
    End Class

    Public Class Font
        Public ReadOnly Bold, Italic As Boolean, Size, Color As Double, ColorIndex As Integer
        Sub New(b As Workbook, f As XElement)
            Bold = f.Kid("b") IsNot Nothing AndAlso Not Split("0 false").Contains(f.Kid("b").Att("val"))
            Italic = f.Kid("i") IsNot Nothing AndAlso Not Split("0 false").Contains(f.Kid("i").Att("val"))
            Size = Val(f.Kid("sz").Att("val"))
            Dim c = b.Colour(f.Kid("color"))
            Color = c(0)
            ColorIndex = c(1)
        End Sub
    End Class
End Namespace
