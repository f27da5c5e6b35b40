''' <summary>
''' The properties of mail folder intFolderID (strFolderName): its type, the folder it is in and its item counts. The
''' name can be changed for a folder of the candidate's own (ID above 9).
''' </summary>
Public Class frmEditProperties

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub frmEditProperties_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Text = ArabicOf("Properties") & " - " & strFolderName
        txtName.Text = strFolderName
        txtName.ReadOnly = intFolderID <= 9
        lblLocationValue.Text = ""
        Dim tblFolder As DataTable = OutlookDB.GetOutFolders(intFolderID)
        If tblFolder IsNot Nothing AndAlso tblFolder.Rows.Count = 1 AndAlso tblFolder.Rows(0)("fld_Parent") <> 0 Then
            lblLocationValue.Text = OutlookDB.GetOutFolders(tblFolder.Rows(0)("fld_Parent")).Rows(0)("fld_Name")
        End If
        lblItemsValue.Text = OutlookDB.getMessages(intFolderID).Rows.Count & " (" & ArabicOf("unread") & ": " & OutlookDB.GetUnreadedMessages(intFolderID).Rows.Count & ")"
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If Not txtName.ReadOnly AndAlso txtName.Text.Trim <> "" AndAlso txtName.Text.Trim <> strFolderName Then
            OutlookDB.RenameFolder(intFolderID, txtName.Text.Trim)
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
