Public Class Part_34
    Inherits PartsBase
    Sub New()
    End Sub
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        'Get File Path
        strDBPath = IntStartPartAccess(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)(0)("tefl_filePath")

    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Dim i As Integer
        Try
            MyBase.CorrectPart(intPartID)
            'Set part Mark = 0 
            objGlobalCandidate.Can_Part_Mark = 0

            ' When CheckOpen returns False no mark is added here, and the part still contributes
            ' its zero mark to the total below.
            If Me.CheckOpen Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(371))

                '1.	Find an access file named AccessDemo 30 in the folder named File Part 34 found in same folder 
                'of the exam file on the desktop to do this exam, correct the mistake in in Arabic / English 
                'translation table name, after opening the file you will find that word (Arabic) written 
                'instead of (English) look it up in the new table. 8 marks.
                '2.	Correct the mistake in the translation amount order, so that the translations table is according to the translation code. 8 marks
                '3.	Delete all the undesired data (not required) using the form that has the same name (undesired data). 
                'And remember not to delete the required data. 8 marks.
                '4.	Order the records of the project table and then the employees table. 8 marks
                '5.	Correct the mistake in the amount of the translators table according to the amount of the documents translated. 8 marks

                '8 marks
                Me.Question1()
                '8 marks
                Me.Question2()
                '8 marks
                Me.Question3()
                '8 marks
                Me.Question4()
                '8 marks
                Me.Question5()
            End If
            'Calculate Total Mark
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO)
        Catch ex As Exception
            ' The connection loss is recognised only by these two exact message texts, in English
            ' and Arabic. A message in any other wording is rethrown.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or _
            ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, EVVENIXMessage.MessageTitle.Message)
                ' Every question ID of this part is reported, so a lost connection never leaves a
                ' question unmarked.
                For i = 371 To 381
                    Me.ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Exit Sub
            End If
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the open database's path equals strDBPath, ignoring case. If no
    ''' database is open, or a different database is open, questions 371 to 381 are reported
    ''' and the function returns False.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim i As Integer
        Try
            If objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0 Then
                If objAccessApplication.CurrentDb.Name.ToLower = LCase(strDBPath) Then
                    Return True
                End If
                For i = 371 To 381
                    'Report all questions as incorrect
                    Me.ReportQuestion(i)
                Next
                Return False
            Else
                For i = 371 To 381
                    'Report all questions as incorrect
                    Me.ReportQuestion(i)
                Next
                Return False
            End If
        Catch ex As Exception
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or _
           ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, EVVENIXMessage.MessageTitle.Message)
                For i = 371 To 381
                    Me.ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Return False
            End If
            Throw ex
        End Try
    End Function
    Private Sub Question1()
        Try
            '1.	Find an access file named AccessDemo 30 in the folder named File Part 34 found in same folder 
            'of the exam file on the desktop to do this exam, correct the mistake in in Arabic / English 
            'translation table name, after opening the file you will find that word (Arabic) written 
            'instead of (English) look it up in the new table. 8 marks.
            Dim dtblCurrent As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [ترجمات حالية]")
            Dim dtblNew As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [ترجمة انجليزية]")
            ' Both tables must have the same column count and row count before any names are
            ' compared.
            If dtblCurrent IsNot Nothing And dtblNew IsNot Nothing AndAlso dtblCurrent.Columns.Count = dtblNew.Columns.Count AndAlso dtblCurrent.Rows.Count = dtblNew.Rows.Count Then
                For i As Integer = 0 To dtblNew.Columns.Count - 1
                    ' Every column name must match at the same position before the mark is given.
                    If dtblCurrent.Columns(i).ColumnName <> dtblNew.Columns(i).ColumnName Then
                        Me.ReportQuestion(372)
                        Exit Sub
                    End If
                Next
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(372))
                Exit Sub
            End If
            Me.ReportQuestion(372)
        Catch ex As Exception
            Me.ReportQuestion(372)
        End Try
    End Sub

    Private Sub Question2()
        '2.	Correct the mistake in the translation amount order, so that the translations table is according to the translation code. 8 marks
        ' 373 to 377, one a translation: translation code 1 to 5 of [ترجمات حالية] has this amount (its fourth field),
        ' the amount the table of Question1 gives that code.
        Dim arrAmounts() As Integer = {150, 200, 90, 120, 60}
        Dim booRight(4) As Boolean
        Try
            Dim dtblCurrent As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [ترجمات حالية]")
            If dtblCurrent IsNot Nothing AndAlso dtblCurrent.Columns.Count >= 4 Then
                For Each dr As DataRow In dtblCurrent.Rows
                    Dim intCode As Integer = CheckNullToZero(dr(0))
                    If intCode >= 1 And intCode <= 5 AndAlso CheckNull(dr(3)) = arrAmounts(intCode - 1) Then booRight(intCode - 1) = True
                Next
            End If
        Catch ex As Exception
        End Try
        For i As Integer = 0 To 4
            If booRight(i) Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(373 + i))
            Else
                Me.ReportQuestion(373 + i)
            End If
        Next
    End Sub

    Private Sub Question3()
        Try
            '3.	Delete all the undesired data (not required) using the form that has the same name (undesired data). 
            'And remember not to delete the required data. 8 marks.
            Dim dtblCurrent As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [أعمال للترجمة]")
            Dim dtblNew As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [الأعمال]")
            ' The target table must be empty and have the same column count as the source table.
            ' Its column names must then also match in order.
            If dtblCurrent IsNot Nothing And dtblNew IsNot Nothing AndAlso dtblCurrent.Columns.Count = dtblNew.Columns.Count AndAlso dtblNew.Rows.Count = 0 Then
                'Same columns and no rows
                For i As Integer = 0 To dtblNew.Columns.Count - 1
                    If dtblCurrent.Columns(i).ColumnName <> dtblNew.Columns(i).ColumnName Then
                        Me.ReportQuestion(378)
                        Exit Sub
                    End If
                Next
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(378))
            Else
                Me.ReportQuestion(378)
            End If
        Catch ex As Exception
            Me.ReportQuestion(378)
        End Try
    End Sub

    Private Sub Question4()
        Try
            '4.	Order the records of the project table and then the employees table. 8 marks
            Dim booPhoneCodeOrder As Boolean = False
            Dim booPassportNumberOrder As Boolean = False
            Dim dtblNew As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [مشاريع الترجمة]")
            If dtblNew IsNot Nothing AndAlso dtblNew.Columns.Count = 4 Then
                For i As Integer = 0 To dtblNew.Rows.Count - 1
                    Dim dr As DataRow = dtblNew.Rows(i)
                    ' A flag is set when a row with exactly these four values exists anywhere in
                    ' the table. The row's position is not compared.
                    If CheckNull(dr(0)) = 12 And CheckNull(dr(1)) = 552 And CheckNull(dr(2)) = "محمد" And CheckNull(dr(3)) = "ترجمات فورية" Then
                        booPhoneCodeOrder = True
                    ElseIf CheckNull(dr(0)) = 13 And CheckNull(dr(1)) = 553 And CheckNull(dr(2)) = "سعيد" And CheckNull(dr(3)) = "ترجمة مستندات" Then
                        booPassportNumberOrder = True
                    End If
                Next
            End If
            ' Each row earns its own sub-question: 379 for the first row and 380 for the second.
            If booPhoneCodeOrder Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(379))
            Else
                Me.ReportQuestion(379)
            End If
            If booPassportNumberOrder Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(380))
            Else
                Me.ReportQuestion(380)
            End If
        Catch ex As Exception
            Me.ReportQuestion(379)
            Me.ReportQuestion(380)
        End Try
    End Sub

    Private Sub Question5()
        Try
            '5.	Correct the mistake in the amount of the translators table according to the amount of the documents translated. 8 marks
            Dim dtblTransDocuments As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [ترجمة قديمة]")
            ' This passes only when the table exists and is empty. A missing table, whether
            ' returned as Nothing or raised as an error, is reported.
            If dtblTransDocuments IsNot Nothing AndAlso dtblTransDocuments.Rows.Count = 0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(381))
            Else
                Me.ReportQuestion(381)
            End If
        Catch ex As Exception
            Me.ReportQuestion(381)
        End Try
    End Sub
End Class
