''' <summary>
''' Grades a candidate's work in a web-browser simulator by querying the history, favorites and
''' options stored in an unpacked data file. StartPart builds the connection string for that file
''' and opens the browser form. CorrectPart resets the part total and runs five checks, each of
''' which adds a sub-question mark or reports it. It then closes the form and adds the total,
''' divided by the exam's part count, to the overall mark.
''' </summary>
Public Class Part_42
    Inherits PartsBase



    Public Sub New()

    End Sub

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        UnpackPartFiles(intPartID)

        Dim strLanguage = objGlobalCandidate.CAN_Language

        'set path of the data file
        strInternetFilePath = System.IO.Path.GetTempPath + "04000101.accdb"

        strGlobalInternetDNS = strProvider + strInternetFilePath

        InternetMain11.Show()

    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        objGlobalCandidate.Can_Part_Mark = 0

        Call Question1()
        Call Question2()
        Call Question3()
        Call Question4()
        Call Question5()

        InternetMain11.Close()
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO

    End Sub

    Private Sub Question1()

        Try

            ' A nonzero page ID means the page appears in the browsing history; a zero or an
            ' exception reports the sub-question.
            If GetHistoryPageID("solneren_ar_true.htm") <> 0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(513))
            Else
                ReportQuestion(513)
            End If
        Catch
            ReportQuestion(513)
        End Try
    End Sub


    Private Sub Question2()
        Const FILE_NAME As String = "akms_ar_true.htm"
        Try
            If GetHistoryPageID(FILE_NAME) <> 0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(514))
            Else
                ReportQuestion(514)
            End If
        Catch ex As Exception
            ReportQuestion(514)
        End Try
    End Sub

    Private Sub Question3()
        Const URL As String = "http://www.society.example/default_ar_true"
        Try
            Dim dtblFavorites As DataTable = GetAllFavorites("")
            Dim boolExist As Boolean
            ' The loop stops at the first favorite whose URL strCompair matches. boolExist starts
            ' False, so an empty favorites list reports the sub-question.
            For Each drwData As DataRow In dtblFavorites.Rows
                If strCompair(drwData("favURL"), URL) = True Then
                    boolExist = True
                    Exit For
                End If
            Next

            If boolExist = True Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(515))
            Else
                ReportQuestion(515)
            End If
        Catch ex As Exception
            ReportQuestion(515)
        End Try
    End Sub

    Private Sub Question4()
        Try
            GetOptions()
            ' The stored home page must equal this URL as written, so a version without the
            ' trailing slash does not earn the mark.
            If objOptions.HomePage = "http://www.society.example/" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(516))
            Else
                ReportQuestion(516)
            End If
        Catch
            ReportQuestion(516)
        End Try
    End Sub

    Private Sub Question5()
        Try
            GetOptions()
            ' The mark goes to a hidden status bar; a visible status bar or an exception while
            ' reading the options reports the sub-question.
            If objOptions.ShowStatusBar = False Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(517))
            Else
                ReportQuestion(517)
            End If
        Catch ex As Exception
            ReportQuestion(517)
        End Try
    End Sub
End Class
