''' <summary>
''' The full-name dialog of the contact form (frmCreateNewContactsSimulator): it shows the open
''' contact's title, first, middle and last name and suffix, and OK writes them back.
''' </summary>
Public Class frmCreateContactsName

    Private frmContact As frmCreateNewContactsSimulator

    Private Sub frmCreateContactsName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmContact = Application.OpenForms.OfType(Of frmCreateNewContactsSimulator)().LastOrDefault
        If frmContact Is Nothing Then Exit Sub
        txtTitle.Text = frmContact.txtTitle.Text
        txtFirst.Text = frmContact.txtFirst.Text
        txtMiddle.Text = frmContact.txtMiddle.Text
        txtLast.Text = frmContact.txtLast.Text
        txtSubSequent.Text = frmContact.txtSubSequent.Text
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If frmContact IsNot Nothing Then
            frmContact.txtTitle.Text = txtTitle.Text.Trim
            frmContact.txtFirst.Text = txtFirst.Text.Trim
            frmContact.txtMiddle.Text = txtMiddle.Text.Trim
            frmContact.txtLast.Text = txtLast.Text.Trim
            frmContact.txtSubSequent.Text = txtSubSequent.Text.Trim
        End If
        Me.Close()
    End Sub

End Class
