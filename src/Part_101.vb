' Marks one exam part by reading tables from a candidate's Access database, whose path StartPart
' looks up from the part's row. CorrectPart resets the part mark and uses CheckOpen to confirm
' that Access currently has that same file open. It then awards sub-question 1262 for that and
' runs Question1 to Question5. Each of those adds the mark of every sub-question it finds right to
' Can_Part_Mark and reports every one it finds wrong. The part total is divided by the number of
' exam parts and added to Can_Mark. StartPart must run first, because every check reads strDBPath,
' and StartPart only records that path.
Partial Public Class Part_101
    Inherits PartsBase
    Public Overrides Sub StartPart(ByVal intPartID As Integer)

        ' Only the first row matching this part id supplies the path; CheckOpen later compares it
        ' with Access's current database.
        strDBPath = IntStartPartAccess(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)(0).Item("tefl_filePath")
    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Try
            MyBase.CorrectPart(intPartID)
            ' Reset so that the share added to Can_Mark below counts only this part's
            ' sub-questions.
            objGlobalCandidate.Can_Part_Mark = 0
            If CheckOpen() Then
                ' 1262 is earned just by having the expected database open in Access.
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1262))
                Question1()
                Question2()
                Question3()
                Question4()
                Question5()
            End If
            ' Example: a part mark of 8 with EXAM_PARTS_NO of 4 adds 2 to the overall mark.
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark) / objGlobalExam.EXAM_PARTS_NO
        Catch ex As Exception
            ' Only the RPC-unavailable error is handled, matched by its English or
            ' Arabic-localised message text; any other exception goes to the caller.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                ' The text of key 81 has its @@@ placeholder replaced by the part number before it
                ' is shown.
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                ' Every sub-question of this part, 1262 to 1272 inclusive, is reported, and
                ' Can_Mark gets nothing from this part.
                For i = 1262 To 1272
                    ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
            Else
                Throw ex
            End If
        End Try
    End Sub
    Private Function CheckOpen() As Boolean
        Try
            ' With no database open in the first DAO workspace there is nothing to check, so every
            ' sub-question is reported.
            If objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0 Then
                ' The full paths are compared without regard to case, so the file open in Access
                ' must be the exact path StartPart recorded, not a copy elsewhere.
                If objAccessApplication.CurrentDb.Name.ToLower = LCase(strDBPath) Then
                    CheckOpen = True
                Else
                    For i = 1262 To 1272
                        ReportQuestion(i)
                    Next
                    CheckOpen = False
                End If
            Else
                For i = 1262 To 1272
                    ReportQuestion(i)
                Next
                CheckOpen = False
            End If
        Catch ex As Exception
            ' After this handling CheckOpen returns False, so CorrectPart skips the questions and
            ' adds a zero part mark.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81, EVVENIXLanguage.[Nothing]).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, "Message")
                For i = 1262 To 1272
                    ReportQuestion(i)
                Next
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
            ' Both tables are read by path from the file at strDBPath.
            Dim dtInProgress As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [In Progress Translations]")
            Dim dtEnglish As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [English Translation]")
            If dtInProgress IsNot Nothing And dtEnglish IsNot Nothing Then
                ' Only structure is compared: equal column counts, equal row counts, then column
                ' names position by position. Cell values are never compared, so a table of the
                ' same shape with other data still earns 1263.
                If dtInProgress.Columns.Count = dtEnglish.Columns.Count AndAlso dtInProgress.Rows.Count = dtEnglish.Rows.Count Then
                    For col = 0 To dtEnglish.Columns.Count - 1
                        If dtInProgress.Columns(col).ColumnName <> dtEnglish.Columns(col).ColumnName Then
                            ReportQuestion(1263)
                            Exit Sub
                        End If
                    Next
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1263))
                    Exit Sub
                End If
            End If
            ' Reached when either query returned Nothing or a count differs.
            ReportQuestion(1263)
        Catch ex As Exception
            ReportQuestion(1263)
        End Try
    End Sub

    ''' <summary>
    ''' 1264 to 1268, one a translation: translation code 1 to 5 of [In Progress Translations] has this amount (its fourth
    ''' field), the amount the table of Question1 gives that code.
    ''' </summary>
    Private Sub Question2()
        Dim arrAmounts() As Integer = {150, 200, 90, 120, 60}
        ' One flag per code 1 to 5. A later non-matching row never clears a flag already set, so a
        ' duplicate code passes if any of its rows has the right amount.
        Dim bRight(4) As Boolean
        Try
            Dim dtInProgress As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [In Progress Translations]")
            If dtInProgress IsNot Nothing AndAlso dtInProgress.Columns.Count >= 4 Then
                For Each Row As DataRow In dtInProgress.Rows
                    Dim intCode As Integer = CheckNullToZero(Row(0))
                    ' The range test comes before AndAlso, so an out-of-range code never indexes
                    ' arrAmounts. For example, a row with code 3 and 90 in its fourth field sets
                    ' bRight(2), which earns 1266.
                    If intCode >= 1 And intCode <= 5 AndAlso CheckNull(Row(3)) = arrAmounts(intCode - 1) Then bRight(intCode - 1) = True
                Next
            End If
        Catch ex As Exception
        End Try
        ' An error while reading keeps the flags set so far, so rows checked before it still
        ' count.
        For i = 0 To 4
            If bRight(i) Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1264 + i))
            Else
                ReportQuestion(1264 + i)
            End If
        Next
    End Sub

    Private Sub Question3()
        Try
            Dim dtInProgress As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Translation Work]")
            Dim dtPast As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Work]")
            If dtInProgress IsNot Nothing And dtPast IsNot Nothing Then
                ' [Work] must have exactly 9 rows and the same column count as [Translation Work];
                ' the row count of [Translation Work] is not checked.
                If dtInProgress.Columns.Count = dtPast.Columns.Count AndAlso dtPast.Rows.Count = 9 Then
                    For col = 0 To dtPast.Columns.Count - 1
                        ' Names must match in the same order, so a reordered but otherwise
                        ' identical layout fails 1269.
                        If dtInProgress.Columns(col).ColumnName <> dtPast.Columns(col).ColumnName Then
                            ReportQuestion(1269)
                            Exit Sub
                        End If
                    Next
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1269))
                    Exit Sub
                End If
            End If
            ReportQuestion(1269)
        Catch ex As Exception
            ReportQuestion(1269)
        End Try
    End Sub

    Private Sub Question4()
        Try
            Dim bChoice1Is1 As Boolean = False
            Dim bChoice2Is1 As Boolean
            Dim dtLanguages As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Translation Projects]")
            If dtLanguages IsNot Nothing Then
                ' Any column count other than four leaves both flags False, so 1270 and 1271 are
                ' both reported.
                If dtLanguages.Columns.Count = 4 Then
                    For i = 0 To dtLanguages.Rows.Count - 1
                        Dim Row As DataRow = dtLanguages.Rows(i)
                        ' Each flag needs one row matching all four fields of its expected record.
                        ' Because of ElseIf, one row can satisfy at most one of them, and row
                        ' order does not matter.
                        If CheckNull(Row(0)) = 12 And CheckNull(Row(1)) = 552 And CheckNull(Row(2)) = "Mohammad" And CheckNull(Row(3)) = "Simultaneous translation" Then
                            bChoice1Is1 = True
                        ElseIf CheckNull(Row(0)) = 13 And CheckNull(Row(1)) = 553 And CheckNull(Row(2)) = "Saed" And CheckNull(Row(3)) = "Written translation" Then
                            bChoice2Is1 = True
                        End If
                    Next
                End If
            End If
            If bChoice1Is1 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1270))
            Else
                ReportQuestion(1270)
            End If
            If bChoice2Is1 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1271))
            Else
                ReportQuestion(1271)
            End If
        Catch ex As Exception
            ' Any error reports both sub-questions.
            ReportQuestion(1270)
            ReportQuestion(1271)
        End Try
    End Sub

    Private Sub Question5()
        Try
            Dim dtTranslations As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Old Translations]")
            If dtTranslations IsNot Nothing Then
                ' 1272 is earned only when [Old Translations] is returned with no rows; a query
                ' returning Nothing counts as wrong.
                If dtTranslations.Rows.Count = 0 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1272))
                    Exit Sub
                End If
            End If
            ReportQuestion(1272)
        Catch ex As Exception
            ReportQuestion(1272)
        End Try
    End Sub

End Class
