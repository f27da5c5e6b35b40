''' <summary>
''' Grades a browser-task part. StartPart unpacks the part's files, points strInternetFilePath at an
''' .accdb file in the temp folder, joins strProvider to that path in strGlobalInternetDNS and shows
''' InternetMain11. CorrectPart resets the part mark and runs five checks on history, favorites and
''' browser options. Each check either adds its sub-question mark or reports that sub-question, and
''' the total is folded into the candidate's overall mark.
''' </summary>
Public Class Part_117
    Inherits AlbeTia.PartsBase
    Public Sub New()
    End Sub
    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        UnpackPartFiles(intPartID)
        Dim strLanguague As String = objGlobalCandidate.CAN_Language
        strInternetFilePath = System.IO.Path.GetTempPath & "04000101.accdb"
        ' The provider text and the path are joined with nothing between them, so strProvider must
        ' end where the file path should begin.
        strGlobalInternetDNS = strProvider & strInternetFilePath
        InternetMain11.Show()
    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        ' Reset first so the part mark holds only what these five checks award.
        objGlobalCandidate.Can_Part_Mark = 0
        Question1()
        Question2()
        Question3()
        Question4()
        Question5()
        InternetMain11.Dispose()
        ' The part counts as one share of the exam: a part mark of 10 with EXAM_PARTS_NO of 5 adds
        ' 2 to Can_Mark.
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
    End Sub

    Private Sub Question1()
        Try

            ' A nonzero page ID means the page is in the history; zero, like any exception,
            ' reports sub-question 1472 instead of awarding it.
            If GetHistoryPageID("tag-academies_en_true.htm") <> 0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1472))
            Else
                ReportQuestion(1472)
            End If
        Catch
            ReportQuestion(1472)

        End Try
    End Sub

    Private Sub Question2()
        Try

            If GetHistoryPageID("akms_en_true.htm") <> 0 Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1473))
            Else
                ReportQuestion(1473)
            End If
        Catch ex As Exception
            ReportQuestion(1473)

        End Try
    End Sub
    Private Sub Question3()
        Try
            Dim favs As DataTable = GetAllFavorites("")
            Dim blOk As Boolean

            ' Exit For stops at the first matching favorite; an empty table leaves blOk False.
            For Each dr As DataRow In favs.Rows
                If strCompair(dr.Item("favURL"), "http://www.portal.example/default_en_true") = True Then
                    blOk = True
                    Exit For
                End If
            Next
            If blOk Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1474))
            Else
                ReportQuestion(1474)
            End If
        Catch ex As Exception
            ReportQuestion(1474)
        End Try
    End Sub

    Private Sub Question4()
        Try
            ' Each option check reloads objOptions itself, so Question4 and Question5 don't depend
            ' on which runs first.
            GetOptions()

            If objOptions.HomePage = "http://www.portal.example/" Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1475))
            Else
                ReportQuestion(1475)
            End If
        Catch
            ReportQuestion(1475)
        End Try
    End Sub
    Private Sub Question5()
        Try
            GetOptions()

            If objOptions.ShowStatusBar = False Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1476))
            Else
                ReportQuestion(1476)
            End If
        Catch
            ReportQuestion(1476)
        End Try
    End Sub
End Class
