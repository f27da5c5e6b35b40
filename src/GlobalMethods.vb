Module GlobalMethods
    ''' <summary>
    ''' Starts Word (a new, visible instance in objWordApplication), unpacks the part's files and returns the
    ''' part's file rows. It opens no document: the parts that need one open it themselves.
    ''' </summary>
    Public Function IntStartPartWinword(ByVal intPartID As Integer) As DataTable
        objWordApplication = CreateObject("Word.Application")
        objWordApplication.Visible = True
        Return UnpackPartFiles(intPartID)
    End Function
    Public Function IntStartPartExcel(ByVal intPartID As Integer) As DataTable
        objExcelApplication = CreateObject("Excel.Application")
        objExcelApplication.Visible = True
        Return UnpackPartFiles(intPartID)
    End Function
    Public Function IntStartPartPowerPoint(ByVal intPartID As Integer) As DataTable
        objPowerApplication = CreateObject("PowerPoint.Application")
        objPowerApplication.Visible = True
        Return UnpackPartFiles(intPartID)
    End Function
    Public Function IntStartPartAccess(ByVal intPartID As Integer) As DataTable
        objAccessApplication = CreateObject("Access.Application")
        objAccessApplication.Visible = True
        Return UnpackPartFiles(intPartID)
    End Function

    ''' <summary>
    ''' Unpacks a part's files as frmTypingExam.CopyExamFiles does: the candidate's exam folder (Arabic or
    ''' English) is emptied, each file is decrypted from "EVVENIX Files" ("[Temp]" standing for the temp folder),
    ''' a .zip is extracted to C:\, and the folder is made if no file made it. The rows come back with "[Temp]"
    ''' replaced, so the parts open the files where they are.
    ''' </summary>
    Public Function UnpackPartFiles(ByVal intPartID As Integer) As DataTable
        Dim tblFiles As DataTable = New GetSDFData().GetPartFilesByPartID(intPartID)
        Dim objCompressor As New TextCompressor
        Dim strDest As String = If(objGlobalCandidate.CAN_Language = Language.Arabic, strArabicFolderPath, strEnglishFolderPath)
        If My.Computer.FileSystem.DirectoryExists(strDest) Then My.Computer.FileSystem.DeleteDirectory(strDest, FileIO.DeleteDirectoryOption.DeleteAllContents)
        For Each rowFile As DataRow In tblFiles.Rows
            rowFile("tefl_filePath") = CStr(rowFile("tefl_filePath")).Replace("[Temp]", IO.Path.GetTempPath)
            objCompressor.DecompressFile(rowFile("tefl_filePath"))
            If CStr(rowFile("tefl_filePath")).ToLower.EndsWith(".zip") Then TextCompressor.Decompress(rowFile("tefl_filePath"), "C:\", "")
        Next
        My.Computer.FileSystem.CreateDirectory(strDest)
        Return tblFiles
    End Function

    ''' <summary>The slide at this 0-based place in arrSlide, or Nothing.</summary>
    Public Function GetSlide(ByVal intIndex As Integer) As Object
        If arrSlide Is Nothing OrElse intIndex < 0 OrElse intIndex >= arrSlide.Count Then Return Nothing
        Return arrSlide(intIndex)
    End Function
    ''' <summary>The slide of arrSlide with this SlideID, or Nothing.</summary>
    Public Function GetSlideBySlideID(ByVal intSlideID As Integer) As Object
        If arrSlide Is Nothing Then Return Nothing
        For Each objItem In arrSlide
            If objItem.SlideID = intSlideID Then Return objItem
        Next
        Return Nothing
    End Function
    ''' <summary>The first paragraph of arrList whose text contains strText (case counts), or Nothing.</summary>
    Public Function GetParargraph(ByVal strText As String, ByVal arrList As ArrayList) As Object
        For Each objItem In arrList
            If InStr(objItem.Range.Text, strText) > 0 Then Return objItem
        Next
        Return Nothing
    End Function
    ''' <summary>True when strWord stands in strText as a whole word (case counts).</summary>
    Public Function FindWordInText(ByVal strText As String, ByVal strWord As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(strText, "(?<!\w)" & Text.RegularExpressions.Regex.Escape(strWord) & "(?!\w)")
    End Function
    ''' <summary>True when a paragraph's text is empty: nothing but spaces and its paragraph mark.</summary>
    Public Function CheckEmptyParagraphs(ByVal strText As String) As Boolean
        Return String.IsNullOrWhiteSpace(strText)
    End Function
    ''' <summary>The names of the workbook's sheets, lower-cased (the parts look English names up in lower case).</summary>
    Public Function GetWorkBookSheets(ByVal objWorkbook As Object) As List(Of String)
        Dim lstNames As New List(Of String)
        For Each objSheet In objWorkbook.Worksheets
            lstNames.Add(CStr(objSheet.Name).ToLower)
        Next
        Return lstNames
    End Function
    ''' <summary>Whether the file exists, with the name's case ignored as Windows does.</summary>
    Public Function FileExists(ByVal strPath As String) As Boolean
        Dim strFull As String = IO.Path.GetFullPath(strPath)
        Dim strFolder As String = IO.Path.GetDirectoryName(strFull)
        Return IO.Directory.Exists(strFolder) AndAlso IO.Directory.GetFiles(strFolder).Any(Function(f) String.Equals(f, strFull, StringComparison.OrdinalIgnoreCase))
    End Function
    ''' <summary>
    ''' Reads the Access database at strDBPath with strSQL. Any error, such as a table the candidate did not
    ''' create, gives Nothing, which the Access parts check for.
    ''' </summary>
    Public Function AccessExecuteSQLNewOffice(ByVal strDBPath As String, ByVal strSQL As String) As DataTable
        Try
            Dim dtbl As New DataTable
            Dim objAdapter As New OleDb.OleDbDataAdapter(strSQL, strProvider & strDBPath)
            objAdapter.Fill(dtbl)
            Return dtbl
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Module
