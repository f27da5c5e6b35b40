' Grades one practical exam part by inspecting the Access database the candidate worked on,
' through a shared Access automation object and the file path stored when the part starts.
' StartPart must run first, because it records strDBPath and opens that file. CorrectPart then
' confirms the right file is open and checks the loaded form while it is still open. It closes and
' reopens the database, then runs the table, data and query checks. Each passing sub-question from
' 1223 to 1233 adds its mark to the candidate's part mark, and each failing one is reported. A
' lost connection to Access reports every sub-question and ends grading quietly.
Partial Public Class Part_98
    Inherits PartsBase
    ''' <summary>
    ''' Holds Question5's result from the time the form is checked until CorrectPart awards or
    ''' reports 1233 after the other questions.
    ''' </summary>
    Dim bQuestion As Boolean = False
    Public Sub New()

    End Sub
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        ' Looks up this part's row by its ID to get the candidate's database file; an unknown ID
        ' leaves the array empty, and indexing it throws.
        Dim drwOneExamPart As DataRow() = GlobalMethods.IntStartPartAccess(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        strDBPath = drwOneExamPart(0)("tefl_filePath")
        ' The path is opened non-exclusively with an empty password; strDBPath is the value
        ' CheckOpen and the queries later compare against and read.
        objAccessApplication.OpenCurrentDatabase(drwOneExamPart(0)("tefl_filePath"), False, "")
    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)

            ' The part mark starts at zero so that the questions below can add to it; a failed
            ' CheckOpen leaves it at zero for the sum at the end.
            objGlobalCandidate.Can_Part_Mark = 0

            If CheckOpen() Then
                ' Runs before the database is closed, since closing the current database in Access
                ' also closes its forms and IsLoaded would then be false.
                Question5()
                Try
                    ' Closes the database and workspace, pausing for a second each time, until no
                    ' database remains open in the first workspace.
                    While objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0
                        objAccessApplication.CloseCurrentDatabase()
                        Threading.Thread.Sleep(1000)
                        objAccessApplication.DBEngine.Workspaces(0).Close()
                        If objAccessApplication.DBEngine.Workspaces(0).Databases.Count = 0 Then Exit While
                    End While

                    ' Reopens the same file until the workspace reports an open database again; a
                    ' failure here is logged and grading still continues.
                    While objAccessApplication.DBEngine.Workspaces(0).Databases.Count = 0
                        objAccessApplication.OpenCurrentDatabase(strDBPath, False, "")
                        Threading.Thread.Sleep(1000)
                    End While
                Catch ex As Exception
                    objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                    Threading.Thread.Sleep(2000)
                End Try
                Question1()
                Question2()
                Question3()
                Question4()

                ' 1233 is decided here from the stored form check rather than inside Question5, so
                ' its mark joins the others after the reopen.
                If bQuestion = True Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1233))
                Else
                    MyBase.ReportQuestion(1233)
                End If
            End If

            ' Adds this part's share of the overall mark; for example, a part mark of 10 in a
            ' five-part exam adds 2.
            objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
        Catch ex As Exception
            ' Matches the RPC-unavailable message in two language forms of the same text, meaning
            ' the Access process is gone; any other error is rethrown.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation,
                                    FormStartPosition.CenterScreen)
                ' Every sub-question of this part is reported as failed so that none is left
                ' ungraded.
                For intQuestion As Integer = 1223 To 1233
                    MyBase.ReportQuestion(intQuestion)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Exit Sub
            End If

            Throw ex
        End Try
    End Sub
    Private Function CheckOpen() As Boolean
        '1. Check if Database is Open or not.
        '2. if open make sure it is the correct database or not.
        Try
            If objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0 Then
                'database is open
                'make sure is correct database
                If objAccessApplication.CurrentDb().Name.ToLower = LCase(strDBPath) Then
                    'if open and it is the correct database, then it is ok
                    Return True
                End If
            End If
            ' Reached when no database is open or a different file is open; all sub-questions fail
            ' and CorrectPart skips the individual checks.
            For intQuestion As Integer = 1223 To 1233
                MyBase.ReportQuestion(intQuestion)
            Next
            Return False
        Catch ex As Exception
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation,
                                    FormStartPosition.CenterScreen)
                For intQuestion As Integer = 1223 To 1233
                    MyBase.ReportQuestion(intQuestion)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If

            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 1223 to 1226, one a field: the table Students has this field with this DAO type (10 Text, 8 Date/Time, 1 Yes/No)
    ''' and, for a text field, this size. A missing table or field fails its sub-questions.
    ''' </summary>
    Private Sub Question1()
        ' Each row holds the field name, the expected DAO type code and the expected size, where a
        ' size of 0 turns off the size test through the Or below.
        Dim arrFields(,) As Object = {{"Student Name", 10, 50}, {"Birth Date", 8, 0}, {"Phone", 10, 15}, {"Registered", 1, 0}}
        Dim TblStudents As dao.TableDef = Nothing
        Try
            For Each TblDf As dao.TableDef In objAccessApplication.CurrentDb().TableDefs
                ' Attributes = 0 keeps only tables with no DAO attribute flags set, which excludes
                ' system and linked tables.
                If TblDf.Attributes = 0 And TblDf.Name = "Students" Then TblStudents = TblDf
            Next
        Catch ex As Exception
        End Try
        For intField As Integer = 0 To 3
            Try
                ' If no Students table was found, TblStudents is Nothing, so this throws and the
                ' Catch lets the sub-question fall through to be reported.
                Dim fldStudent = TblStudents.Fields(arrFields(intField, 0))
                If fldStudent.Type = arrFields(intField, 1) And (arrFields(intField, 2) = 0 Or fldStudent.Size = arrFields(intField, 2)) Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1223 + intField))
                    Continue For
                End If
            Catch ex As Exception
            End Try
            MyBase.ReportQuestion(1223 + intField)
        Next
    End Sub

    Private Sub Question2()
        Try
            Dim bQueAllDist As Boolean = True
            Dim bQueNoAccAdv As Boolean = True
            Dim bQueNoAccAcd As Boolean = True
            Dim QueTablePresent As Boolean = False
            
            For Each TblDf As dao.TableDef In objAccessApplication.CurrentDb().TableDefs
                If TblDf.Attributes = 0 Then
                    If TblDf.Name = "AKMS Exams" Then
                        objAccessApplication.CloseCurrentDatabase()
                        objAccessApplication.OpenCurrentDatabase(strDBPath, False, "")
                        ' The table is read through a separate query call after the current
                        ' database has been closed and reopened.
                        Dim dtAccessTable As DataTable = AccessExecuteSQLNewOffice(strDBPath, "SELECT  * FROM [AKMS Exams]")
                        ' The table must have at least one row and at least four columns.
                        ' Otherwise the loop goes on without a match, and all three sub-questions
                        ' are reported below.
                        If Not dtAccessTable Is Nothing AndAlso (dtAccessTable.Rows.Count > 0 And dtAccessTable.Columns.Count >= 4) Then
                            QueTablePresent = True
                            ' Each value is wrapped in semicolons so that only whole codes match;
                            ' for example, "003" becomes ";003;" and is found, while "03" becomes
                            ' ";03;" and is not.
                            Dim strAll As String = "002;003;"
                            For Each drwAccessRecord As DataRow In dtAccessTable.Rows
                                If Not IsDBNull(drwAccessRecord(0)) Then
                                    If InStr(";" & strAll, ";" & drwAccessRecord(0) & ";") > 0 Then
                                        bQueAllDist = False
                                        Exit For
                                    End If
                                End If
                            Next
                            
                            If bQueAllDist Then
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1227))
                            Else
                                MyBase.ReportQuestion(1227)
                            End If

                            For Each drwAccessRecord As DataRow In dtAccessTable.Rows
                                ' 1228 passes only if every row's fourth column is non-null and
                                ' exactly "academies building"; a single other value fails it.
                                If IsDBNull(drwAccessRecord(3)) Then
                                    bQueNoAccAcd = False
                                    Exit For
                                End If
                                If drwAccessRecord(3) <> "academies building" Then
                                    bQueNoAccAcd = False
                                    Exit For
                                End If
                            Next
                            
                            If bQueNoAccAcd Then
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1228))
                            Else
                                MyBase.ReportQuestion(1228)
                            End If

                            For Each drwAccessRecord As DataRow In dtAccessTable.Rows
                                If IsDBNull(drwAccessRecord(1)) Then
                                    bQueNoAccAdv = False
                                    Exit For
                                End If
                                ' 1229 fails on any null second column or any value that starts or
                                ' ends with "Advanced", such as "Excel Advanced".
                                If CStr(drwAccessRecord(1)).EndsWith("Advanced") Or CStr(drwAccessRecord(1)).StartsWith("Advanced") Then
                                    bQueNoAccAdv = False
                                    Exit For
                                End If
                            Next
                            
                            If bQueNoAccAdv Then
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1229))
                            Else
                                MyBase.ReportQuestion(1229)
                            End If

                            ' Leaving here skips the fallback below, which reports 1227 to 1229
                            ' when no usable table was found.
                            Exit Sub
                        End If
                    End If
                End If
            Next

            If Not QueTablePresent Then
                For intQuestion As Integer = 1227 To 1229
                    MyBase.ReportQuestion(intQuestion)
                Next
            End If
        Catch ex As Exception
            For intQuestion As Integer = 1227 To 1229
                MyBase.ReportQuestion(intQuestion)
            Next
        End Try
    End Sub

    Private Sub Question3()
        Try
            Dim bQue1230 As Boolean = False
            Dim bQue1231 As Boolean = False

            Dim strSQL As String = "SELECT * from [Future Exams]"
            Dim dtFSchedule As DataTable = AccessExecuteSQLNewOffice(strDBPath, strSQL)
            ' The query result must have exactly four columns, or both sub-questions fail; any
            ' extra or missing column counts as wrong.
            If Not dtFSchedule Is Nothing AndAlso dtFSchedule.Columns.Count() = 4 Then
                For intFExamNum As Integer = 0 To dtFSchedule.Rows.Count - 1
                    Dim drwFExam As DataRow = dtFSchedule.Rows(intFExamNum)
                    ' All four values are compared as text, so the numbers must read "7" and "14"
                    ' exactly; one matching row anywhere in the table is enough.
                    If CheckNull(drwFExam(0)) = "First floor" _
                        And CheckNull(drwFExam(1)) = "Management expert" _
                        And CheckNull(drwFExam(2)) = "7" _
                        And CheckNull(drwFExam(3)) = "14" Then
                        bQue1230 = True
                    ElseIf CheckNull(drwFExam(0)) = "Second floor" _
                        And CheckNull(drwFExam(1)) = "Professional trainer" _
                        And CheckNull(drwFExam(2)) = "19" _
                        And CheckNull(drwFExam(3)) = "19" Then
                        bQue1231 = True
                    End If
                Next
            End If

            If bQue1230 Then
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1230))
            Else
                MyBase.ReportQuestion(1230)
            End If

            If bQue1231 Then
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1231))
            Else
                MyBase.ReportQuestion(1231)
            End If
        Catch ex As Exception
            ' A failed query, for example when the table is missing, fails both sub-questions.
            MyBase.ReportQuestion(1230)
            MyBase.ReportQuestion(1231)
        End Try
    End Sub
    Private Sub Question4()
        Try
            For Each TblDf As dao.TableDef In objAccessApplication.CurrentDb().TableDefs
                If TblDf.Attributes = 0 Then
                    If TblDf.Name = "New Participants" Then
                        Dim dtNPGo As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [New Participants]")
                        Dim dtPGo As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Students]")
                        ' Both tables must have the same column count. If Students has rows, each
                        ' row's first value must equal the first value of the row at the same
                        ' index in New Participants.
                        If dtPGo.Rows.Count > 0 And dtPGo.Columns.Count = dtNPGo.Columns.Count Then
                            For intRow As Integer = 0 To dtPGo.Rows.Count - 1
                                ' Extra rows in New Participants are not checked. If it has fewer
                                ' rows than Students, the index goes out of range, and the Catch
                                ' reports 1232.
                                If dtPGo.Rows(intRow)(0) <> dtNPGo.Rows(intRow)(0) Then
                                    MyBase.ReportQuestion(1232)
                                    Exit Sub
                                End If
                            Next
                            objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1232))
                            Exit Sub
                        ElseIf dtPGo.Rows.Count <= 0 And dtPGo.Columns.Count = dtNPGo.Columns.Count Then
                            If dtPGo.Columns(0).ColumnName = dtNPGo.Columns(0).ColumnName Then
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(1232))
                            Else
                                MyBase.ReportQuestion(1232)
                            End If
                            Exit Sub
                        End If
                    End If
                End If
            Next
            ' Reached when New Participants is missing or its column count differs from that of
            ' Students.
            MyBase.ReportQuestion(1232)
        Catch ex As Exception
            MyBase.ReportQuestion(1232)
        End Try
    End Sub
    Private Sub Question5()
        Try
            For Each frmCurrent As Object In objAccessApplication.CurrentProject.AllForms
                ' Only a form that is both named "Issued Certificates" and currently open in
                ' Access counts.
                If frmCurrent.Name = "Issued Certificates" And frmCurrent.IsLoaded Then
                    If objAccessApplication.Forms.Item(frmCurrent.Name).RecordSource = "Certificates" _
                    Or InStr(objAccessApplication.Forms.Item(frmCurrent.Name).RecordSource, "FROM Certificates") > 0 Then
                        bQuestion = True
                        Exit Sub
                    End If
                End If
            Next

            ' The field is reset explicitly because it keeps its value from any earlier call on
            ' the same instance.
            bQuestion = False
        Catch ex As Exception
            bQuestion = False
        End Try
    End Sub

End Class
