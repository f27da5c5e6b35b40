''' <summary>
''' Form that immediately hands off to the login form: once shown, it opens frmLogin's default
''' instance first and only then closes itself.
''' </summary>
Public Class Languages

    Private Sub frmLanguage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmLanguage_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        Call frmLogin.Show()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Call frmLogin.Show()
        Me.Close()

    End Sub

End Class
