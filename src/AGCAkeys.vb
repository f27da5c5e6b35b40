''' <summary>
''' The program's message texts, read once from EVVENIX_ExamKeys and looked up by key (a number or a
''' name) in the language asked, or in the candidate's language for EVVENIXLanguage.[Nothing].
''' </summary>
Public Class AGCAkeys
    Private tblKeys As DataTable

    Public Function GetKey(ByVal objKey As Object, Optional ByVal enmLanguage As EVVENIXLanguage = EVVENIXLanguage.[Nothing]) As String
        If tblKeys Is Nothing Then tblKeys = New GetSDFData().GetKeys()
        If enmLanguage = EVVENIXLanguage.[Nothing] Then
            enmLanguage = If(objGlobalCandidate IsNot Nothing AndAlso objGlobalCandidate.CAN_Language = Language.English, EVVENIXLanguage.English, EVVENIXLanguage.Arabic)
        End If
        Dim rowKey As DataRow = tblKeys.Select("tkey_key = '" & objKey.ToString() & "'")(0)
        Return rowKey(If(enmLanguage = EVVENIXLanguage.Arabic, "tkey_textAR", "tkey_textEN")).ToString()
    End Function
End Class
