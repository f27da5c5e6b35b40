Imports AlbeTia.TORVATEC.DataAccessLayer

Public Class AccessPartsTests

    ''' <summary>A type of the OleDb stand-in compiled into AlbeTia (by name: the test also sees System.Data's).</summary>
    Private Shared Function Ole(strType As String, ParamArray arrArgs() As Object) As Object
        Return Activator.CreateInstance(GetType(PartsBase).Assembly.GetType("System.Data.OleDb." & strType), arrArgs)
    End Function

    ''' <summary>Builds the part's database from src/DB/access_N.sql where the exam files go, runs strWork on it through OleDb.</summary>
    Private Function MakeDb(intPart As Integer, strFolder As String, strFile As String, strWork As String) As String
        Dim strPath As String = IO.Path.GetTempPath() & strFolder & "\" & strFile
        Dim strReal As String = strPath.Replace("\", "/")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strReal))
        MakeDbFromScripts(strReal, "access_" & intPart & ".sql")
        If strWork <> "" Then
            Dim cn = Ole("OleDbConnection", strProvider & strPath)
            cn.Open()
            For Each s In strWork.Split({";" & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Ole("OleDbCommand", s, cn).ExecuteNonQuery()
            Next
            cn.Close()
        End If
        Return strPath
    End Function

    ''' <summary>Opens the database (or another, strOpen) in the Access stand-in as StartPart does, corrects the part; gives the ids marked right.</summary>
    Private Function Correct(intPart As Integer, strPath As String, enmLanguage As Language, Optional bolOpen As Boolean = True, Optional strOpen As String = Nothing) As Long()
        NewCandidateInOnePartExam(enmLanguage)
        objAccessApplication = CreateObject("Access.Application")
        strDBPath = strPath
        If bolOpen Then objAccessApplication.OpenCurrentDatabase(If(strOpen, strPath), False, "")
        Dim objPart As PartsBase = GetType(PartsBase).Assembly.CreateInstance("AlbeTia.Part_" & intPart)
        objPart.CorrectPart(intPart)
        Assert.AreEqual(11, tblGlobalQuestionReport.Rows.Count)
        Assert.IsFalse(tblGlobalQuestionReport.Rows.Cast(Of DataRow).Any(Function(r) CStr(r("rep_ques_id")) = "Error"))
        Dim arrRight = tblGlobalQuestionReport.Rows.Cast(Of DataRow).Where(Function(r) r("rep_answer")).Select(Function(r) CLng(r("rep_sub_ques_id"))).ToArray()
        Return arrRight
    End Function

    Private Shared Function Ids(a As Integer, b As Integer) As Long()
        Return Enumerable.Range(a, b - a + 1).Select(Function(i) CLng(i)).ToArray()
    End Function

    Const STUDENTS_EN = "CREATE TABLE s2([Student ID] INTEGER PRIMARY KEY, [Student Name] TEXT(50), [Birth Date] DATETIME, [Phone] TEXT(15), [Registered] BIT);" & vbLf &
            "INSERT INTO s2 SELECT [Student ID], [Student Name], [Birth Date] || ' 00:00:00', [Phone], [Registered] = 'Yes' FROM [Students];" & vbLf &
            "DROP TABLE [Students];" & vbLf & "ALTER TABLE s2 RENAME TO [Students];" & vbLf

    <Test>
    Public Sub AnAccessPartMarksTheCandidatesWorkOnTheDatabase()
        Dim strGood = STUDENTS_EN &
            "DELETE FROM [AKMS Exams] WHERE [Course Code] IN ('002', '003') OR [Course Name] LIKE 'Advanced%' OR [Course Name] LIKE '%Advanced';" & vbLf &
            "UPDATE [AKMS Exams] SET [Location] = 'academies building';" & vbLf &
            "INSERT INTO [Future Exams] VALUES ('First floor', 'Management expert', 7, 14), ('Second floor', 'Professional trainer', 19, 19);" & vbLf &
            "CREATE TABLE [New Participants] AS SELECT * FROM [Students];" & vbLf &
            "INSERT INTO MSysForms VALUES ('Issued Certificates', 'SELECT Certificates.* FROM Certificates', 1);" & vbLf
        Dim strBad = "CREATE TABLE s2([Student ID] INTEGER PRIMARY KEY, [Student Name] TEXT(50), [Birth Date] TEXT(20), [Phone] TEXT(20), [Registered] TEXT(5));" & vbLf &
            "INSERT INTO s2 SELECT * FROM [Students];" & vbLf & "DROP TABLE [Students];" & vbLf & "ALTER TABLE s2 RENAME TO [Students];" & vbLf &
            "DELETE FROM [AKMS Exams] WHERE [Course Code] IN ('002', '003');" & vbLf &
            "INSERT INTO [Future Exams] VALUES ('First floor', 'Management expert', 7, 14);" & vbLf &
            "CREATE TABLE [New Participants] AS SELECT * FROM [Students] ORDER BY [Student ID] DESC;" & vbLf &
            "INSERT INTO MSysForms VALUES ('Issued Certificates', 'Certificates', 0);" & vbLf
        Dim strPath = MakeDb(98, "evvenix", "Students.accdb", strGood)
        Assert.AreEqual(Ids(1223, 1233), Correct(98, strPath, Language.English))
        ' Closing the database closed the form.
        Assert.AreEqual(False, DBClass.ExecuteSelect("SELECT IsLoaded FROM MSysForms WHERE Name = 'Issued Certificates'", strProvider & strPath).Rows(0)(0))
        Assert.AreEqual({1223L, 1227L, 1230L}, Correct(98, MakeDb(98, "evvenix", "Students.accdb", strBad), Language.English))
        Assert.AreEqual(Array.Empty(Of Long), Correct(98, MakeDb(98, "evvenix", "Students.accdb", ""), Language.English))
        ' Not open in Access: every sub-question is reported.
        Assert.AreEqual(Array.Empty(Of Long), Correct(98, strPath, Language.English, False))
        ' Another database open in Access: every sub-question is reported.
        Assert.AreEqual(Array.Empty(Of Long), Correct(98, strPath, Language.English, True, MakeDb(101, "evvenix", "Translation.accdb", "")))
    End Sub

    <Test>
    Public Sub AnAccessPartMarksTheRenamedTableOnlyWhenEveryColumnMatches()
        For Each bolFault In {False, True}
            ' Arabic Translation renamed to English Translation (the faulty work: with its third column renamed too).
            Dim strPath = MakeDb(101, "evvenix", "Translation.accdb", "CREATE TABLE [English Translation]([Code] INTEGER PRIMARY KEY, [Language] TEXT(30), [" & If(bolFault, "Page Count", "Pages") & "] INTEGER, [Amount] CURRENCY);" & vbLf &
                "INSERT INTO [English Translation] SELECT * FROM [Arabic Translation];" & vbLf & "DROP TABLE [Arabic Translation];" & vbLf)
            Assert.AreEqual(Not bolFault, Correct(101, strPath, Language.English).Contains(1263L))
        Next
    End Sub

    <Test>
    Public Sub DBClassReadsAndWritesAnAccessDatabase()
        Dim strDSN = strProvider & MakeDb(98, "evvenix", "Students.accdb", "")
        Assert.AreEqual(3, DBClass.ExecuteSelect("select * from [Students]", strDSN).Rows.Count)
        Dim cn = Ole("OleDbConnection", strDSN)
        Dim cmd = Ole("OleDbCommand", "INSERT INTO [Students]([Student Name], [Phone]) VALUES (?, ?)", cn)
        cmd.Parameters.AddWithValue("?", "O'Neil")
        cmd.Parameters.AddWithValue("?", 790000000)
        cn.Open()
        Assert.AreEqual(1, cmd.ExecuteNonQuery())
        cn.Close()
        Dim tbl = DBClass.ExecuteSelect("select * from [Students] order by [Student ID]", strDSN)
        Assert.AreEqual({4, "O'Neil"}, {tbl.Rows(3)(0), tbl.Rows(3)(1)})
        Assert.IsTrue(DBClass.ExecuteNoneQuery("delete from [Students] where [Student ID] = 4", strDSN))
        Assert.IsNull(DBClass.ExecuteSelect("select * from [No Such Table]", strDSN))
    End Sub

End Class
