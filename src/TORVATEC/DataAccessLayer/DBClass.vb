' Shared helpers that run SQL over OLE DB. One executes a command and reports success as a
' Boolean; the others fill a DataTable and return Nothing on any exception.
Imports System.Data.OleDb

Namespace TORVATEC.DataAccessLayer
  Public Class DBClass

#Region "Classe Methods"

    'Executing None Query(Usefull For Updating, Inserting, &Deleting)
    Public Shared Function ExecuteNoneQuery(ByVal strSQL As String, ByVal DSN As String) As Boolean
      Try

        ' Using disposes the connection even when Open or ExecuteNonQuery throws.
        Using objConnection As New OleDbConnection(DSN)
          Dim objCommand As New OleDbCommand(strSQL, objConnection)

          objConnection.Open()
          objCommand.ExecuteNonQuery()
          objConnection.Close()
        End Using

      Catch ex As Exception
        Return False
      End Try

      Return True
    End Function

    'Executing Select Query(Usefull For Retrieving Data From DBs)
    Public Shared Function ExecuteSelect(ByVal strSQL As String, ByVal DSN As String) As DataTable

      Try
        ' Fill opens and closes the connection itself, so none is opened here.
        Dim objAdapter As New OleDbDataAdapter(strSQL, DSN)
        Dim objDs As New DataSet("MyDB")

        objAdapter.Fill(objDs, "tbl")

        Return CType(objDs.Tables("tbl"), DataTable)


      Catch ex As OleDbException
        Return Nothing
      Catch ex As Exception
        Return Nothing
      End Try
    End Function

    Public Shared Function ExecuteSelect(ByRef objAdapter As OleDbDataAdapter, ByVal strSQL As String, ByVal DSN As String) As DataTable
      Try
        Dim oConn As New OleDb.OleDbConnection(DSN)
        ' The new adapter is handed back through objAdapter, so the caller keeps it along with its
        ' connection.
        objAdapter = New OleDbDataAdapter(strSQL, oConn)
        Dim ds As New DataSet("MyDB")

        objAdapter.Fill(ds, "tbl")
        Return CType(ds.Tables("tbl"), DataTable)

      Catch ex As Exception
        Return Nothing
      End Try
    End Function

#End Region

  End Class
End Namespace
