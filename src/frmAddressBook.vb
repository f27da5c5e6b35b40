''' <summary>
''' Address Book: every contact with its default e-mail address (its first one when none is the default).
''' </summary>
Public Class frmAddressBook

    Public Sub New()
        InitializeComponent()
        ShowInCandidateLanguage(Me)
    End Sub

    Private Sub frmAddressBook_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        lstContacts.Items.Clear()
        For Each row As DataRow In OutlookDB.GetAllContacts.Rows
            Dim objContact As New OutlookContacts
            OutlookDB.GetContact(row("cnt_id"), objContact)
            Dim objEmail As OutlookEmails = objContact.EmailAddress.OrderBy(Function(m) Not m.Default).FirstOrDefault
            lstContacts.Items.Add(String.Join(" ", {"" & row("cnt_FirstName"), "" & row("cnt_middleName"), "" & row("cnt_LastName")}.Where(Function(s) s <> ""))).SubItems.Add(If(objEmail Is Nothing, "", objEmail.Email))
        Next
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
