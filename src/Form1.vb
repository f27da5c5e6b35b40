' Reads and writes rows in local SQL Server Compact database files from a form: one routine fills
' a DataTable with every sub-question row from the client database, one inserts a single
' sub-question row into the question-manager database, and one updates one answer column of one
' record in the database named in the application's configuration file. Each routine opens its own
' connection inside a Using block, builds its command into the form-level objCommand field, and
' rethrows SQL Compact failures to the caller. Because objCommand and DataAdapter are form fields,
' each call replaces whatever the previous call left in them.
Imports System.Data.SqlServerCe
Imports System


Public Class Form1
    ''' <summary>
    ''' Shared by all three routines; each call overwrites it with its own command, and that
    ''' routine's Finally block disposes it.
    ''' </summary>
    Dim objCommand As SqlCeCommand
    Dim DataAdapter As SqlCeDataAdapter
    Dim DBPath As String = Application.StartupPath & "\DB\EVVENIX_DB.sdf"
    ''' <summary>
    ''' Connection string for the question-manager database that the insert routine writes to; it
    ''' names a fixed absolute file path, so the file must exist there.
    ''' </summary>
    Dim strConnection As String = "Data Source=C:\" + "Users\" + "exampleuser\" + "Desktop\TORVATEC-Question-Manager\" + "TORVATEC-Question-Manager\" + "EVVENIX_DB.sdf;Password=YOUR_DB_PASSWORD"
    ''' <summary>
    ''' Connection string for the client database read by GetSubQuestions.
    ''' </summary>
    Dim strConnectionagca As String = "Data Source=C:\" + "Users\" + "exampleuser\" + "Desktop\2015-12-06\" + "TORVATEC-Client-DB.sdf;Password=YOUR_CLIENT_DB_PASSWORD"


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        
    End Sub


    ''' <summary>
    ''' Returns every column of every row of Que_Sub_Question; an empty table still yields a
    ''' DataTable with its columns and no rows. The connection is opened before Fill, so the adapter
    ''' leaves it open and the Finally block closes it.
    ''' </summary>
    Function GetSubQuestions() As DataTable

        Dim dt2 As New DataTable
        Using sqlconn2 As New SqlCeConnection(strConnectionagca)
            Try
                sqlconn2.Open()
                Dim que As String = "Select * from Que_Sub_Question"
                objCommand = New SqlCeCommand(que, sqlconn2)
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt2)

            Catch ex As SqlCeException
                Throw ex
            Finally
                ' Cleanup runs only when Open succeeded; if Open threw, this call never assigned
                ' objCommand, and the Using block alone releases the connection.
                If sqlconn2.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    sqlconn2.Close()
                End If
            End Try

        End Using
        Return dt2
    End Function

    ''' <summary>
    ''' Inserts one row, passing every value through a typed parameter rather than building the SQL
    ''' text, so quotes or other special characters in the descriptions need no escaping. A
    ''' duplicate key or a constraint failure surfaces as a SqlCeException rethrown to the caller.
    ''' </summary>
    Sub InsertExamsSubQuestions2013(ByVal tesq_id As Int64, ByVal tesq_character As String, ByVal tesq_description As String, _
                                     ByVal tesq_mark As Double, ByVal tesq_errorDescription As String, _
                                     ByVal tesq_texq_id_ExamsQuestions2013 As Int64, ByVal tesq_MetaData As String)
        Using SqlConnection As New SqlCeConnection(strConnection)
            Try
                SqlConnection.Open()
                Dim que As String = _
                "INSERT INTO EVVENIX_ExamsSubQuestions2013 (tesq_id,tesq_character,tesq_description,tesq_mark,tesq_errorDescription,tesq_texq_id_ExamsQuestions2013," & _
                "tesq_MetaData) Values (@tesq_id,@tesq_character,@tesq_description,@tesq_mark,@tesq_errorDescription,@tesq_texq_id_ExamsQuestions2013,@tesq_MetaData)"
                objCommand = New SqlCeCommand(que, SqlConnection)
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_id", SqlDbType.BigInt)).Value = tesq_id
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_character", SqlDbType.NChar, 10)).Value = tesq_character
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_description", SqlDbType.NText)).Value = tesq_description
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_mark", SqlDbType.Float)).Value = tesq_mark
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_errorDescription", SqlDbType.NVarChar, 1000)).Value = tesq_errorDescription
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_texq_id_ExamsQuestions2013", SqlDbType.BigInt)).Value = tesq_texq_id_ExamsQuestions2013
                objCommand.Parameters.Add(New SqlCeParameter("@tesq_MetaData", SqlDbType.NVarChar, 100)).Value = tesq_MetaData
                objCommand.ExecuteNonQuery()

            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConnection.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConnection.Close()
                End If
            End Try

        End Using
    End Sub

    ''' <summary>
    ''' Writes the value held in a into the answer A column of the record whose id is 507; if no
    ''' record has that id, ExecuteNonQuery affects no rows and nothing is reported.
    ''' </summary>
    Public Sub UpdateITQ()

        ' If no "EVVENIX_Demo_DB" entry exists in the configuration file, ConnectionStrings
        ' returns Nothing and this line throws.
        Dim connectstring As String = Configuration.ConfigurationManager.ConnectionStrings("EVVENIX_Demo_DB").ConnectionString

        Dim q As String = ""
        Dim a As String = "TdlUocBBVII0eo6IiDIia4zFn9tM1Da4BiiRcWLk6KVPS+bdkMvWxiuJ1iZ/rXbu"
        Dim b As String = ""
        Dim c As String = ""
        Dim d As String = ""
        Dim ID As Int64 = 507

        Using SqlConnection As New SqlCeConnection(connectstring)
            Try
                SqlConnection.Open()

                Dim que As String = "update EVVENIX_ExamsITQuestions2013 set teiq_answerA = @A  where  teiq_id = @ID  "
                objCommand = New SqlCeCommand(que, SqlConnection)

                objCommand.Parameters.Add(New SqlCeParameter("@Q", SqlDbType.NVarChar, 4000)).Value = q
                objCommand.Parameters.Add(New SqlCeParameter("@a", SqlDbType.NVarChar, 4000)).Value = a
                objCommand.Parameters.Add(New SqlCeParameter("@b", SqlDbType.NVarChar, 4000)).Value = b
                objCommand.Parameters.Add(New SqlCeParameter("@c", SqlDbType.NVarChar, 4000)).Value = c
                objCommand.Parameters.Add(New SqlCeParameter("@d", SqlDbType.NVarChar, 4000)).Value = d
                objCommand.Parameters.Add(New SqlCeParameter("@ID", SqlDbType.BigInt)).Value = ID
                objCommand.ExecuteNonQuery()

            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConnection.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConnection.Close()
                End If
            End Try

        End Using

    End Sub

End Class
