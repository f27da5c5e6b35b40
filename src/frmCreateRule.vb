''' <summary>
''' Create Rule, from the selected message (intMsgId). OK runs the rule once, now (rules are not kept): the messages of
''' the open folder (intMessageFolder) from that sender and/or with that subject move to the chosen folder.
''' </summary>
Public Class frmCreateRule

    Private strFrom As String = "", strSubject As String = ""

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub frmCreateRule_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim tblMessage As DataTable = OutlookDB.GetOneMessage(intMsgId)
        If tblMessage IsNot Nothing AndAlso tblMessage.Rows.Count = 1 Then
            strFrom = "" & tblMessage.Rows(0)("msgFrom")
            strSubject = "" & tblMessage.Rows(0)("msgSubject")
        End If
        chkFrom.Text = ArabicOf("From") & " " & strFrom
        chkSubject.Text = ArabicOf("Subject contains") & " " & strSubject
        ' The candidate's folders and the default ones from Inbox on, without the search folders.
        Dim dvFolders As DataView = OutlookDB.GetOutFoldersSearch(False, 0).DefaultView
        dvFolders.RowFilter = "fld_ID > 3 AND fld_ID <> 12"
        cmbFolder.DisplayMember = "fld_Name"
        cmbFolder.ValueMember = "fld_ID"
        cmbFolder.DataSource = dvFolders
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If chkMove.Checked AndAlso cmbFolder.SelectedValue IsNot Nothing AndAlso (chkFrom.Checked Or chkSubject.Checked) Then
            For Each row As DataRow In OutlookDB.getMessages(intMessageFolder).Rows
                If (Not chkFrom.Checked OrElse "" & row("msgFrom") = strFrom) AndAlso (Not chkSubject.Checked OrElse ("" & row("msgSubject")).Contains(strSubject)) Then
                    OutlookDB.MoveMsg(row("msgID"), cmbFolder.SelectedValue)
                End If
            Next
            CallOutlookWindows("FillMessages", intMessageFolder, 0)
        End If
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
