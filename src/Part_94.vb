''' <summary>
''' Grades one Access exam part: StartPart looks up the part's file path and opens that database in
''' the shared Access application, and CorrectPart resets the part mark, runs the five question
''' checks only if CheckOpen confirms that same file is open, then adds the part mark divided by the
''' exam's part count to the candidate's total. Each question check either adds its sub-question
''' marks to Can_Part_Mark or reports those ids, covering ids 1173 to 1183 between them. strDBPath,
''' set in StartPart, is shared by CheckOpen and every query, so StartPart must run before
''' CorrectPart.
''' </summary>
Public Class Part_94
    Inherits PartsBase
    Sub New()
    End Sub
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        'Get File Path
        Dim drPart() As DataRow = IntStartPartAccess(intPartID).Select("tefl_texp_id_ExamsParts2013 = " & intPartID)
        ' If no row matches the part id, drPart(0) throws here and strDBPath stays unset.
        strDBPath = drPart(0)("tefl_filePath")

        'Open database
        objAccessApplication.OpenCurrentDatabase(drPart(0)("tefl_filePath"), False, "")

    End Sub
    ''' <summary>
    ''' The Can_Mark step only adds the share of a finished part: with a part mark of 40 and five
    ''' exam parts it adds 8, and when CheckOpen fails it adds 0.
    ''' </summary>
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        Dim i As Integer
        Try
            MyBase.CorrectPart(intPartID)
            'Set part Mark = 0 
            objGlobalCandidate.Can_Part_Mark = 0

            ' When this is False, CheckOpen has already reported all eleven ids, so none of the
            ' question checks run.
            If Me.CheckOpen Then
                Call Me.Question1()
                Call Me.Question2()
                Call Me.Question3()
                Call Me.Question4()
                Call Me.Question5()
            End If

            'Calculate Total Mark
            objGlobalCandidate.Can_Mark += (objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO)

        Catch ex As Exception
            ' Both texts are the RPC-unavailable error, in English and in Arabic system wording,
            ' raised when the Access automation link is lost. The user is shown message key 81
            ' with the part number, all ids are reported, the error is logged, and the method
            ' returns before Can_Mark is changed. Any other exception goes on to the caller.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or _
            ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, EVVENIXMessage.MessageTitle.Message)
                For i = 1173 To 1183
                    Me.ReportQuestion(i)
                Next
                objUnhandledExceptionRegister.UnhandledExceptionWrite(ex)
                Exit Sub
            End If
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Returns True only when workspace 0 has a database open and its name equals strDBPath,
    ''' ignoring case.
    ''' </summary>
    Private Function CheckOpen() As Boolean
        Dim i As Integer
        Try
            If objAccessApplication.DBEngine.Workspaces(0).Databases.Count > 0 Then
                If objAccessApplication.CurrentDb.Name.ToLower = LCase(strDBPath) Then
                    Return True
                End If
            End If
            ' Reached both when no database is open and when a different file is open.
            For i = 1173 To 1183
                'Report all questions as incorrect
                Me.ReportQuestion(i)
            Next

            Return False
        Catch ex As Exception
            ' Same RPC handling as in CorrectPart, except that it returns False, so CorrectPart
            ' then skips the questions and adds a zero part mark.
            If ex.Message = "The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)" Or _
           ex.Message = "The RPC server is unavailable. (استثناء من HRESULT: 0x800706BA)" Then
                EVVENIXMessage.Show(objGlobalKeys.GetKey(81).Replace("@@@", intPartNumber), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, FormStartPosition.CenterScreen, False, EVVENIXMessage.MessageTitle.Message)
                For i = 1173 To 1183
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
            'open the Part_34 folder that found in the same folder of the Exam.
            ' Create a table named Academies with only one column named Academies Names using the text data type with 45 field size
            Dim booAcademiesFound As Boolean = False
            Dim booAcademiesStructure As Boolean = False
            Dim tblD As dao.TableDef
            For Each tblD In objAccessApplication.CurrentDb.TableDefs
                ' Only tables with no attribute flags set are looked at, so system tables are
                ' passed over.
                If tblD.Attributes = 0 Then
                    If tblD.Name = "Academies" Then
                        booAcademiesFound = True
                        ' The field must be text (DAO type 10) of size 45 and must be the table's
                        ' only field.
                        If tblD.Fields.Count = 1 And tblD.Fields(0).Name = "Academies Names" And tblD.Fields(0).Size = 45 And tblD.Fields(0).Type = 10 Then
                            booAcademiesStructure = True
                            Exit For
                        End If
                        ' The first table named Academies ends the search whether or not its
                        ' structure matches. A structure match gives 1173 and the name alone gives
                        ' 1174. For example, a field size of 50 earns 1174 but reports 1173.
                        Exit For
                    End If
                End If
            Next
            If booAcademiesStructure Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1173))
            Else
                Me.ReportQuestion(1173)
            End If
            If booAcademiesFound Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1174))
            Else
                Me.ReportQuestion(1174)
            End If
        Catch ex As Exception
            Me.ReportQuestion(1173)
            Me.ReportQuestion(1174)
        End Try
    End Sub

    ''' <summary>
    ''' 1175 to 1178, one a name: the table Academies (made in Question1) holds this academy name in its first field.
    ''' </summary>
    Private Sub Question2()
        Dim arrNames() As String = {"Languages Academy", "Management Academy", "Technology Academy", "Accounting Academy"}
        Dim booFound(3) As Boolean
        Try
            Dim dtblAcademies As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Academies]")
            If dtblAcademies IsNot Nothing Then
                For Each dr As DataRow In dtblAcademies.Rows
                    ' Array.IndexOf needs an exact, case-sensitive match. A name that appears
                    ' twice only sets its flag once.
                    Dim intName As Integer = Array.IndexOf(arrNames, CheckNull(dr(0)))
                    If intName >= 0 Then booFound(intName) = True
                Next
            End If
        Catch ex As Exception
        End Try
        ' Errors in the query are swallowed above, so every name not yet found, or all four if the
        ' table can't be read, is reported here.
        For i As Integer = 0 To 3
            If booFound(i) Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1175 + i))
            Else
                Me.ReportQuestion(1175 + i)
            End If
        Next
    End Sub

    Private Sub Question3()
        Try
            'Copy all Data form table M entitled Training Program
            Dim dtblTrainingProgram As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Training Program]")
            ' Only the first row the query returns is checked, and all four of its fields must
            ' match.
            If dtblTrainingProgram IsNot Nothing AndAlso (dtblTrainingProgram.Rows.Count > 0 And dtblTrainingProgram.Columns.Count = 4) Then
                Dim dr As DataRow = dtblTrainingProgram.Rows(0)
                If CheckNull(dr(0)) = 33 And CheckNull(dr(1)) = "Managerial Skills" And CheckNull(dr(2)) = "Second" And CheckNull(dr(3)) = "85" Then
                    objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1179))
                    Exit Sub
                End If
            End If
            Me.ReportQuestion(1179)
        Catch ex As Exception
            Me.ReportQuestion(1179)
        End Try
    End Sub

    Private Sub Question4()
        Try
            'Copy the Data of table Societies which located in East16 file to the destination table
            Dim booCIMACorrect As Boolean = True
            ' This flag starts True and is only cleared by a row with code 6 and "CIMA". So a
            ' readable table with no rows, or with fewer than two columns, still earns 1180.
            Dim booCIMARelated As Boolean = False
            Dim booSucietiesFound As Boolean = False
            Dim dtblSocieties As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [Societies]")
            If dtblSocieties IsNot Nothing Then
                booSucietiesFound = True
                If dtblSocieties.Rows.Count > 0 And dtblSocieties.Columns.Count >= 2 Then
                    For Each dr As DataRow In dtblSocieties.Rows
                        If CheckNull(dr(0)) = 6 And CheckNull(dr(1)) = "CIMA" Then
                            booCIMACorrect = False
                        End If
                        ' 1181 needs some row that pairs code 4 with "CIMA". For example, rows (4,
                        ' CIMA) and (6, CIMA) earn 1181 but report 1180.
                        If CheckNull(dr(0)) = 4 And CheckNull(dr(1)) = "CIMA" Then
                            booCIMARelated = True
                        End If
                    Next
                End If
            End If
            ' booSucietiesFound is False only when the query returns Nothing, and then both ids
            ' are reported.
            If booCIMACorrect And booSucietiesFound Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1180))
            Else
                Me.ReportQuestion(1180)
            End If
            If booCIMARelated And booSucietiesFound Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1181))
            Else
                Me.ReportQuestion(1181)
            End If
        Catch ex As Exception
            Me.ReportQuestion(1180)
            Me.ReportQuestion(1181)
        End Try
    End Sub

    Private Sub Question5()
        'Hide the Tables in the current database
        Try
            Dim booHideTables As Boolean = False
            Dim booHideTablesExists As Boolean = False
            Dim booHideQueries As Boolean = False
            ' Only the first row of the options table counts.
            Dim dtblOptions As DataTable = AccessExecuteSQLNewOffice(strDBPath, "select * from [options]")
            If dtblOptions IsNot Nothing AndAlso dtblOptions.Rows.Count >= 1 Then
                booHideTablesExists = True
                Dim dr As DataRow = dtblOptions.Rows(0)
                ' Field 0 is converted straight to Boolean. A value that can't be converted
                ' raises, and the catch then reports both 1182 and 1183.
                booHideTables = dr(0)
                ' 1183 needs field 1 to read exactly "Tables".
                booHideQueries = IIf(CheckNull(dr(1)) = "Tables", True, False)
            End If
            If booHideTables And booHideTablesExists Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1182))
            Else
                Me.ReportQuestion(1182)
            End If
            If booHideQueries And booHideTablesExists Then
                objGlobalCandidate.Can_Part_Mark += CInt(Me.GetSubQuestionMark(1183))
            Else
                Me.ReportQuestion(1183)
            End If
        Catch ex As Exception
            Me.ReportQuestion(1182)
            Me.ReportQuestion(1183)
        End Try
    End Sub

End Class
