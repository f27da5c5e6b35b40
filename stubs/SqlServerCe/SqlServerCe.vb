' Stands in for System.Data.SqlServerCe (SQL Server Compact): the members the project calls, handed on to
' SQLite through Mono.Data.Sqlite. The .sdf file is a plain SQLite file; a Password cannot be applied and is dropped.
Imports System.Data
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    Public Class SqlCeException
        Inherits Common.DbException
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class SqlCeConnection
        Implements IDisposable
        Friend Conn As SqliteConnection

        ' Keeps only Data Source; |DataDirectory| is the program's folder unless the AppDomain names another.
        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            Dim strDir As String = If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)
            Dim strFile As String = m.Groups(1).Value.Trim().Replace("|DataDirectory|", strDir & "\").Replace("\"c, Path.DirectorySeparatorChar)
            Conn = New SqliteConnection("Data Source=" & strFile & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Conn.State
            End Get
        End Property

        Public Sub Open()
            Try
                Conn.Open()
            Catch ex As Exception
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Sub

        Public Sub Close()
            Conn.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Conn.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameter
        Public ParameterName As String, SqlDbType As SqlDbType, Size As Integer, Value As Object

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, Optional ByVal size As Integer = 0)
            Me.ParameterName = parameterName : SqlDbType = dbType : Me.Size = size
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Inherits Collections.Generic.List(Of SqlCeParameter)

        Public Shadows Function Add(ByVal value As SqlCeParameter) As SqlCeParameter
            MyBase.Add(value)
            Return value
        End Function
    End Class

    Public Class SqlCeCommand
        Implements IDisposable
        Private strSql As String, objConn As SqlCeConnection
        Public ReadOnly Parameters As New SqlCeParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            strSql = commandText : objConn = connection
        End Sub

        ' Translates the SQL CE syntax of the project's SQL: TOP (n) becomes LIMIT n, NEWID() becomes RANDOM().
        ' A text value bound as DateTime is parsed, as SQL CE converts it. (SQLite matches parameter names without case.)
        Friend Function ToSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(strSql, "\bNEWID\(\)", "RANDOM()", RegexOptions.IgnoreCase)
            Dim m As Match = Regex.Match(sql, "\btop\s*\(\s*(@\w+|\d+)\s*\)", RegexOptions.IgnoreCase)
            If m.Success Then sql = sql.Remove(m.Index, m.Length).TrimEnd() & " LIMIT " & m.Groups(1).Value
            Dim cmd As New SqliteCommand(sql, objConn.Conn)
            For Each p As SqlCeParameter In Parameters
                Dim v As Object = If(p.Value, DBNull.Value)
                If p.SqlDbType = SqlDbType.DateTime AndAlso TypeOf v Is String Then v = DateTime.Parse(v)
                cmd.Parameters.Add(New SqliteParameter(p.ParameterName, v))
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Using cmd As SqliteCommand = ToSqlite()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SqlCeDataAdapter
        Private objCommand As SqlCeCommand

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            objCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Try
                Using cmd As SqliteCommand = objCommand.ToSqlite()
                    Return New SqliteDataAdapter(cmd).Fill(dataTable)
                End Using
            Catch ex As Exception
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function
    End Class

End Namespace
