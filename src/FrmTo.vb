''' <summary>
''' The address book of the message and meeting forms: lists the contacts' e-mail addresses; OK
''' leaves the chosen ones in strMessageTo, joined with ";" (Nothing when none is chosen). Laid out in English, it
''' shows in the candidate's language (ShowInCandidateLanguage).
''' </summary>
Public Class FrmTo

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub FrmTo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tblContacts As DataTable = OutlookDB.GetAllContacts()
        If tblContacts Is Nothing Then Exit Sub
        For Each row As DataRow In tblContacts.Rows
            Dim objContact As New OutlookContacts
            OutlookDB.GetContact(row("cnt_id"), objContact)
            If objContact Is Nothing Then Continue For
            For Each objEmail As OutlookEmails In objContact.EmailAddress
                lstContacts.Items.Add(New ListViewItem({Trim(objContact.FirstName & " " & objContact.LastName), objEmail.Email}))
            Next
        Next
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click, lstContacts.DoubleClick
        If lstContacts.SelectedItems.Count > 0 Then
            strMessageTo = String.Join(";", lstContacts.SelectedItems.Cast(Of ListViewItem).Select(Function(objItem) objItem.SubItems(1).Text))
        End If
        Me.Close()
    End Sub

End Class
