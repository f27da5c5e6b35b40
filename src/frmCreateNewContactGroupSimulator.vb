''' <summary>
''' A contact group: its name and its members, checked among the contacts. A new group goes into contact folder
''' intParentNode; with strEntryCase "EditContactGroup" the group of the selected card (intContactID, negative) is
''' edited.
''' </summary>
Public Class frmCreateNewContactGroupSimulator

    Public intParentNode As Integer
    Private intEditGroupID As Integer
    Private ReadOnly lstContactIDs As New List(Of Integer), lstMemberIDs As New List(Of Integer)

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub frmCreateNewContactGroupSimulator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If strEntryCase = "EditContactGroup" AndAlso intContactID < 0 Then
            intEditGroupID = -intContactID
            txtName.Text = OutlookDB.getGroups.Select("grp_id = " & intEditGroupID)(0)("grp_name")
            lstMemberIDs.AddRange(OutlookDB.GetByGroup(intEditGroupID).Rows.Cast(Of DataRow).Select(Function(row) CInt(row("cnt_id"))))
        End If
        For Each row As DataRow In OutlookDB.GetAllContacts.Rows
            lstContactIDs.Add(row("cnt_id"))
            clbMembers.Items.Add(ContactFullName(row), lstMemberIDs.Contains(row("cnt_id")))
        Next
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtName.Text.Trim = "" Then
            ActiveControl = txtName
            Exit Sub
        End If
        If intEditGroupID > 0 Then
            OutlookDB.RenameGroup(intEditGroupID, txtName.Text.Trim)
        Else
            intEditGroupID = OutlookDB.NewGroup(txtName.Text.Trim, intParentNode)
        End If
        For i As Integer = 0 To lstContactIDs.Count - 1
            If clbMembers.GetItemChecked(i) Then
                OutlookDB.ChangeGroup(lstContactIDs(i), intEditGroupID)
            ElseIf lstMemberIDs.Contains(lstContactIDs(i)) Then
                OutlookDB.ChangeGroup(lstContactIDs(i), 0)
            End If
        Next
        CallOutlookWindows("fillAddresses")
        Close()
    End Sub

    Private Sub frmCreateNewContactGroupSimulator_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        strEntryCase = ""
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
