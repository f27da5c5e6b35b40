Partial Public Class frmOpenMessageSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub lstViewAttachments_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstViewAttachments.SelectedIndexChanged
        ' Any exception from building the path or opening the file is shown to the user in a
        ' message.
        Try
            ' Guards the SelectedItems(0) lookup below, so an empty selection opens nothing.
            If lstViewAttachments.SelectedItems.Count > 0 Then
                Dim strFilePath As String
                ' Any language other than Arabic falls back to the English folder.
                If objGlobalCandidate.CAN_Language = Language.Arabic Then
                    strFilePath = strArabicFolderPath & "\" & lstViewAttachments.SelectedItems(0).Text
                Else
                    strFilePath = strEnglishFolderPath & "\" & lstViewAttachments.SelectedItems(0).Text
                End If
                If strFilePath.Trim.Length > 0 Then
                    ShellExecute(strFilePath)
                End If
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
