' Grades one exam part by inspecting an Access database file through an automation instance:
' StartPart opens the candidate's file and CorrectPart scores it. CorrectPart first confirms that
' the expected file is open and records the state of a loaded form. It then closes and reopens the
' file before checking table design, query results and table contents. Each check adds its
' sub-question mark (332 to 342) to objGlobalCandidate.Can_Part_Mark or reports it wrong, and the
' part total is then added into Can_Mark. strDBPath, set in StartPart, is shared by every check,
' and bQuestion carries Question5's result to the end of CorrectPart.
Partial Public Class Part_31
    Inherits PartsBase

    ''' <summary>
    ''' Holds Question5's outcome for sub-question 342. CorrectPart reads it only after Question1 to
    ''' Question4 have run, and Question5 sets it on every path, so a value left from an earlier
    ''' call is never read.
    ''' </summary>
    Private bQuestion As Boolean = False

    Public Overrides Sub StartPart(ByVal intPartID As Integer)

        ' The first row matching intPartID supplies the file path. strDBPath keeps it because
        ' CheckOpen, the reopen loop in CorrectPart and every SQL query in this class use it. The
        ' file is opened non-exclusively.
        Dim drRows As DataRow() = GlobalMethods.IntStartPartAccess(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        strDBPath = drRows(0)("tefl_filePath")
        objAccessApplication.OpenCurrentDatabase(drRows(0)("tefl_filePath"), False, "")

    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Can_Part_Mark is zeroed after the base call, so this part's marks start at 0 and
            ' every later check adds to it.
            objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then
                ' Question5 runs before the file is closed below, because closing the current
                ' database in Access also closes its open forms, and the form's IsLoaded state
                ' must be read while the candidate's session is still intact.
                Call Question5()
                Try
                    ' Closes the current database and the DAO workspace, pausing a second each
                    ' time, until DAO lists no open databases. The file at strDBPath is then
                    ' reopened, so the remaining checks run against a fresh open of it.
                    Do While objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0
                        objAccessApplication.CloseCurrentDatabase()
                        System.Threading.Thread.Sleep(1000)
                        objAccessApplication.DBEngine.Workspaces(0).Close()
                        If objAccessApplication.DBEngine.Workspaces(0).Databases.Count = 0 Then Exit Do
                    Loop
                    ' This repeats until DAO reports an open database. If either loop throws, the
                    ' catch logs the error, waits two seconds and grading continues with whatever is open.
                    Do While objAccessApplication.DBEngine.Workspaces(0).Databases.Count = 0
                        objAccessApplication.OpenCurrentDatabase(strDBPath, False, "")
                        System.Threading.Thread.Sleep(1000)
                    Loop
                Catch ex As Exception
                    objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                    System.Threading.Thread.Sleep(2000)

                End Try
                ' Question1 to Question4 each add or report their own sub-questions and catch
                ' their own errors, so one failing check does not stop the others.
                Call Question1()
                Call Question2()
                Call Question3()
                Call Question4()
                ' Sub-question 342 is scored from the form state that Question5 captured before
                ' the reopen.
                If bQuestion Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(342))
                Else
                    Call MyBase.ReportQuestion(342, False)
                End If

            End If
            ' Each part contributes an equal share. For example, a part mark of 80 with
            ' EXAM_PARTS_NO of 5 adds 16 to Can_Mark. When CheckOpen fails, the part mark is still
            ' 0, so nothing is added. The RPC branch below skips this line.
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO)
        Catch ex As Exception
            ' Only the lost-connection error of the Access automation server is handled, matched
            ' by its full message in both English and Arabic wording. The candidate is shown
            ' message key 81 with @@@ replaced by the part number, every sub-question of the part
            ' is reported wrong and the error is logged. Any other exception propagates to the
            ' caller.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or _
                ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For N As Integer = 332 To 342
                    Call MyBase.ReportQuestion(N, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a database is open and its name equals strDBPath, ignoring case. When
    ''' a different file is open, sub-questions 332 to 342 are reported wrong and False is returned.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Try
            If objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0 Then
                ' Both sides are lowered, so a path that differs only in letter case still counts
                ' as the expected file.
                If objAccessApplication.CurrentDb.Name.ToLower <> LCase(strDBPath) Then
                    For N As Integer = 332 To 342
                        Call MyBase.ReportQuestion(N, False)
                    Next
                    Return False
                End If
                Return True
            Else
                For N As Integer = 332 To 342
                    Call MyBase.ReportQuestion(N, False)
                Next
                Return False
            End If
        Catch ex As Exception
            ' This is the same RPC handling as in CorrectPart. Returning False stops CorrectPart
            ' from running any checks, and because every sub-question is already reported here,
            ' CorrectPart adds only the zero part mark.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or _
                ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For N As Integer = 332 To 342
                    Call MyBase.ReportQuestion(N, False)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            Else
                Throw ex
            End If
        End Try
    End Function

    ''' <summary>
    ''' 332 to 335, one a field: the table الطلاب has this field with this DAO type (10 Text, 8 Date/Time, 1 Yes/No)
    ''' and, for a text field, this size. A missing table or field fails its sub-questions.
    ''' </summary>
    Private Sub Question1()
        ' Each row holds a name, the expected DAO type and the expected text size. A size of 0
        ' skips the size test, as in the Date/Time and Yes/No rows. Example: a الهاتف Text field
        ' of size 20 fails the size test, and sub-question 334 is reported wrong.
        Dim arrFields(,) As Object = {{"اسم الطالب", 10, 50}, {"تاريخ الميلاد", 8, 0}, {"الهاتف", 10, 15}, {"مسجل", 1, 0}}
        Dim tblStudents As dao.TableDef = Nothing
        Try
            ' Attributes = 0 skips tables carrying any attribute flag, such as system or linked
            ' tables, so only an ordinary local table named الطلاب is used.
            For Each tbl As dao.TableDef In objAccessApplication.CurrentDb.TableDefs
                If tbl.Attributes = 0 And tbl.Name = "الطلاب" Then tblStudents = tbl
            Next
        Catch ex As Exception
        End Try
        For N As Integer = 0 To 3
            Try
                Dim fld = tblStudents.Fields(arrFields(N, 0))
                If fld.Type = arrFields(N, 1) And (arrFields(N, 2) = 0 Or fld.Size = arrFields(N, 2)) Then
                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(332 + N))
                    Continue For
                End If
            Catch ex As Exception
            End Try
            ' Reached on a type or size mismatch or on any error reading the field; a match skips
            ' it through Continue For.
            Call MyBase.ReportQuestion(332 + N, False)
        Next
    End Sub

    ''' <summary>
    ''' Scores 336 to 338 from the rows of the user table امتحانات المجمع, which must have at least
    ''' one row and four or more columns. Each sub-question is one pass over all rows that stops at
    ''' the first offending row.
    ''' </summary>
    Private Sub Question2()
        Try

            Dim bRightName As Boolean = True
            Dim bRightCourse As Boolean = True
            Dim bRightGov As Boolean = True
            Dim bExist As Boolean = False
            For Each tbl As dao.TableDef In objAccessApplication.CurrentDb.TableDefs
                If tbl.Attributes = 0 Then
                    If tbl.Name = "امتحانات المجمع" Then
                        Dim dt As DataTable = AccessExecuteSQLNewOffice(strDBPath, "SELECT  * FROM [امتحانات المجمع]")
                        If dt IsNot Nothing Then
                            If dt.Rows.Count > 0 And dt.Columns.Count >= 4 Then
                                bExist = True
                                ' A row fails 336 when its first column is exactly 002 or 003. The
                                ' value is wrapped in semicolons and searched for in ;002;003;, so
                                ' 003 matches ;003; while 03 or 0030 does not. Null values are
                                ' skipped.
                                Dim strCourse As String = "002;003;"
                                For Each dr As DataRow In dt.Rows
                                    If Not IsDBNull(dr(0)) Then
                                        If InStr(";" & strCourse, ";" & dr(0) & ";") > 0 Then
                                            bRightCourse = False
                                            Exit For
                                        End If
                                    End If
                                Next
                                If bRightCourse Then
                                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(336))
                                Else
                                    Call MyBase.ReportQuestion(336, False)
                                End If


                                ' For 337, column index 3 must be non-null and equal to مبنى
                                ' الأكاديميات in every row.
                                For Each dr As DataRow In dt.Rows
                                    If IsDBNull(dr(3)) Then
                                        bRightGov = False
                                        Exit For
                                    ElseIf dr(3) <> "مبنى الأكاديميات" Then
                                        bRightGov = False
                                        Exit For
                                    End If

                                Next

                                If bRightGov Then
                                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(337))
                                Else
                                    Call MyBase.ReportQuestion(337, False)
                                End If

                                ' For 338, column index 1 must be non-null in every row and must
                                ' neither start nor end with متقدم. A value containing it only in
                                ' the middle still passes.
                                For Each dr As DataRow In dt.Rows
                                    If IsDBNull(dr(1)) Then
                                        bRightName = False
                                        Exit For
                                    ElseIf CStr(dr(1)).StartsWith("متقدم") Or CStr(dr(1)).EndsWith("متقدم") Then
                                        bRightName = False
                                        Exit For
                                    End If

                                Next

                                If bRightName Then
                                    objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(338))
                                Else
                                    Call MyBase.ReportQuestion(338, False)
                                End If

                                ' Only the first qualifying table is graded. A table with the
                                ' right name but no rows or fewer than four columns leaves bExist
                                ' False, and 336 to 338 are then reported wrong below.
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            If Not bExist Then
                For N As Integer = 336 To 338
                    Call MyBase.ReportQuestion(N, False)
                Next
            End If
        Catch ex As Exception
            For N As Integer = 336 To 338
                Call MyBase.ReportQuestion(N, False)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Scores 339 and 340 from [امتحانات مستقبلية], whose result must have exactly four columns.
    ''' Each sub-question passes when a single row carries all four expected values, with the
    ''' numeric columns matched against the literals 7, 14 and 19.
    ''' </summary>
    Private Sub Question3()
        Try

            Dim RightAc1InstrData As Boolean = False
            Dim RightAc3InstrData As Boolean = False

            Dim mystr As String = "SELECT * from [امتحانات مستقبلية]"
            Dim dt As DataTable = AccessExecuteSQLNewOffice(strDBPath, mystr)

            If dt IsNot Nothing Then
                If dt.Columns.Count = 4 Then

                    For ind As Integer = 0 To dt.Rows.Count - 1
                        Dim dr As DataRow = dt.Rows(ind)
                        ' The two flags can be set by different rows, and a row matching neither
                        ' is ignored, so extra rows cost no marks.
                        If mdlFunctions.CheckNull(dr(0)) = "الطابق الأول" And mdlFunctions.CheckNull(dr(1)) = "خبير ادارة" _
                            And mdlFunctions.CheckNull(dr(2)) = "7" And mdlFunctions.CheckNull(dr(3)) = "14" Then

                            RightAc1InstrData = True
                        ElseIf mdlFunctions.CheckNull(dr(0)) = "الطابق الثالث" And mdlFunctions.CheckNull(dr(1)) = "مدرب محترف" _
                            And mdlFunctions.CheckNull(dr(2)) = "19" And mdlFunctions.CheckNull(dr(3)) = "19" Then
                            RightAc3InstrData = True
                        End If

                    Next
                End If
            End If

            If RightAc1InstrData Then
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(339))
            Else
                Call MyBase.ReportQuestion(339, False)
            End If

            If RightAc3InstrData Then
                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(340))
            Else
                Call MyBase.ReportQuestion(340, False)
            End If
        Catch ex As Exception
            Call MyBase.ReportQuestion(339, False)
            Call MyBase.ReportQuestion(340, False)
        End Try

    End Sub

    ''' <summary>
    ''' Scores 341 by comparing the user table المشاركين الجدد with الطلاب. Both queries must return
    ''' tables, and their column counts must be equal.
    ''' </summary>
    Private Sub Question4()
        Try
            For Each tbl As dao.TableDef In objAccessApplication.CurrentDb.TableDefs
                If tbl.Attributes = 0 Then
                    If tbl.Name = "المشاركين الجدد" Then
                        Dim dtNewStds As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [المشاركين الجدد]")
                        Dim dtStds As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [الطلاب]")
                        If dtNewStds IsNot Nothing And dtStds IsNot Nothing Then
                            ' When الطلاب has rows, the first column of each row must equal the
                            ' first column of the row at the same index in المشاركين الجدد.
                            ' Example: if row 2 differs, 341 is reported wrong and the sub exits
                            ' at once.
                            If dtStds.Rows.Count > 0 And dtStds.Columns.Count = dtNewStds.Columns.Count Then
                                For i As Integer = 0 To dtStds.Rows.Count - 1
                                    If dtStds.Rows(i).Item(0) <> dtNewStds.Rows(i).Item(0) Then
                                        Call MyBase.ReportQuestion(341, False)
                                        Exit Sub
                                    End If
                                Next
                                objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(341))
                                Exit Sub
                            Else
                                ' Not binds only to the row-count test, so this branch means that
                                ' الطلاب is empty and the column counts match; only the first
                                ' column names are compared then. With differing column counts
                                ' nothing is decided here, and the loop ends in the report below.
                                If Not dtStds.Rows.Count > 0 And dtStds.Columns.Count = dtNewStds.Columns.Count Then
                                    If dtStds.Columns(0).ColumnName = dtNewStds.Columns(0).ColumnName Then
                                        objGlobalCandidate.Can_Part_Mark += CInt(MyBase.GetSubQuestionMark(341))
                                        Exit Sub
                                    Else
                                        Call MyBase.ReportQuestion(341, False)
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' Reached when no user table named المشاركين الجدد exists or no branch above decided
            ' the result.
            Call MyBase.ReportQuestion(341, False)
        Catch ex As Exception
            Call MyBase.ReportQuestion(341, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets bQuestion True only when the form شهادات صادرة is open in the Access session and its
    ''' RecordSource is exactly الشهادات or contains FROM الشهادات. Either a bound table or query
    ''' text over that table passes.
    ''' </summary>
    Private Sub Question5()
        Try
            ' AllForms lists every form in the project, open or not. IsLoaded narrows this to the
            ' open form, whose live RecordSource is read through the Forms collection.
            For Each fle In objAccessApplication.CurrentProject.AllForms
                If fle.Name = "شهادات صادرة" And fle.IsLoaded Then
                    If objAccessApplication.Forms.Item(fle.Name).RecordSource = "الشهادات" _
                    Or InStr(objAccessApplication.Forms.Item(fle.Name).RecordSource, "FROM الشهادات") > 0 Then

                        bQuestion = True
                        Exit Sub


                    End If
                End If
            Next
            bQuestion = False
        Catch ex As Exception
            bQuestion = False
        End Try

    End Sub

End Class
