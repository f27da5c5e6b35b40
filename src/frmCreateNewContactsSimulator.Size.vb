' Centres the form horizontally at the top of the screen and sizes its height to the screen height
' minus frmExams' height and 30 pixels, reporting failures through objEx.
Partial Public Class frmCreateNewContactsSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private objEx As UnhandledExceptionRegister.cls_Exception

    Private Sub SetSizeOfMe()
        Try
            ' For a 1920-wide screen and an 800-wide form, this gives (1920 - 800) / 2 = 560.
            Dim p_X As Integer = CInt(((My.Computer.Screen.Bounds.Width - Me.Width) / 2))
            Me.Location = New System.Drawing.Point(p_X, 0)
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30

        Catch ex As Exception
            objEx.DoMyExceptionEvent("71:" & ex.Message)
        End Try
    End Sub

    Structure PointAPI
        Dim x As Integer
        Dim y As Integer
    End Structure
End Class
