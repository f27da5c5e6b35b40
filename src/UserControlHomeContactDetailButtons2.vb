''' <summary>
''' One card of the contact cards (UserControlHomeContactDetailButtons): a contact, or a group; Info6 holds the contact
''' ID or the negated group ID. A click on the name selects the card (orange) and sets intContactID; a double-click
''' opens the contact or the group.
''' </summary>
Public Class UserControlHomeContactDetailButtons2

    Dim objEx As New UnhandledExceptionRegister.cls_Exception

    Private Sub lblHome_Contacts_Details_Info_Header_Click(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info_Header.Click
        For Each ctlCard As UserControlHomeContactDetailButtons2 In Parent.Controls.OfType(Of UserControlHomeContactDetailButtons2)()
            ctlCard.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
        Next
        lblHome_Contacts_Details_Info_Header.BackColor = Color.Orange
        intContactID = lblHome_Contacts_Details_Info6.Text
    End Sub

    Private Sub Card_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick, lblHome_Contacts_Details_Info_Header.DoubleClick, lblHome_Contacts_Details_Info1.DoubleClick,
            lblHome_Contacts_Details_Info2.DoubleClick, lblHome_Contacts_Details_Info3.DoubleClick, lblHome_Contacts_Details_Info4.DoubleClick, lblHome_Contacts_Details_Info5.DoubleClick
        Try
            strEditCase = "Edit"
            intContactID = lblHome_Contacts_Details_Info6.Text
            intFolderID = 0
            intGroupID = 0
            If intContactID < 0 Then
                strEntryCase = "EditContactGroup"
                frmCreateNewContactGroupSimulator.ShowDialog()
                frmCreateNewContactGroupSimulator.Dispose()
            Else
                frmCreateNewContactsSimulator.ShowDialog()
                frmCreateNewContactsSimulator.Dispose()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

End Class
