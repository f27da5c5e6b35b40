' Stands in for System.Data.OleDb (the Access engine, ACE/Jet): compiled into AlbeTia as source, so it shadows
' System.Data's copy, which Mono does not implement. The .accdb/.mdb file named by Data Source is opened as a
' SQLite database through Mono.Data.Sqlite, and the Access SQL the project uses is translated (see Translate).
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits Common.DbException
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable
        Friend Db As SqliteConnection

        ' Only Data Source is kept; Provider, passwords and the rest mean nothing to SQLite.
        Public Sub New(ByVal connectionString As String)
            Dim b As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Db = New SqliteConnection("Data Source=" & CStr(b("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Db.State
            End Get
        End Property

        Public Sub Open()
            Try
                Db.Open()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Db.Dispose()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(name, value)
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(c) c.ExecuteNonQuery())
        End Function

        ' Parameters are positional, as in OleDb: each ? or @name takes the next one in the collection.
        Friend Function Run(Of T)(ByVal f As Func(Of SqliteCommand, T)) As T
            Try
                Using c As New SqliteCommand(Translate(CommandText), Connection.Db)
                    For Each p As OleDbParameter In Parameters
                        c.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
                    Next
                    Return f(c)
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ' The Access SQL the project's statements use: SELECT TOP n, + joining strings, @name parameters.
        ' [names], True/False and IIF are SQLite's own.
        Friend Shared Function Translate(ByVal sql As String) As String
            Dim m As Match = Regex.Match(sql, "^\s*select\s+top\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then sql = "select " & m.Groups(2).Value & " LIMIT " & m.Groups(1).Value
            Dim parts() As String = Regex.Split(sql, "('(?:[^']|'')*')") ' odd entries are string literals
            For i As Integer = 0 To parts.Length - 1 Step 2
                Dim s As String = Regex.Replace(parts(i), "@\w+", "?")
                If i > 0 Then s = Regex.Replace(s, "^(\s*)\+", "$1||")
                If i < parts.Length - 1 Then s = Regex.Replace(s, "\+(\s*)$", "||$1")
                parts(i) = s
            Next
            Return String.Concat(parts)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ' Column types follow the declared SQLite types: Access's Yes/No, Date/Time, Number and Text columns.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Opened(SelectCommand.Connection, Function() SelectCommand.Run(
                Function(c)
                    Using r As SqliteDataReader = c.ExecuteReader()
                        Dim ts(r.FieldCount - 1) As Type
                        For i As Integer = 0 To r.FieldCount - 1
                            ts(i) = ColumnType(r.GetDataTypeName(i))
                            If Not dataTable.Columns.Contains(r.GetName(i)) Then dataTable.Columns.Add(r.GetName(i), ts(i))
                        Next
                        Dim n As Integer = 0
                        While r.Read()
                            Dim row As DataRow = dataTable.NewRow()
                            For i As Integer = 0 To r.FieldCount - 1
                                row(r.GetName(i)) = Cell(r, i, ts(i))
                            Next
                            dataTable.Rows.Add(row)
                            row.AcceptChanges()
                            n += 1
                        End While
                        Return n
                    End Using
                End Function))
        End Function

        ' Sends the modified rows through UpdateCommand, each parameter taking its SourceColumn's value.
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Opened(UpdateCommand.Connection,
                Function()
                    Dim n As Integer = 0
                    For Each row As DataRow In dataTable.Select("", "", DataViewRowState.ModifiedCurrent)
                        For Each p As OleDbParameter In UpdateCommand.Parameters
                            p.Value = row(p.SourceColumn, p.SourceVersion)
                        Next
                        n += UpdateCommand.ExecuteNonQuery()
                        row.AcceptChanges()
                    Next
                    Return n
                End Function)
        End Function

        ' Like the real adapter, a closed connection is opened for the call and closed again after it.
        Private Shared Function Opened(Of T)(ByVal cn As OleDbConnection, ByVal f As Func(Of T)) As T
            Dim bolOpen As Boolean = cn.State <> ConnectionState.Open
            If bolOpen Then cn.Open()
            Try
                Return f()
            Finally
                If bolOpen Then cn.Close()
            End Try
        End Function

        Private Shared Function ColumnType(ByVal strDecl As String) As Type
            Dim s As String = If(strDecl, "").ToUpperInvariant()
            If Regex.IsMatch(s, "CHAR|TEXT|MEMO|NOTE|STRING") Then Return GetType(String)
            If Regex.IsMatch(s, "BIT|BOOL|YESNO|LOGICAL") Then Return GetType(Boolean)
            If Regex.IsMatch(s, "DATE|TIME") Then Return GetType(Date)
            If s.Contains("BIGINT") Then Return GetType(Long)
            If Regex.IsMatch(s, "INT|COUNTER|AUTOINC|LONG|BYTE") Then Return GetType(Integer)
            If Regex.IsMatch(s, "CURRENCY|MONEY|DECIMAL|NUMERIC") Then Return GetType(Decimal)
            If Regex.IsMatch(s, "REAL|FLOA|DOUB|SINGLE") Then Return GetType(Double)
            Return GetType(Object)
        End Function

        ' Dates written as text in the current culture's format (the project's SQL joins Dates into strings) are
        ' parsed here, since Mono.Data.Sqlite reads only ISO 8601.
        Private Shared Function Cell(ByVal r As SqliteDataReader, ByVal i As Integer, ByVal t As Type) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Dim v As Object
            Try
                v = r.GetValue(i)
            Catch ex As FormatException
                Return Date.Parse(r.GetString(i))
            End Try
            If t Is GetType(Object) Then Return v
            Return Convert.ChangeType(v, t)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly da As OleDbDataAdapter

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            da = adapter
        End Sub

        ' UPDATE of the select's table by its primary key: SET every other column, WHERE the key's original value.
        Public Function GetUpdateCommand() As OleDbCommand
            Dim cn As OleDbConnection = da.SelectCommand.Connection
            Dim strTable As String = Regex.Match(da.SelectCommand.CommandText, "\bfrom\s+(\[[^\]]+\]|\w+)", RegexOptions.IgnoreCase).Groups(1).Value.Trim("["c, "]"c)
            Dim dt As New DataTable
            Call New OleDbDataAdapter("PRAGMA table_info([" & strTable & "])", cn).Fill(dt)
            Dim rows = dt.Rows.Cast(Of DataRow)()
            Dim cols = rows.Where(Function(r) CInt(r("pk")) = 0).Select(Function(r) CStr(r("name"))).ToList()
            Dim keys = rows.Where(Function(r) CInt(r("pk")) > 0).Select(Function(r) CStr(r("name"))).ToList()
            If keys.Count = 0 Then Throw New InvalidOperationException("Dynamic SQL generation for the UpdateCommand is not supported against a SelectCommand that does not return any key column information.")
            Dim cmd As New OleDbCommand("UPDATE [" & strTable & "] SET " & String.Join(", ", cols.Select(Function(s) "[" & s & "] = ?")) &
                                        " WHERE " & String.Join(" AND ", keys.Select(Function(s) "[" & s & "] = ?")), cn)
            For Each s As String In cols
                cmd.Parameters.Add(New OleDbParameter With {.SourceColumn = s})
            Next
            For Each s As String In keys
                cmd.Parameters.Add(New OleDbParameter With {.SourceColumn = s, .SourceVersion = DataRowVersion.Original})
            Next
            Return cmd
        End Function
    End Class

End Namespace
