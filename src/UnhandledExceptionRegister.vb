Imports System.Data
Imports System.IO
Public Class UnhandledExceptionRegister
    Public Sub UnhandledExceptionWrite(ByVal ex As Exception)
        frmBugReport.txtDetails.Text = ex.Message & vbNewLine & vbNewLine & ex.StackTrace
        WriteError(ex.Message, ex.StackTrace)
    End Sub

    Private Sub WriteError(ByVal strMessage As String, ByVal strLocation As String)
        Try
            Dim FileLocation As String = My.Application.Info.DirectoryPath & "\Bugs Report\" & GetDateString() & ".xml"
            If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Bugs Report") = False Then
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Bugs Report")
            End If

            Dim tblBugReport As New DataTable("BugReport")
            tblBugReport.Columns.Add("bug_time", GetType(Date))
            tblBugReport.Columns.Add("bug_message", GetType(String))
            tblBugReport.Columns.Add("bug_location", GetType(String))
            tblBugReport.Columns.Add("bug_can_code", GetType(String))

            If FileExists(FileLocation) Then
                tblBugReport.ReadXml(FileLocation)
            End If
            Dim rowBugReport As DataRow = tblBugReport.NewRow
            rowBugReport("bug_time") = Now
            rowBugReport("bug_message") = strMessage
            rowBugReport("bug_location") = strLocation
            If objGlobalCandidate Is Nothing Then
                rowBugReport("bug_can_code") = "Empty"
            Else
                rowBugReport("bug_can_code") = objGlobalCandidate.CAN_Code
            End If

            tblBugReport.Rows.Add(rowBugReport)
            Dim dsRep As New DataSet("TORVATEC")
            dsRep.Tables.Add(tblBugReport)
            My.Computer.FileSystem.WriteAllText(FileLocation, dsRep.GetXml.Replace("<TORVATEC>", ("<?xml-stylesheet type=" & Chr(34) & "text/xsl" & Chr(34) & " href=" & Chr(34) & "style.xsl" & Chr(34) & "?>") + "<TORVATEC>"), False)
            WriteStyle()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Function GetDateString() As String
        Return Now.Day & "-" & Now.Month & "-" & Now.Year
    End Function
    Private Sub WriteStyle()
        Dim strStyleFile As String = My.Application.Info.DirectoryPath & "\Bugs Report\Style.xsl"
        If My.Computer.FileSystem.FileExists(strStyleFile) = False Then
            My.Computer.FileSystem.WriteAllText(strStyleFile, My.Resources.style, False)
            Dim strFinfo As New IO.FileInfo(strStyleFile)
            strFinfo.Attributes = IO.FileAttributes.Hidden Or IO.FileAttributes.Archive
        End If
    End Sub


    Public Class cls_Exception
        Public Sub DoMyExceptionEvent(ByVal strMsg As String)
            MsgBox(strMsg)
        End Sub
    End Class
End Class
