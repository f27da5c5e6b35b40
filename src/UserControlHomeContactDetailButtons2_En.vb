''' <summary>
''' Each contact tile opens an edit dialog when its labels are double-clicked and toggles an orange
''' selection highlight on its header when that is clicked. Both paths read the contact ID from the
''' Info6 label text and store it in shared variables that the dialogs and other code read. A
''' negative ID opens the group dialog instead of the contact dialog. Before highlighting itself, a
''' tile clears the label colours of the tiles of this type that it finds nested in the main form's
''' message panel.
''' </summary>
Public Class UserControlHomeContactDetailButtons2_En
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    Dim intCurrentFolder As Integer
    Dim intCurrentGroupe As String
    Dim strNameDispaly As String
    Private Sub UserControlHomeContactDetailButtons2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A transparent header is the unselected state that SelectContact checks for, so each new
        ' tile starts as selectable.
        Me.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
    End Sub

    Private Sub lblHome_Contacts_Details_Info1_DoubleClick(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info1.DoubleClick
        Call properties()
    End Sub

    Private Sub lblHome_Contacts_Details_Info2_DoubleClick(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info2.DoubleClick
        Call properties()
    End Sub

    Private Sub lblHome_Contacts_Details_Info3_DoubleClick(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info3.DoubleClick
        Call properties()
    End Sub

    Private Sub lblHome_Contacts_Details_Info4_DoubleClick(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info4.DoubleClick
        Call properties()
    End Sub

    Private Sub lblHome_Contacts_Details_Info5_DoubleClick(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info5.DoubleClick
        Call properties()
    End Sub

    ''' <summary>
    ''' This label reacts to a single click, not a double-click, so one click here opens the edit
    ''' dialog.
    ''' </summary>
    Private Sub lblHome_Contacts_Details_Info6_Click(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info6.Click
        Call properties()
    End Sub

    Private Sub lblHome_Contacts_Details_Info_Header_Click(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info_Header.Click
        Call SelectContact()
    End Sub
    Private Sub lblHome_Contacts_Details_Info_Header_DoubleClick(sender As Object, e As EventArgs) Handles lblHome_Contacts_Details_Info_Header.DoubleClick
        Call properties()
    End Sub

    ''' <summary>
    ''' Puts the dialogs into edit mode for the contact whose ID is in Info6. If that text can't be
    ''' converted to intContactID, the Catch reports the error with the prefix "1:".
    ''' </summary>
    Private Sub properties()
        Try
            strEditCase = "Edit"
            intContactID = lblHome_Contacts_Details_Info6.Text
            intFolderID = 0
            intGroupID = 0
            ' A negative ID such as -3 opens the group dialog with strEntryCase set to
            ' "EditContactGroup". An ID of 0 or 5 opens the contact dialog, and strEntryCase keeps
            ' whatever value it had before.
            If intContactID < 0 Then
                strEntryCase = "EditContactGroup"
                ' ShowDialog blocks until the form closes. Disposing it afterwards means the next
                ' call shows a fresh default instance.
                frmCreateNewContactGroupSimulator_En.ShowDialog()
                frmCreateNewContactGroupSimulator_En.Dispose()
            Else
                frmCreateNewContactsSimulator_En.ShowDialog()
                frmCreateNewContactsSimulator_En.Dispose()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A click on an orange header clears it. A click on a transparent header selects this tile.
    ''' Any other header colour does nothing.
    ''' </summary>
    Private Sub SelectContact()
        If lblHome_Contacts_Details_Info_Header.BackColor = Color.Orange Then
            Me.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
            Exit Sub
        End If
        If lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent Then
            ' The search goes down a fixed nesting of table layout panels to reach this tile type,
            ' so tiles placed at any other depth are not cleared.
            For Each ctrl In frmOutLookMainSimulator_En.pnlListViewMessages.Controls
                If TypeOf ctrl Is UserControlHomeContactDetailButtons_En Then
                    For Each subCtrl In ctrl.controls
                        If TypeOf subCtrl Is TableLayoutPanel Then
                            For Each subSubCtrl In subCtrl.Controls
                                If TypeOf subSubCtrl Is TableLayoutPanel Then
                                    For Each subSubSubCtrl In subSubCtrl.Controls
                                        For Each subSubSubSubCtrl In subSubSubCtrl.controls
                                            If TypeOf subSubSubSubCtrl Is UserControlHomeContactDetailButtons2_En Then
                                                For Each subSubSubSubSubCtrl In subSubSubSubCtrl.controls
                                                    If TypeOf subSubSubSubSubCtrl Is TableLayoutPanel Then
                                                        For Each objPosition In subSubSubSubSubCtrl.controls
                                                            If TypeOf objPosition Is Label Then
                                                                ' Every label in the tile's panel is reset,
                                                                ' including headers, which removes the earlier
                                                                ' selection.
                                                                objPosition.BackColor = Color.Transparent
                                                            End If
                                                        Next
                                                    End If
                                                Next
                                            End If
                                        Next
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If
            Next
            ' This is set after the clearing loop, because the loop would otherwise reset this
            ' header too.
            Me.lblHome_Contacts_Details_Info_Header.BackColor = Color.Orange
            ' Selecting a tile also records its contact ID for later use.
            intContactID = lblHome_Contacts_Details_Info6.Text
        End If
    End Sub

End Class
