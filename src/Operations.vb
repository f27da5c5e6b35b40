Imports AlbeTia.TORVATEC.DataAccessLayer

Public Class Operations
    Public Shared Function IsAgreedVersion() As Boolean
        Try
            Dim CenterKey As String = My.Settings.Torvatec_Server_con.Replace("@@@@", objGlobalCenter.Tcnt_IP)
            Dim dtAgreedVersion As DataTable = DBClass.ExecuteSelect("SELECT * FROM table6 ", CenterKey)
            If dtAgreedVersion.Rows.Count > 0 Then
                Dim DecKey As String = dtAgreedVersion.Rows(0).Item("A19641")
                Dim EncVersionText As String = dtAgreedVersion.Rows(0).Item("A19640")
                Dim VersionText As String = objGlobalTextCompr.Decode(EncVersionText, DecKey)

                If VersionText = My.Settings.AgreementVersion & "-" & My.Application.Info.Version.ToString Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Sub DisableTskMngr()
        On Error Resume Next
        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey( _
        "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")

        regkey.SetValue("DisableTaskMgr", 1)
    End Sub
    Public Shared Sub EnableTskMngr()
        On Error Resume Next
        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey( _
        "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")

        regkey.SetValue("DisableTaskMgr", 0)
    End Sub
End Class
