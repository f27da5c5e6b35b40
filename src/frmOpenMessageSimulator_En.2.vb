Partial Public Class frmOpenMessageSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub lstViewAttachments_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstViewAttachments.SelectedIndexChanged
        ' Any exception from building the path or opening the file is ignored, with no message
        ' shown.
        Try
            ' Guards the Items(0) lookup below, so an empty list opens nothing.
            If lstViewAttachments.Items.Count > 0 Then
                Dim strFilePath As String
                ' Any language other than Arabic falls back to the English folder.
                If objGlobalCandidate.CAN_Language = Language.Arabic Then
                    strFilePath = strArabicFolderPath & "\" & lstViewAttachments.Items(0).Text
                Else
                    strFilePath = strEnglishFolderPath & "\" & lstViewAttachments.Items(0).Text
                End If
                If strFilePath.Trim.Length > 0 Then
                    ShellExecute(strFilePath)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
