' Stands in for Microsoft Access as the project drives it late bound (CreateObject("Access.Application")) and for
' the DAO objects the Access parts read (namespace DAO): only the members the parts call. The database is the
' SQLite file that stubs/OleDb opens for the same path (an .accdb made from a script in src/DB): its tables, their
' fields and each field's DAO Type and Size, taken from the declared SQLite type (TEXT(45) is dbText of size 45,
' TEXT alone of 255, INTEGER dbLong, BIT dbBoolean, DATETIME dbDate, CURRENCY dbCurrency, DOUBLE dbDouble, MEMO
' dbMemo). DAO and Access collections are 0-based; a bad index or name throws.
' Forms: SQLite has no forms, so a database's forms are the rows of its table MSysForms(Name, RecordSource,
' IsLoaded): one row a form, IsLoaded 1 while the form is open in Access; closing the database closes its forms
' (IsLoaded 0). Like Access's own MSys tables and SQLite's sqlite_ tables, it is a system table (Attributes
' dbSystemObject), so the parts' Attributes = 0 filter leaves it out. Made visible, Access is the host's window
' (Office.HostWindow), whose Open… opens the current database.
Imports Mono.Data.Sqlite

Namespace Global.Office.Access
    <Runtime.InteropServices.ProgId("Access.Application")>
    Public Class Application
        Private Win As Office.HostWindow
        Public Property Visible As Boolean
            Get
                Return Win IsNot Nothing
            End Get
            Set(value As Boolean)
                If value AndAlso Win Is Nothing Then Win = New Office.HostWindow("Access", Function() DBEngine.Workspaces(0).Databases.L.Select(Function(d) d.Name), Sub(f) OpenCurrentDatabase(f))
            End Set
        End Property
        Public ReadOnly DBEngine As New DAO.DBEngine, CurrentProject As New CurrentProject With {.App = Me}
        ''' <summary>The open database, or Nothing.</summary>
        Public Function CurrentDb() As DAO.Database
            Return DBEngine.Workspaces(0).Databases.L.FirstOrDefault()
        End Function
        Public Sub OpenCurrentDatabase(filepath As String, Optional Exclusive As Boolean = False, Optional bstrPassword As String = "")
            DBEngine.Workspaces(0).Databases.L.Add(New DAO.Database(filepath))
        End Sub
        Public Sub CloseCurrentDatabase()
            DBEngine.Workspaces(0).Close()
        End Sub
        ''' <summary>The open forms.</summary>
        Public ReadOnly Property Forms As DAO.Items0(Of Form)
            Get
                Return New DAO.Items0(Of Form)(CurrentProject.Rows().Where(Function(r) CInt(r(2)) <> 0).Select(Function(r) New Form With {.Name = r(0), .RecordSource = r(1).ToString()}))
            End Get
        End Property
    End Class

    Public Class CurrentProject
        Friend App As Application
        ''' <summary>The forms of the open database, open or not.</summary>
        Public ReadOnly Property AllForms As DAO.Items0(Of AccessObject)
            Get
                Return New DAO.Items0(Of AccessObject)(Rows().Select(Function(r) New AccessObject With {.Name = r(0), .IsLoaded = CInt(r(2)) <> 0}))
            End Get
        End Property
        Friend Function Rows() As IEnumerable(Of DataRow)
            Dim d = App.CurrentDb()
            If d Is Nothing Then Return {}
            Try
                Return d.Q("SELECT Name, RecordSource, IsLoaded FROM MSysForms").Rows.Cast(Of DataRow)()
            Catch ex As SqliteException
                Return {}
            End Try
        End Function
    End Class

    Public Class AccessObject
        Public Name As String, IsLoaded As Boolean
    End Class

    Public Class Form
        Public Name, RecordSource As String
    End Class
End Namespace

Namespace Global.DAO
    Public Enum DataTypeEnum
        dbBoolean = 1 : dbByte = 2 : dbInteger = 3 : dbLong = 4 : dbCurrency = 5 : dbSingle = 6 : dbDouble = 7 : dbDate = 8
        dbText = 10 : dbLongBinary = 11 : dbMemo = 12 : dbBigInt = 16 : dbDecimal = 20
    End Enum
    Public Enum TableDefAttributeEnum
        dbSystemObject = &H80000002
    End Enum

    ''' <summary>A 0-based collection: Item takes a number or a name.</summary>
    Public Class Items0(Of T)
        Inherits Office.Items(Of T)
        Sub New(Optional e As IEnumerable(Of T) = Nothing)
            MyBase.New(e)
        End Sub
        Default Public Shadows ReadOnly Property Item(Index As Object) As T
            Get
                Return MyBase.Item(If(TypeOf Index Is String, Index, CInt(Index) + 1))
            End Get
        End Property
    End Class

    Public Class DBEngine
        Public ReadOnly Workspaces As New Items0(Of Workspace)({New Workspace})
    End Class

    Public Class Workspace
        Public ReadOnly Databases As New Items0(Of Database)
        ''' <summary>Closes every database of the workspace, and so their forms.</summary>
        Public Sub Close()
            For Each d In Databases.L
                Try
                    d.Q("UPDATE MSysForms SET IsLoaded = 0")
                Catch ex As SqliteException
                End Try
            Next
            Databases.L.Clear()
        End Sub
    End Class

    Public Class Database
        ''' <summary>The path as it was opened.</summary>
        Public ReadOnly Name As String
        Private ReadOnly File As String
        Sub New(strPath As String)
            Name = strPath
            File = strPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(File) Then Throw New Runtime.InteropServices.COMException("Microsoft Access can't find the database '" & strPath & "'.")
        End Sub
        Public ReadOnly Property TableDefs As Items0(Of TableDef)
            Get
                Return New Items0(Of TableDef)(Q("SELECT name FROM sqlite_master WHERE type = 'table' ORDER BY name").Rows.Cast(Of DataRow).Select(Function(r) New TableDef(Me, r(0))))
            End Get
        End Property
        Friend Function Q(strSQL As String, ParamArray arrValues() As Object) As DataTable
            Using cn As New SqliteConnection("Data Source=" & File & ";FailIfMissing=True"), cmd As New SqliteCommand(strSQL, cn)
                For Each v In arrValues
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Dim t As New DataTable
                Call New SqliteDataAdapter(cmd).Fill(t)
                Return t
            End Using
        End Function
    End Class

    Public Class TableDef
        Public ReadOnly Name As String, Attributes As Integer, Fields As Items0(Of Field)
        Sub New(d As Database, strName As String)
            Name = strName
            If strName.StartsWith("MSys", StringComparison.OrdinalIgnoreCase) OrElse strName.StartsWith("sqlite_") Then Attributes = TableDefAttributeEnum.dbSystemObject
            Fields = New Items0(Of Field)(d.Q("SELECT name, type FROM pragma_table_info(?)", strName).Rows.Cast(Of DataRow).Select(Function(r) New Field(r(0), r(1).ToString())))
        End Sub
    End Class

    Public Class Field
        ' Declared SQLite type (upper case, first match wins) -> DAO type and size; a text size comes from "(n)".
        Private Shared ReadOnly Map As (String, DataTypeEnum, Integer)() = {("MEMO|LONGTEXT|NOTE", DataTypeEnum.dbMemo, 0),
            ("CHAR|TEXT|STRING", DataTypeEnum.dbText, 255), ("BIT|BOOL|YESNO|LOGICAL", DataTypeEnum.dbBoolean, 1),
            ("DATE|TIME", DataTypeEnum.dbDate, 8), ("BYTE|TINYINT", DataTypeEnum.dbByte, 1), ("SHORT|SMALLINT", DataTypeEnum.dbInteger, 2),
            ("BIGINT", DataTypeEnum.dbBigInt, 8), ("INT|COUNTER|AUTOINC|LONG", DataTypeEnum.dbLong, 4), ("CURRENCY|MONEY", DataTypeEnum.dbCurrency, 8),
            ("DECIMAL|NUMERIC", DataTypeEnum.dbDecimal, 16), ("SINGLE", DataTypeEnum.dbSingle, 4), ("REAL|FLOA|DOUB", DataTypeEnum.dbDouble, 8)}
        Public ReadOnly Name As String, Type, Size As Integer
        Sub New(strName As String, strDecl As String)
            Name = strName
            Dim s = strDecl.ToUpperInvariant(), m = Map.FirstOrDefault(Function(x) Text.RegularExpressions.Regex.IsMatch(s, x.Item1))
            Dim n = Text.RegularExpressions.Regex.Match(s, "\((\d+)").Groups(1).Value
            Type = If(m.Item1 Is Nothing, DataTypeEnum.dbLongBinary, m.Item2)
            Size = If(Type = DataTypeEnum.dbText AndAlso n <> "", CInt(n), m.Item3)
        End Sub
    End Class
End Namespace
