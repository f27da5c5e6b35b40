' Gives the exam program its database access through one class whose public methods each run a
' single SQL statement against a SQL Server Compact database. Each method opens its own connection
' from the saved connection string, builds a command with typed parameters, and either fills a new
' DataTable or runs a non-query. Calls need no set order and keep no open connection between them.
' The only state carried from call to call is the command and adapter fields, which each call
' replaces. Reads cover centers, keys, exams, parts, files, questions and sub-questions; writes
' cover center IPs and the exam history table.
Imports System.Data.SqlServerCe
''' <summary>
''' Every method follows the same open, run, close pattern, so a new query should copy it: open
''' inside Using, set objCommand, run it, and leave cleanup to the Finally and Using blocks.
''' </summary>
Public Class GetSDFData
    ''' <summary>
    ''' Replaced by each method before it runs and disposed in that method's Finally, so its value
    ''' after a call refers to a command that has already been disposed.
    ''' </summary>
    Private objCommand As SqlCeCommand
    ''' <summary>
    ''' Set only by the methods that return a DataTable and used right away to fill it; the adapter
    ''' is not disposed here and stays referenced until the next read replaces it.
    ''' </summary>
    Private DataAdapter As SqlCeDataAdapter
    Private DBPath As String = Application.StartupPath + "\DB\Demo_DB.sdf"
    ''' <summary>
    ''' Read once when an instance is created; every method builds a fresh SqlCeConnection from this
    ''' value, so changing the setting later does not affect an instance that already exists.
    ''' </summary>
    Private strConnection As String = My.Settings.SequrityDBConnectionString

    ''' <summary>
    ''' Returns every row and column of EVVENIX_Centers. When the table has no rows, the result is
    ''' an empty DataTable, not Nothing.
    ''' </summary>
    Public Function GetCenterData() As DataTable
        Dim dt As New DataTable
        ' The Using block disposes the connection after the Finally has closed it, so the
        ' connection is released even when Open or Fill throws.
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select * from EVVENIX_Centers"
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                DataAdapter = New SqlCeDataAdapter(objCommand)
                ' Fill reads the result set into dt and creates its columns from the query's
                ' schema, so callers see whatever columns the table has at the time of the call.
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                ' Cleanup runs only when Open has succeeded, which is the case in which this call
                ' has also assigned objCommand. When Open fails, the Using block alone disposes
                ' the connection.
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Sets tcnt_ip on the centers row whose tcnt_id equals CenterID. If no row matches, nothing
    ''' changes and no error is raised, because the affected-row count from ExecuteNonQuery is
    ''' ignored.
    ''' </summary>
    Public Sub UpdateCenterIP(ByVal CenterIP As String, ByVal CenterID As Int32)
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "update EVVENIX_Centers set tcnt_ip = @CenterIP where  tcnt_id = @CenterID  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                ' The parameter is declared as NVarChar with size 100, so that is the length the
                ' provider is told to expect for the IP text.
                objCommand.Parameters.Add(New SqlCeParameter("@CenterIP", SqlDbType.NVarChar, 100)).Value = CenterIP
                objCommand.Parameters.Add(New SqlCeParameter("@CenterID", SqlDbType.Int)).Value = CenterID
                objCommand.ExecuteNonQuery()
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Returns every row of EVVENIX_ExamKeys without filtering, or an empty table when there are
    ''' none.
    ''' </summary>
    Public Function GetKeys() As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select * from EVVENIX_ExamKeys"
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns the exam info rows used for exam selection, filtered by two conditions in the query
    ''' text.
    ''' </summary>
    Public Function GetEVVENIXExams() As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                ' Both conditions are fixed in the SQL text. A row with texi_id 0 is always left
                ' out, and only rows whose texi_tcri_id_CertificatesInfo equals 1 are kept, so
                ' with rows of ids 0, 3 and 5 all under certificate 1, only 3 and 5 come back.
                Dim SqlStr As String = "Select * from EVVENIX_ExamsInfo  where texi_id not in (0) and texi_tcri_id_CertificatesInfo = 1 "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns every EVVENIX_ExamsInfo row whose texi_id equals the argument, or an empty table
    ''' when there is no match.
    ''' </summary>
    Public Function GetEVVENIXExamByID(ByVal texi_id As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select * from EVVENIX_ExamsInfo  where texi_id = @texi_id  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@texi_id", SqlDbType.Int)).Value = texi_id
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Draws up to NoOfQuestions question rows for one language, in random order.
    ''' </summary>
    Public Function GetEVVENIXITExamQuestions(ByVal teiq_lang_id As Integer, ByVal NoOfQuestions As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                ' ORDER BY NEWID() gives each row a new random key, so the order changes on every
                ' call. For example, with language 2 and NoOfQuestions 10, up to 10 of the
                ' language-2 rows are returned; if only 6 exist, all 6 come back, shuffled.
                Dim SqlStr As String = "Select  top(@NoOfQuestions) *  from EVVENIX_ExamsITQuestions2013  where teiq_lang_id = @teiq_lang_id ORDER BY NEWID()  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@teiq_lang_id", SqlDbType.Int)).Value = teiq_lang_id
                objCommand.Parameters.Add(New SqlCeParameter("@NoOfQuestions", SqlDbType.Int)).Value = NoOfQuestions
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns up to PartsCount parts of one exam in one language, keeping only rows whose texp_is7
    ''' flag is 1.
    ''' </summary>
    Public Function GetEVVENIXITWin7ExamParts(ByVal PartsCount As Integer, ByVal texp_texi_id_examsInfo As Integer, ByVal texp_clng_id_Languages As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                ' The query has no ORDER BY. When more than PartsCount rows match, the query text
                ' does not decide which ones TOP keeps.
                Dim SqlStr As String = "Select top (@PartsCount) *  from EVVENIX_ExamsParts2013  " & _
                                       "where texp_texi_id_examsInfo = @texp_texi_id_examsInfo and texp_clng_id_Languages = @texp_clng_id_Languages and texp_is7 = 1   "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@texp_texi_id_examsInfo", SqlDbType.Int)).Value = texp_texi_id_examsInfo
                objCommand.Parameters.Add(New SqlCeParameter("@texp_clng_id_Languages", SqlDbType.Int)).Value = texp_clng_id_Languages
                ' PartsCount is added last even though it comes first in the SQL text. Every
                ' parameter is named in the text, so each value is matched to its name.
                objCommand.Parameters.Add(New SqlCeParameter("@PartsCount", SqlDbType.Int)).Value = PartsCount
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Same query as the Win7 method, except that the filter uses the texp_is8_1 flag. A part
    ''' flagged for several versions can be returned by each of the matching methods.
    ''' </summary>
    Public Function GetEVVENIXITWin8_1ExamParts(ByVal PartsCount As Integer, ByVal texp_texi_id_examsInfo As Integer, ByVal texp_clng_id_Languages As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select top (@PartsCount) *  from EVVENIX_ExamsParts2013  " & _
                                       "where texp_texi_id_examsInfo = @texp_texi_id_examsInfo and texp_clng_id_Languages = @texp_clng_id_Languages and texp_is8_1 = 1  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@texp_texi_id_examsInfo", SqlDbType.Int)).Value = texp_texi_id_examsInfo
                objCommand.Parameters.Add(New SqlCeParameter("@texp_clng_id_Languages", SqlDbType.Int)).Value = texp_clng_id_Languages
                objCommand.Parameters.Add(New SqlCeParameter("@PartsCount", SqlDbType.Int)).Value = PartsCount
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Same query again, filtered on texp_is10. If another version flag is added, this method is
    ''' the one to copy.
    ''' </summary>
    Public Function GetEVVENIXITWin10ExamParts(ByVal PartsCount As Integer, ByVal texp_texi_id_examsInfo As Integer, ByVal texp_clng_id_Languages As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select top (@PartsCount) *  from EVVENIX_ExamsParts2013  " & _
                                       "where texp_texi_id_examsInfo = @texp_texi_id_examsInfo and texp_clng_id_Languages = @texp_clng_id_Languages and texp_is10 = 1 "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@texp_texi_id_examsInfo", SqlDbType.Int)).Value = texp_texi_id_examsInfo
                objCommand.Parameters.Add(New SqlCeParameter("@texp_clng_id_Languages", SqlDbType.Int)).Value = texp_clng_id_Languages
                objCommand.Parameters.Add(New SqlCeParameter("@PartsCount", SqlDbType.Int)).Value = PartsCount
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns the file rows of one part. The part id is a Long bound as BigInt, which matches the
    ''' part id type used for questions and history.
    ''' </summary>
    Public Function GetPartFilesByPartID(ByVal tefl_texp_id_ExamsParts2013 As Long) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select *  from EVVENIX_ExamsFiles2013  " & _
                                       "where tefl_texp_id_ExamsParts2013 = @tefl_texp_id_ExamsParts2013 "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@tefl_texp_id_ExamsParts2013", SqlDbType.BigInt)).Value = tefl_texp_id_ExamsParts2013
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns every part of an exam in one language, with no row limit and no version flag check.
    ''' It is a superset of what the three version methods return for the same arguments.
    ''' </summary>
    Public Function GetPartsByExamIDAndLanguageID(ByVal texp_texi_id_examsInfo As Integer, ByVal texp_clng_id_Languages As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select  *  from EVVENIX_ExamsParts2013  " & _
                                       "where texp_texi_id_examsInfo = @texp_texi_id_examsInfo and texp_clng_id_Languages = @texp_clng_id_Languages    "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@texp_texi_id_examsInfo", SqlDbType.Int)).Value = texp_texi_id_examsInfo
                objCommand.Parameters.Add(New SqlCeParameter("@texp_clng_id_Languages", SqlDbType.Int)).Value = texp_clng_id_Languages
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns every row of EVVENIX_ExamsQuestions2013 across all parts. Use
    ''' GetExamQuestionsByPartID to get the questions of a single part.
    ''' </summary>
    Public Function GetExamQuestions() As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select   *  from EVVENIX_ExamsQuestions2013  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns the questions whose texq_texp_id_ExamsParts2013 equals PartID. Those part ids come
    ''' from the part rows the parts methods return.
    ''' </summary>
    Public Function GetExamQuestionsByPartID(ByVal PartID As Long) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select   *  from EVVENIX_ExamsQuestions2013 where texq_texp_id_ExamsParts2013 = @PartID "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@PartID", SqlDbType.BigInt)).Value = PartID
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns every sub-question row without filtering. It covers the same table as
    ''' GetExamSubQuestionsByQuestionID, but for all questions.
    ''' </summary>
    Public Function GetExamSubQuestions() As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select   *  from EVVENIX_ExamsSubQuestions2013  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Returns the sub-questions linked through tesq_texq_id_ExamsQuestions2013 to the given
    ''' question id, or an empty table when none are linked.
    ''' </summary>
    Public Function GetExamSubQuestionsByQuestionID(ByVal QuestionID As Long) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select   *  from EVVENIX_ExamsSubQuestions2013 where tesq_texq_id_ExamsQuestions2013 = @QuestionID "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@QuestionID", SqlDbType.BigInt)).Value = QuestionID
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Deletes every history row of the candidate across all exams. ClearHistory narrows this to
    ''' one exam; calling this method for a candidate with no rows does nothing.
    ''' </summary>
    Public Sub ClearTestedParts(ByVal CandidateID As Long)
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "delete  from EVVENIX_ExamHistoty  where texh_candID = @CandidateID "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@CandidateID", SqlDbType.BigInt)).Value = CandidateID
                objCommand.ExecuteNonQuery()
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Deletes the candidate's history rows for one exam only. For example, with candidate 7 and
    ''' exam 2, rows for candidate 7 under exam 3 are left in place.
    ''' </summary>
    Public Sub ClearHistory(ByVal CandidateID As Long, ByVal ExamID As Integer)
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "delete  from EVVENIX_ExamHistoty  where texh_candID = @CandidateID and texh_exam_id = @ExamID  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@CandidateID", SqlDbType.BigInt)).Value = CandidateID
                objCommand.Parameters.Add(New SqlCeParameter("@ExamID", SqlDbType.Int)).Value = ExamID
                objCommand.ExecuteNonQuery()
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Adds one history row for a candidate's attempt at a part. texh_id is not in the column list,
    ''' so the caller does not supply it; a later UpdateExamHistory needs that id.
    ''' </summary>
    Public Sub InsertExamHistory(ByVal CandidateID As Long, ByVal HDate As String, ByVal Mark As Double, ByVal TimePassed As Integer, ByVal ExamID As Integer, ByVal PartID As Long, ByVal isFinished As Boolean)
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "insert into EVVENIX_ExamHistoty (texh_candID ,texh_date, texh_mark ,texh_timePassed ,texh_exam_id ,texh_part_id ,texh_isFinished) values (@CandidateID,@HDate,@Mark,@TimePassed,@ExamID,@PartID,@isFinished)  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@CandidateID", SqlDbType.BigInt)).Value = CandidateID
                ' HDate arrives as a string but is bound as DateTime, so it must be text the
                ' provider can convert to a date when the command runs.
                objCommand.Parameters.Add(New SqlCeParameter("@HDate", SqlDbType.DateTime)).Value = HDate
                objCommand.Parameters.Add(New SqlCeParameter("@Mark", SqlDbType.Float)).Value = Mark
                objCommand.Parameters.Add(New SqlCeParameter("@TimePassed", SqlDbType.Int)).Value = TimePassed
                objCommand.Parameters.Add(New SqlCeParameter("@ExamID", SqlDbType.Int)).Value = ExamID
                objCommand.Parameters.Add(New SqlCeParameter("@PartID", SqlDbType.BigInt)).Value = PartID
                ' Bound as Bit. A False value here is what GetDataUnfinished later matches with
                ' texh_isFinished = 0.
                objCommand.Parameters.Add(New SqlCeParameter("@isFinished", SqlDbType.Bit)).Value = isFinished
                objCommand.ExecuteNonQuery()
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Overwrites all seven data columns of the history row whose texh_id equals ID. Every argument
    ''' must be supplied, because a column is never left at its old value; if no row has that id,
    ''' nothing changes.
    ''' </summary>
    Public Sub UpdateExamHistory(ByVal CandidateID As Long, ByVal HDate As String, ByVal Mark As Double, ByVal TimePassed As Integer, ByVal ExamID As Integer, ByVal PartID As Long, ByVal isFinished As Boolean, ByVal ID As Integer)
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                ' The statement is built from two string pieces joined with a line continuation.
                ' The second piece starts with a comma that continues the SET list, so keep it
                ' when editing.
                Dim SqlStr As String = "update  EVVENIX_ExamHistoty set texh_candID = @CandidateID ,texh_date = @HDate , texh_mark = @Mark ,texh_timePassed = @TimePassed  " & _
                                       ",texh_exam_id = @ExamID ,texh_part_id =@PartID ,texh_isFinished = @isFinished where texh_id = @ID "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                objCommand.Parameters.Add(New SqlCeParameter("@CandidateID", SqlDbType.BigInt)).Value = CandidateID
                objCommand.Parameters.Add(New SqlCeParameter("@HDate", SqlDbType.DateTime)).Value = HDate
                objCommand.Parameters.Add(New SqlCeParameter("@Mark", SqlDbType.Float)).Value = Mark
                objCommand.Parameters.Add(New SqlCeParameter("@TimePassed", SqlDbType.Int)).Value = TimePassed
                objCommand.Parameters.Add(New SqlCeParameter("@ExamID", SqlDbType.Int)).Value = ExamID
                objCommand.Parameters.Add(New SqlCeParameter("@PartID", SqlDbType.BigInt)).Value = PartID
                objCommand.Parameters.Add(New SqlCeParameter("@isFinished", SqlDbType.Bit)).Value = isFinished
                ' ID is declared Integer but bound as BigInt. The value widens without loss, so
                ' any Integer id can be passed.
                objCommand.Parameters.Add(New SqlCeParameter("@ID", SqlDbType.BigInt)).Value = ID
                objCommand.ExecuteNonQuery()
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Finds the candidate's history rows for one exam that are not yet finished, meaning rows
    ''' stored with isFinished False by InsertExamHistory or UpdateExamHistory.
    ''' </summary>
    Public Function GetDataUnfinished(ByVal CandidateID As Integer, ByVal ExamID As Integer) As DataTable
        Dim dt As New DataTable
        Using SqlConn As New SqlCeConnection(strConnection)
            Try
                SqlConn.Open()
                Dim SqlStr As String = "Select  *  from EVVENIX_ExamHistoty  where texh_candID = @CandidateID and texh_exam_id = @ExamID and texh_isFinished = 0  "
                objCommand = New SqlCeCommand(SqlStr, SqlConn)
                ' CandidateID is an Integer bound as Int here, while the insert, update and delete
                ' methods take a Long. Candidate ids above Int32.MaxValue therefore cannot be
                ' passed to this method.
                objCommand.Parameters.Add(New SqlCeParameter("@CandidateID", SqlDbType.Int)).Value = CandidateID
                objCommand.Parameters.Add(New SqlCeParameter("@ExamID", SqlDbType.Int)).Value = ExamID
                DataAdapter = New SqlCeDataAdapter(objCommand)
                DataAdapter.Fill(dt)
            Catch ex As SqlCeException
                Throw ex
            Finally
                If SqlConn.State = ConnectionState.Open Then
                    objCommand.Dispose()
                    SqlConn.Close()
                End If
            End Try
        End Using
        ' An empty table means the candidate has no unfinished attempt at this exam; several rows
        ' can come back when more than one part is still open.
        Return dt
    End Function
End Class
