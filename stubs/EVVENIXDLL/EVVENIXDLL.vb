' Stand-in for the maker's EVVENIXDLL library (message box, language and exam enums), which no
' registry serves; written from the program's calls.
Imports System.Windows.Forms

Namespace Global.EVVENIXDLL

    ' [Nothing] asks for the candidate's current language.
    Public Enum EVVENIXLanguage
        [Nothing] = 0
        Arabic = 1
        English = 2
    End Enum

    Public Enum EVVENIXExams
        Access
        Excel
        Internet
        IT
        PowerPoint
        Typing
        Windows
        Word
    End Enum

    Public Class EVVENIXMessage

        Public Enum MessageTitle
            Message
        End Enum

        ' A message box that returns the user's answer; bolRightToLeft lays the text out right to left.
        Public Shared Function Show(ByVal strText As String, ByVal enmButtons As MessageBoxButtons, ByVal enmIcon As MessageBoxIcon,
                                    ByVal enmPosition As FormStartPosition, Optional ByVal bolRightToLeft As Boolean = False,
                                    Optional ByVal strTitle As String = "Message") As DialogResult
            Return MessageBox.Show(strText, strTitle, enmButtons, enmIcon, MessageBoxDefaultButton.Button1,
                                   If(bolRightToLeft, MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading, CType(0, MessageBoxOptions)))
        End Function

        Public Shared Function Show(ByVal strText As String, ByVal enmButtons As MessageBoxButtons, ByVal enmIcon As MessageBoxIcon,
                                    ByVal enmPosition As FormStartPosition, ByVal bolRightToLeft As Boolean,
                                    ByVal enmTitle As MessageTitle) As DialogResult
            Return Show(strText, enmButtons, enmIcon, enmPosition, bolRightToLeft, enmTitle.ToString())
        End Function

    End Class

End Namespace
