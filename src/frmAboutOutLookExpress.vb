''' <summary>
''' Closes the dialog when its OK button is clicked; nothing else happens.
''' </summary>
Public Class frmAboutOutLookExpress

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

End Class
