' Stands in for the Office type library (Microsoft.Office.Core: the Mso enums and CommandBarControl) and holds
' what the Word, Excel and PowerPoint stand-ins share: 1-based collections and the reading of an Office file
' (a zip of XML parts).
Namespace Global.Microsoft.Office.Core
    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
        msoTriStateMixed = -2
    End Enum
    Public Enum MsoShapeType
        msoAutoShape = 1
        msoPicture = 13
        msoTextBox = 17
    End Enum
    Public Enum MsoReflectionType
        msoReflectionTypeMixed = -2
        msoReflectionTypeNone = 0
        msoReflectionType1 = 1
    End Enum
    Public Enum MsoFillType
        msoFillSolid = 1
        msoFillPatterned = 2
        msoFillGradient = 3
        msoFillTextured = 4
        msoFillPicture = 6
    End Enum
    Public Enum MsoOrientation
        msoOrientationHorizontal = 1
        msoOrientationVertical = 2
    End Enum
    Public Class CommandBarControl
        Public Id As Integer, Enabled As Boolean, Caption As String
    End Class
End Namespace

Namespace Global.Office
    ''' <summary>A 1-based Office collection: Item takes a number or a name; a bad one throws.</summary>
    Public Class Items(Of T)
        Implements IEnumerable
        Friend L As New List(Of T)
        Sub New(Optional e As IEnumerable(Of T) = Nothing)
            If e IsNot Nothing Then L.AddRange(e)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return L.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As T
            Get
                If TypeOf Index Is String Then Return L.First(Function(x) String.Equals(CObj(x).Name, Index, StringComparison.OrdinalIgnoreCase))
                Return L(CInt(Index) - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return L.GetEnumerator()
        End Function
    End Class

    ''' <summary>An opened Office file: its XML parts by name (mc:Fallback copies dropped).</summary>
    Public Class Pkg
        Public ReadOnly FullName, Name As String
        Friend Parts As New Dictionary(Of String, XElement)(StringComparer.OrdinalIgnoreCase)
        Sub New(strPath As String, Optional bolLoad As Boolean = True)
            FullName = strPath
            Name = strPath.Substring(strPath.LastIndexOfAny({"\"c, "/"c}) + 1)
            If Not bolLoad Then Return
            Using z As New IO.Compression.ZipArchive(IO.File.OpenRead(strPath))
                For Each e In z.Entries.Where(Function(x) x.Name.EndsWith(".xml") OrElse x.Name.EndsWith(".rels"))
                    Using s = e.Open()
                        Dim x = XElement.Load(s)
                        x.Desc("Fallback").ToList().ForEach(Sub(f) f.Remove())
                        Parts(e.FullName) = x
                    End Using
                Next
            End Using
        End Sub
        Friend Function Root(strPart As String) As XElement
            Dim x As XElement = Nothing
            Return If(strPart IsNot Nothing AndAlso Parts.TryGetValue(strPart, x), x, Nothing)
        End Function
        ''' <summary>The part that strPart's relationship with this Id (or of this type) points to.</summary>
        Friend Function Rel(strPart As String, strKey As String) As String
            Dim i = strPart.LastIndexOf("/"c) + 1
            Dim e = Root(strPart.Substring(0, i) & "_rels/" & strPart.Substring(i) & ".rels")?.Elements().FirstOrDefault(Function(x) x.@Id = strKey OrElse x.@Type.EndsWith("/" & strKey))
            If e Is Nothing Then Return Nothing
            Return Uri.UnescapeDataString(New Uri(New Uri("http://p/" & strPart), e.@Target).AbsolutePath.Substring(1))
        End Function
        Friend Function RelRoot(strPart As String, strKey As String) As XElement
            Return Root(Rel(strPart, strKey))
        End Function
    End Class

    ''' <summary>Namespace-blind XML helpers; each takes Nothing and gives Nothing.</summary>
    Friend Module OX
        <Runtime.CompilerServices.Extension>
        Function Kids(e As XElement, n As String) As IEnumerable(Of XElement)
            Return If(e Is Nothing, {}, e.Elements().Where(Function(x) x.Name.LocalName = n))
        End Function
        <Runtime.CompilerServices.Extension>
        Function Kid(e As XElement, n As String) As XElement
            Return e.Kids(n).FirstOrDefault()
        End Function
        <Runtime.CompilerServices.Extension>
        Function Desc(e As XElement, n As String) As IEnumerable(Of XElement)
            Return If(e Is Nothing, {}, e.Descendants().Where(Function(x) x.Name.LocalName = n))
        End Function
        <Runtime.CompilerServices.Extension>
        Function Att(e As XElement, n As String) As String
            Return e?.Attributes().FirstOrDefault(Function(x) x.Name.LocalName = n)?.Value
        End Function
        ''' <summary>The r:id of a part's element (pptx ids have a plain id beside it).</summary>
        Function RId(e As XElement) As String
            Return e.Attributes().First(Function(x) x.Name.LocalName = "id" AndAlso x.Name.Namespace <> XNamespace.None).Value
        End Function
        ''' <summary>A colour as Office gives it: red + green * 256 + blue * 65536.</summary>
        Function BGR(strHex As String) As Integer
            Dim c = Convert.ToInt32(strHex.Substring(strHex.Length - 6), 16)
            Return (c >> 16) + (c And &HFF00) + ((c And &HFF) << 16)
        End Function
    End Module
End Namespace
