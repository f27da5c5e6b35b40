' Exports the current message's body to a text file and serves the attachments shown in a list
' view. Each attachment is found by joining the Arabic or English folder, chosen by the
' candidate's language, with the list item's text. Selecting an item passes that path to
' ShellExecute, while double-clicking copies the file's bytes to a location chosen in a save
' dialog. Each handler shows any exception's message in a message box instead of letting it
' escape.
Imports System
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office.Core
Imports System.Data.SqlServerCE
Imports Microsoft.Win32

Partial Public Class frmOpenMessageSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Form Events"


    Private Sub btnSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveAs.Click
        ' Any failure is reported to the user.
        Try
            Dim objSaveFileDialog As New SaveFileDialog()
            objSaveFileDialog.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so the dialog opens on the txt filter.
            objSaveFileDialog.FilterIndex = 1
            objSaveFileDialog.RestoreDirectory = True

            If objSaveFileDialog.ShowDialog() = DialogResult.OK Then
                ' The body read below comes from the first row of DTmsg, so an empty table raises
                ' an error that the catch reports.
                OutlookDB.PrintMsg(intCurrentMessageID)
                Dim myStream As Stream
                ' OpenFile creates or truncates the chosen file. It is closed at once so the
                ' handle is not held, and the message's text is then written to it.
                myStream = objSaveFileDialog.OpenFile()
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                    ' Concatenating with "" turns a Nothing or DBNull body into an empty string;
                    ' passing False overwrites rather than appends.
                    My.Computer.FileSystem.WriteAllText(objSaveFileDialog.FileName, "" & DTmsg.Rows(0)("msgBody"), False)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lstViewAttachments_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstViewAttachments.DoubleClick
        Try
            ' Guards SelectedItems(0) against an empty selection.
            If lstViewAttachments.SelectedItems.Count > 0 Then
                Dim objSaveFileDialog As New SaveFileDialog()
                objSaveFileDialog.Title = "This Dialog is to save specifc file"
                objSaveFileDialog.Filter = "All files|*.*"
                ' Uses the clicked attachment; the selection is non-empty here.
                objSaveFileDialog.FileName = lstViewAttachments.SelectedItems(0).Text

                If objSaveFileDialog.ShowDialog() = DialogResult.OK Then
                    ' With an English candidate and an item "a.pdf", this gives
                    ' strEnglishFolderPath & "\a.pdf".
                    Dim strSourcePath As String = If(GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic, strArabicFolderPath, strEnglishFolderPath) & "\" & lstViewAttachments.SelectedItems(0).Text
                    ' The whole attachment is read into memory first, so a missing source file
                    ' fails before the destination is opened.
                    Dim bytAttachment() As Byte = File.ReadAllBytes(strSourcePath)
                    Dim myStream As Stream
                    myStream = objSaveFileDialog.OpenFile()
                    If (myStream IsNot Nothing) Then
                        ' The file receives the attachment's contents.
                        myStream.Write(bytAttachment, 0, bytAttachment.Length)
                        myStream.Flush()
                        myStream.Close()
                    End If

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lstViewAttachments_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstViewAttachments.SelectedIndexChanged
        Try
            If lstViewAttachments.SelectedItems.Count > 0 Then
                Dim strFilepath As String
                ' Uses the same folder rule as the double-click handler, so both act on the same
                ' file for an item.
                If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
                    strFilepath = strArabicFolderPath & "\" & lstViewAttachments.SelectedItems(0).Text
                Else
                    strFilepath = strEnglishFolderPath & "\" & lstViewAttachments.SelectedItems(0).Text
                End If
                If strFilepath.Trim.Length > 0 Then
                    ShellExecute(strFilepath)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class
