Module GlobalDeclarations

    Public CultureProject As String
    Public CandidateCode As String

    Public MsgTitle As String
    Public MsgText As String

    Public bolExamPassWordCloseButtonEnabeld As Boolean = True

    Public ContactID As String
    Public CandidateID As Integer
    Public LanguageID As Integer
    Public CountQuestion As Integer
    Public TimerAlert = 5
    Public onlineErrorReport As String

    Public PassStatusResultExam As Integer

    Public objGlobalCenter As Center
    Public objGlobalCandidate As Candidate
    Public objGlobalExam As Exam
    Public tblGlobalCanExams As DataTable
    Public objGlobalCurrentExam As EVVENIXExams

    Public objGlobalTextCompr As New TorvatecFile2.TorvatecFile2
    Public objGlobalKeys As New AGCAkeys
    Public objUnhandledExceptionRegister As New UnhandledExceptionRegister

    Public tblGlobalQuestionReport As DataTable = New DataTable
    Public tblGlobalQuestionReportInfo As DataTable = New DataTable

    Public strGlobalOutlookDNS As String
    Public strGlobalInternetDNS As String
    Public strGlobalCCTID As String

    Public Enum OfficeVersion
        OfficeXP = 10
        Office2003 = 11
        Office2007 = 12
        Office2010 = 14
        Office2013 = 15
    End Enum

    Public objGlobalCurrentOfficeVersion As OfficeVersion


    Public intPartNumber As Integer = 0

    Public Function GlobalCheckExamFiles(ByRef arrList As ArrayList) As Boolean
        For Each intPartID As Integer In arrList
            If CheckPartFiles(intPartID) = False Then
                Return False
            End If
        Next
        Return True
    End Function
    Private Function CheckPartFiles(ByVal intPartID As Integer) As Boolean
        Dim objGetFiles As New GetSDFData
        Dim ParFiles As DataTable = objGetFiles.GetPartFilesByPartID(intPartID)
        For Each prow As DataRow In ParFiles.Rows
            Dim arrSplitString As String() = CStr(prow("tefl_fileName")).Split(".")
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\EVVENIX Files\" + arrSplitString(0) + ".dat") = False _
                Or My.Computer.FileSystem.FileExists(Application.StartupPath + "\EVVENIX Files\" + arrSplitString(0) + ".jar") = False Then
                Return False
            End If
        Next
        Return True
    End Function
    Public Sub GlobalSetCurrentExam()
        Select Case objGlobalExam.EXAM_ID

            Case 1, 9 'ACCESS
                objGlobalCurrentExam = EVVENIXExams.Access

            Case 2, 10 'Excel
                objGlobalCurrentExam = EVVENIXExams.Excel

            Case 3, 11 'Internets
                objGlobalCurrentExam = EVVENIXExams.Internet

            Case 4, 12 'IT
                objGlobalCurrentExam = EVVENIXExams.IT

            Case 5, 13 'PowerPoint
                objGlobalCurrentExam = EVVENIXExams.PowerPoint

            Case 6, 14 'Typing
                objGlobalCurrentExam = EVVENIXExams.Typing

            Case 7, 15 'Windows
                objGlobalCurrentExam = EVVENIXExams.Windows

            Case 8, 16 'Word
                objGlobalCurrentExam = EVVENIXExams.Word

        End Select
    End Sub

End Module
