''' <summary>
''' Internet Options: the home page (objOptions.HomePage, saved with SetInternetOptions) and the
''' browsing history settings (frmTemporaryInternetFilesAndHistorySettings).
''' </summary>
Public Class frmInternetOptions
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblHomePage As New Label With {.Text = "Home page:", .Location = New Point(12, 15), .AutoSize = True}
    Friend WithEvents txtHomePage As New TextBox With {.Location = New Point(12, 35), .Width = 360}
    Friend WithEvents btnSettings As New Button With {.Text = "Browsing history settings...", .Location = New Point(12, 68), .Width = 180}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(216, 110), .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .Location = New Point(297, 110), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Internet Options"
        ClientSize = New Size(384, 145)
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        AcceptButton = btnOK
        CancelButton = btnCancel
        Controls.AddRange({lblHomePage, txtHomePage, btnSettings, btnOK, btnCancel})
        txtHomePage.Text = objOptions.HomePage
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim frm As New frmTemporaryInternetFilesAndHistorySettings
        frm.ShowDialog(Me)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        objOptions.HomePage = txtHomePage.Text.Trim
        SetInternetOptions()
    End Sub
End Class
