' Stands in for the Office type library (Microsoft.Office.Core: the Mso enums and CommandBarControl) and holds
' what the Word, Excel, PowerPoint and Access stand-ins share: 1-based collections, the reading of an Office file
' (a zip of XML parts, read again once the candidate saved it) and the host's small window (HostWindow).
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
                Dim x = If(TypeOf Index Is String, L.First(Function(y) String.Equals(CObj(y).Name, Index, StringComparison.OrdinalIgnoreCase)), L(CInt(Index) - 1))
                TryCast(x, Pkg)?.Fresh()
                Return x
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return L.GetEnumerator()
        End Function
    End Class

    ''' <summary>An opened Office file: its XML parts by name (mc:Fallback copies dropped), read again when the file
    ''' changed on disk since it was read (the candidate saved it).</summary>
    Public Class Pkg
        Public FullName, Name As String
        Friend Parts As New Dictionary(Of String, XElement)(StringComparer.OrdinalIgnoreCase)
        Private Stamp As String
        Sub New(strPath As String, Optional bolLoad As Boolean = True)
            SetPath(strPath)
            If bolLoad Then Read()
        End Sub
        Private Sub SetPath(strPath As String)
            FullName = strPath
            Name = strPath.Substring(strPath.LastIndexOfAny({"\"c, "/"c}) + 1)
        End Sub
        ''' <summary>The file's time and length as they are on disk; Nothing when there is no such file.</summary>
        Private Function FileStamp() As String
            Dim f As New IO.FileInfo(FullName)
            Return If(f.Exists, f.LastWriteTimeUtc.Ticks & "/" & f.Length, Nothing)
        End Function
        Private Sub Read()
            Stamp = FileStamp()
            Parts.Clear()
            Using z As New IO.Compression.ZipArchive(IO.File.OpenRead(FullName))
                For Each e In z.Entries.Where(Function(x) x.Name.EndsWith(".xml") OrElse x.Name.EndsWith(".rels"))
                    Using s = e.Open()
                        Dim x = XElement.Load(s)
                        x.Desc("Fallback").ToList().ForEach(Sub(f) f.Remove())
                        Parts(e.FullName) = x
                    End Using
                Next
            End Using
        End Sub
        ''' <summary>Reads the file again if it was saved since it was read, and then what the host takes from it.</summary>
        Friend Sub Fresh()
            Dim s = FileStamp()
            If Parts.Count = 0 OrElse s Is Nothing OrElse s = Stamp Then Return
            Read()
            Loaded()
        End Sub
        ''' <summary>Takes from the parts what the host reads of the file; after each reading.</summary>
        Protected Overridable Sub Loaded()
        End Sub
        ''' <summary>Save As: the file is copied to strPath (kept as it is when strPath is the file itself) and is that file from now on.</summary>
        Friend Sub SaveAs(strPath As String)
            If IO.Path.GetFullPath(strPath.Replace("\"c, "/"c)) <> IO.Path.GetFullPath(FullName.Replace("\"c, "/"c)) Then IO.File.Copy(FullName, strPath, True)
            SetPath(strPath)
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

    ''' <summary>
    ''' The host's own small window, shown once the program makes the host visible: the files it has open, Open… (a
    ''' file dialog in the candidate's folder, then the host's own Open) and, where the host saves, Save As… (the
    ''' selected file copied to the chosen name, which it then is). Nothing is edited here: a file's content is what
    ''' the candidate saved. Paths are kept as Office gives them on Windows: the folder, "\", the name.
    ''' </summary>
    Public Class HostWindow
        Inherits Form
        Private ReadOnly lstFiles As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Private ReadOnly fnFiles As Func(Of IEnumerable(Of String)), subOpen As Action(Of String), subSaveAs As Action(Of Integer, String)
        Private WithEvents tmrFiles As New Windows.Forms.Timer With {.Interval = 1000, .Enabled = True}
        Sub New(strHost As String, fnFiles As Func(Of IEnumerable(Of String)), subOpen As Action(Of String), Optional subSaveAs As Action(Of Integer, String) = Nothing)
            Me.fnFiles = fnFiles
            Me.subOpen = subOpen
            Me.subSaveAs = subSaveAs
            Text = strHost
            ClientSize = New Size(420, 160)
            Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
            pnlButtons.Controls.Add(NewButton("Open…", AddressOf OpenFile))
            If subSaveAs IsNot Nothing Then pnlButtons.Controls.Add(NewButton("Save As…", AddressOf SaveFileAs))
            Controls.Add(lstFiles)
            Controls.Add(pnlButtons)
            ShowFiles()
            Show()
        End Sub
        Private Shared Function NewButton(strText As String, subClick As EventHandler) As Button
            Dim btn As New Button With {.Text = strText, .AutoSize = True}
            AddHandler btn.Click, subClick
            Return btn
        End Function
        ''' <summary>Lists the open files when they changed; the file opened last is selected, a renamed one stays so.</summary>
        Private Sub ShowFiles() Handles tmrFiles.Tick
            Dim arrFiles = fnFiles().ToArray()
            If arrFiles.SequenceEqual(lstFiles.Items.Cast(Of String)) Then Return
            Dim intSelected = If(arrFiles.Length = lstFiles.Items.Count, lstFiles.SelectedIndex, arrFiles.Length - 1)
            lstFiles.Items.Clear()
            lstFiles.Items.AddRange(arrFiles)
            lstFiles.SelectedIndex = intSelected
        End Sub
        ''' <summary>The chosen path as Office has it: the folder, "\", the name.</summary>
        Private Shared Function OfficePath(strFile As String) As String
            Return IO.Path.GetDirectoryName(strFile) & "\" & IO.Path.GetFileName(strFile)
        End Function
        Private Sub OpenFile(sender As Object, e As EventArgs)
            Using dlgOpen As New OpenFileDialog With {.InitialDirectory = If(AlbeTia.objGlobalCandidate.CAN_Language = AlbeTia.Language.Arabic, AlbeTia.strArabicFolderPath, AlbeTia.strEnglishFolderPath)}
                If dlgOpen.ShowDialog(Me) = DialogResult.OK Then Run(Sub() subOpen(OfficePath(dlgOpen.FileName)))
            End Using
        End Sub
        Private Sub SaveFileAs(sender As Object, e As EventArgs)
            Dim intFile = lstFiles.SelectedIndex
            If intFile < 0 Then Return
            Dim strFile = CStr(lstFiles.Items(intFile)).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Using dlgSave As New SaveFileDialog With {.InitialDirectory = IO.Path.GetDirectoryName(strFile), .FileName = IO.Path.GetFileName(strFile)}
                If dlgSave.ShowDialog(Me) = DialogResult.OK Then Run(Sub() subSaveAs(intFile, OfficePath(dlgSave.FileName)))
            End Using
        End Sub
        ''' <summary>Runs a host action; an error is shown, as the host shows one.</summary>
        Private Sub Run(subAction As Action)
            Try
                subAction()
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, Text)
            End Try
            ShowFiles()
        End Sub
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
