' Marks another exam part from a candidate's Access database, which StartPart opens in the Access
' application itself. The checks read the file's table definitions through DAO and its table
' contents through queries. CorrectPart resets the part mark and needs CheckOpen to confirm that
' the open file is still the expected one. It then runs Question1 to Question5, which add marks
' for sub-questions 282 to 291 and 294 or report them; 292 and 293 are never touched here. The
' part total divided by the number of exam parts is added to Can_Mark, and an RPC failure reaching
' Access reports all eleven sub-questions.
Partial Public Class Part_27
    Inherits PartsBase
    Public Overrides Sub StartPart(ByVal intPartID As Integer)

        ' Only the first row for this part id is used; its path is both kept for later queries and
        ' opened in Access.
        Dim Rows As DataRow() = IntStartPartAccess(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        strDBPath = Rows(0).Item("tefl_filePath")
        ' The database is opened non-exclusively with an empty password argument; CheckOpen later
        ' confirms that it is still Access's current database.
        objAccessApplication.OpenCurrentDatabase(Rows(0).Item("tefl_filePath"), False, "")
    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Reset so that only this part's sub-questions feed the Can_Mark share below.
            objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' For example, 6 marks with 3 exam parts adds 2.
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark) / objGlobalExam.EXAM_PARTS_NO
        Catch ex As Exception
            ' Only the RPC-unavailable message, in English or Arabic-localised form, is handled;
            ' other exceptions are rethrown.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                ' Reports 282 to 291 and then 294, the same eleven sub-questions that Question1 to
                ' Question5 mark.
                For i = 282 To 291
                    ReportQuestion(i)
                Next
                ReportQuestion(294)
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub
    Private Function CheckOpen() As Boolean
        Try
            If objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0 Then
                ' The comparison ignores case but otherwise needs the exact path that StartPart
                ' opened.
                If objAccessApplication.CurrentDb.Name.ToLower = LCase(strDBPath) Then
                    CheckOpen = True
                Else
                    For i = 282 To 291
                        ReportQuestion(i)
                    Next
                    ReportQuestion(294)
                    CheckOpen = False
                End If
            Else
                For i = 282 To 291
                    ReportQuestion(i)
                Next
                ReportQuestion(294)
                CheckOpen = False
            End If
        Catch ex As Exception
            ' Same handling as CorrectPart. Returning False skips the questions, so the part adds
            ' zero to Can_Mark.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For i = 282 To 291
                    ReportQuestion(i)
                Next
                ReportQuestion(294)
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                CheckOpen = False
                Exit Function
            Else
                Throw ex
            End If
        End Try
    End Function

    Private Sub Question1()
        Try
            Dim bAcademiesTableFound As Boolean = False
            Dim bAcademiesTableHasOneName As Boolean = False
            ' Walks the definitions of the database Access has open, rather than a query result,
            ' so that field size and type can be checked.
            For Each tbl As dao.TableDef In objAccessApplication.CurrentDb.TableDefs
                ' An Attributes value of 0 keeps only ordinary local tables; system, hidden or
                ' linked tables carry flag bits and are skipped.
                If tbl.Attributes = 0 Then
                    If tbl.Name = "الأكاديميات" Then
                        bAcademiesTableFound = True
                        ' 282 needs exactly one field with that name, size 45 and type 10, which
                        ' is DAO's text type. Either way, the loop stops at the first table with
                        ' the expected name.
                        If tbl.Fields.Count = 1 And tbl.Fields(0).Name = "أسماء الأكاديميات" And tbl.Fields(0).Size = 45 And tbl.Fields(0).Type = 10 Then
                            bAcademiesTableHasOneName = True
                            Exit For
                        Else
                            Exit For
                        End If
                    End If
                End If
            Next
            If bAcademiesTableHasOneName Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(282))
            Else
                ReportQuestion(282)
            End If
            ' 283 only needs the table to exist, so a table with the wrong field still earns 283
            ' while losing 282.
            If bAcademiesTableFound Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(283))
            Else
                ReportQuestion(283)
            End If

        Catch ex As Exception
            ReportQuestion(282)
            ReportQuestion(283)
        End Try
    End Sub

    ''' <summary>
    ''' 284 to 287, one a name: the table الأكاديميات (made in Question1) holds this academy name in its first field.
    ''' </summary>
    Private Sub Question2()
        Dim arrNames() As String = {"أكاديمية اللغات", "أكاديمية الإدارة", "أكاديمية التقنية", "أكاديمية المحاسبة"}
        Dim arrFound(3) As Boolean
        Try
            Dim dtAcademies As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [الأكاديميات]")
            If dtAcademies IsNot Nothing Then
                For Each Row As DataRow In dtAcademies.Rows
                    ' Array.IndexOf needs an exact match of the whole value. Extra or duplicate
                    ' rows change nothing, and an error keeps the names already found.
                    Dim intName As Integer = Array.IndexOf(arrNames, CheckNull(Row(0)))
                    If intName >= 0 Then arrFound(intName) = True
                Next
            End If
        Catch ex As Exception
        End Try
        For i = 0 To 3
            If arrFound(i) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(284 + i))
            Else
                ReportQuestion(284 + i)
            End If
        Next
    End Sub

    Private Sub Question3()
        Try
            Dim dtTrainingProgram As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [البرنامج التدريبي]")
            If dtTrainingProgram IsNot Nothing Then
                ' Only the first row is examined, and the table must have exactly four columns. A
                ' matching row in any other position does not count.
                If dtTrainingProgram.Rows.Count > 0 And dtTrainingProgram.Columns.Count = 4 Then
                    Dim row As DataRow = dtTrainingProgram.Rows(0)
                    ' All four values must hold together for 288: the number 33, two texts, and
                    ' the text 85 in the last field.
                    If CheckNull(row(0)) = 33 And CheckNull(row(1)) = "مهارات الادارة" And CheckNull(row(2)) = "الثاني" And CheckNull(row(3)) = "85" Then
                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(288))
                        Exit Sub
                    End If
                End If
            End If
            ReportQuestion(288)
        Catch ex As Exception
            ReportQuestion(288)
        End Try
    End Sub

    Private Sub Question4()
        Try
            Dim bChoice1Is1 As Boolean = True
            Dim bChoice2Is1 As Boolean = False
            ' Set whenever the query returns a table, even an empty one. An existing empty table
            ' therefore still earns 289.
            Dim bHasAcademyLanguageTable As Boolean = False
            Dim dtAcademyLanguage As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [المجامع]")
            If dtAcademyLanguage IsNot Nothing Then
                bHasAcademyLanguageTable = True
                If dtAcademyLanguage.Rows.Count > 0 And dtAcademyLanguage.Columns.Count >= 2 Then
                    For Each Row As DataRow In dtAcademyLanguage.Rows
                        ' 289 is earned when no row pairs 6 with سيما, and 290 when a row pairs 4
                        ' with it. For example, a single row (4, سيما) earns both, and adding a
                        ' row (6, سيما) loses 289.
                        If CheckNull(Row(0)) = 6 And CheckNull(Row(1)) = "سيما" Then
                            bChoice1Is1 = False
                        End If
                        If CheckNull(Row(0)) = 4 And CheckNull(Row(1)) = "سيما" Then
                            bChoice2Is1 = True
                        End If
                    Next
                End If
            End If
            If bChoice1Is1 And bHasAcademyLanguageTable Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(289))
            Else
                ReportQuestion(289)
            End If
            If bChoice2Is1 And bHasAcademyLanguageTable Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(290))
            Else
                ReportQuestion(290)
            End If

        Catch ex As Exception
            ReportQuestion(289)
            ReportQuestion(290)
        End Try
    End Sub
    Private Sub Question5()
        Try
            Dim bsearch_enter_Is1 As Boolean = False
            Dim bopen_student_is_table As Boolean = False
            Dim bHasOptionsTable As Boolean = False
            Dim dtOptions As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [options]")
            If dtOptions IsNot Nothing Then
                If dtOptions.Rows.Count >= 1 Then
                    ' At least one row is needed, and only the first row of [options] is read.
                    bHasOptionsTable = True
                    Dim row As DataRow = dtOptions.Rows(0)
                    ' The first field is converted straight to Boolean. A value that cannot
                    ' convert, such as a null, throws, and both 291 and 294 are then reported.
                    bsearch_enter_Is1 = row(0)
                    ' 294 depends on the second field being exactly the text جدول.
                    bopen_student_is_table = IIf(CheckNull(row(1)) = "جدول", True, False)
                End If
            End If
            If bsearch_enter_Is1 And bHasOptionsTable Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(291))
            Else
                ReportQuestion(291)
            End If
            If bopen_student_is_table And bHasOptionsTable Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(294))
            Else
                ReportQuestion(294)
            End If
        Catch ex As Exception
            ReportQuestion(291)
            ReportQuestion(294)
        End Try
    End Sub

End Class
