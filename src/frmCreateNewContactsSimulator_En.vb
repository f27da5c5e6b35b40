' Shows a contact entry form that either starts blank or, when the edit flag is "Edit", loads the
' contact named by intContactID into its fields. Typing in the full-name box splits the name into
' first, middle and last parts, and the name, company, job, email and work-phone boxes are copied
' into the labels of the usrCntl2 preview card as they change. Save and Close saves first and only
' then closes this form, closes the new-entry chooser when needed and sends the main window back
' to its Contacts page. The edit flag and the contact, folder and group IDs live outside this
' form; every close path resets them so the next opening starts a new contact.
Partial Public Class frmCreateNewContactsSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents btnGeneral As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpFileLeftMenu As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnOfficeAccount As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    ''' <summary>
    ''' btnClose is the only field in this group with a handler in this file; its Click closes the
    ''' form and clears the shared edit state.
    ''' </summary>
    Private WithEvents btnClose As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnOptions As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnPrint As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnInfo As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnSaveAs As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnSaveAttachments As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnSave As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonContextMenuItem5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents KryptonContextMenuItem6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents KryptonGallery1 As ComponentFactory.Krypton.Ribbon.KryptonGallery
    Private WithEvents tabReview As ComponentFactory.Krypton.Navigator.KryptonPage
    Private WithEvents ddlTextFormatFontSize As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents KryptonComboBox1 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents KryptonSeparator1 As ComponentFactory.Krypton.Toolkit.KryptonSeparator

#Region "Control"

    Private Sub CreateNewContactsSimulator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            grpFieldsHeaderMessage.Visible = True
            grpFieldsHeaderMessageDetail.Visible = False
            grpFieldsHeaderMessage.Dock = DockStyle.Fill
            ' The date pickers start with no text; in edit mode SetFieldsText runs after this and
            ' so can fill them again.
            dtpBirthDate.Text = ""
            dtpAnniversary.Text = ""
            tabCtrlMainMenu.SelectedIndex = 1
            SetSizeOfMe()

            ' Only the exact string "Edit" loads an existing contact, and any other value,
            ' including empty, leaves the form blank for a new entry.
            If strEditCase = "Edit" Then
                Dim objOutlookContacts As New OutlookContacts
                ' The contact is looked up by the shared intContactID and read into
                ' objOutlookContacts, which SetFieldsText then copies into the controls.
                GetContact(intContactID, objOutlookContacts)

                SetFieldsText(objOutlookContacts)
                ' Setting text in code does not move focus, so the LostFocus handler is called
                ' directly to fill the classification list from the loaded name.
                txtAllName_LostFocus(sender, e)
            End If
        Catch ex As Exception
            ' Each handler sends its message with its own numeric prefix, "1:" here up to "13:",
            ' so a logged error points to the handler that raised it.
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resetting here covers every way the form closes; an empty edit flag means the next Load
    ''' treats the form as a new contact.
    ''' </summary>
    Private Sub frmCreateNewContactsSimulator_En_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            strEditCase = ""
            intContactID = 0
            intFolderID = 0
            intGroupID = 0
        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Close raises FormClosed, which clears the same four values, so both paths leave the same
    ''' state behind.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
            strEditCase = ""
            intContactID = 0
            intFolderID = 0
            intGroupID = 0
        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try
    End Sub
    Private Sub tabCtrlMainMenu_Selected(sender As Object, e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs) Handles tabCtrlMainMenu.Selected
        Try


            Dim tmpDockableNavigator As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
            ' The sender is assigned without an explicit cast; if it is not a
            ' KryptonDockableNavigator the conversion throws and is reported with "4:".
            tmpDockableNavigator = sender
            If tmpDockableNavigator.SelectedPage.Name = "tabFile" Then
                ' The file page stretches the navigator to 40 pixels short of the form's height,
                ' so the file menu covers most of the form.
                tmpDockableNavigator.Height = Me.Height - 40

                btnClose.Checked = False
                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
                ' The three check buttons are cleared first, and then the Info page is shown as if
                ' Info had been clicked.
                btnInfo_Click(sender, e)


            Else
                ' Any other page shrinks the navigator back to a 116-pixel ribbon strip and puts
                ' the preview card into PanelContactInfo.
                tmpDockableNavigator.Height = 116
                usrCntl2.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                usrCntl2.Dock = DockStyle.Fill
                Me.PanelContactInfo.Controls.Add(usrCntl2)
            End If
            tmpDockableNavigator.Refresh()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("4:" & ex.Message)
        End Try
    End Sub
    Private Sub rtbMessageBody_GotFocus(sender As Object, e As EventArgs)
        Try

            btnTextFormatAlignCenter.Enabled = True
            btnTextFormatAlignJustify.Enabled = True
            btnTextFormatAlignLeft.Enabled = True
            btnTextFormatAlignRight.Enabled = True
            btnTextFormatBullets.Enabled = True
            btnTextFormatButtomBorder.Enabled = True
            btnTextFormatClipboardCopy.Enabled = True
            btnTextFormatClipboardCut.Enabled = True
            btnTextFormatClipboardFormat.Enabled = True

            ' Paste is enabled only when the clipboard holds text; when it is empty this handler
            ' leaves Paste as it was instead of disabling it.
            If My.Computer.Clipboard.GetText() <> "" Then
                btnTextFormatClipboardPaste.Enabled = True
            End If

            btnTextFormatEdit.Enabled = True
            btnTextFormatMultiLevelList.Enabled = True
            btnTextFormatNumbering.Enabled = True
            btnTextFormatParagraphMark.Enabled = True
            btnTextFormatPargraphSpace.Enabled = True
            btnTextFormatShading.Enabled = True
            btnTextFormatSort.Enabled = True
            btnTextFormatSubscript.Enabled = True
            btnTextFormatSuperscript.Enabled = True
            btnDecreaseIndent.Enabled = True
            btnIncreaseIndent.Enabled = True
            btnRtlDirection.Enabled = True
            btnLtrDirection.Enabled = True
            btnTextHighlightColor.Enabled = True
            btnReplace.Enabled = True
            btnSelect.Enabled = True
            galConTextFormatStyle.Enabled = True
            btnFontColor.Enabled = True
            btnBold.Enabled = True
            btnItalic.Enabled = True
            btnUnderLine.Enabled = True
            btnStrikethrough.Enabled = True
            ddlFont.Enabled = True
            ddlFontSize.Enabled = True
            btnGrowFont.Enabled = True
            btnShrinkFont.Enabled = True
            btnChangeChar.Enabled = True
            btnClearFormating.Enabled = True


        Catch ex As Exception
            objEx.DoMyExceptionEvent("5:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Disables the same formatting controls that the GotFocus handler enables, so the ribbon only
    ''' works while the message body has focus.
    ''' </summary>
    Private Sub rtbMessageBody_LostFocus(sender As Object, e As EventArgs)
        Try

            btnTextFormatAlignCenter.Enabled = False
            btnTextFormatAlignJustify.Enabled = False
            btnTextFormatAlignLeft.Enabled = False
            btnTextFormatAlignRight.Enabled = False
            btnTextFormatBullets.Enabled = False
            btnTextFormatButtomBorder.Enabled = False
            btnTextFormatClipboardCopy.Enabled = False
            btnTextFormatClipboardCut.Enabled = False
            btnTextFormatClipboardFormat.Enabled = False

            ' Paste stays enabled after focus leaves whenever the clipboard still holds text,
            ' unlike every other control in this list.
            If My.Computer.Clipboard.GetText() = "" Then
                btnTextFormatClipboardPaste.Enabled = False
            End If

            btnTextFormatEdit.Enabled = False
            btnTextFormatMultiLevelList.Enabled = False
            btnTextFormatNumbering.Enabled = False
            btnTextFormatParagraphMark.Enabled = False
            btnTextFormatPargraphSpace.Enabled = False
            btnTextFormatShading.Enabled = False
            btnTextFormatSort.Enabled = False
            btnTextFormatSubscript.Enabled = False
            btnTextFormatSuperscript.Enabled = False
            btnDecreaseIndent.Enabled = False
            btnIncreaseIndent.Enabled = False
            btnRtlDirection.Enabled = False
            btnLtrDirection.Enabled = False
            btnTextHighlightColor.Enabled = False
            btnReplace.Enabled = False
            btnSelect.Enabled = False
            galConTextFormatStyle.Enabled = False
            btnFontColor.Enabled = False
            btnBold.Enabled = False
            btnItalic.Enabled = False
            btnUnderLine.Enabled = False
            btnStrikethrough.Enabled = False
            ddlFont.Enabled = False
            ddlFontSize.Enabled = False
            btnGrowFont.Enabled = False
            btnShrinkFont.Enabled = False
            btnChangeChar.Enabled = False
            btnClearFormating.Enabled = False

        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds first, middle and last name from the full name on every keystroke, and mirrors the
    ''' trimmed full name to the preview card.
    ''' </summary>
    Private Sub txtAllName_TextChanged(sender As Object, e As EventArgs) Handles txtAllName.TextChanged
        Try
            If txtAllName.Text.Trim.Length > 0 Then
                Dim tmparrDisplayName() As String
                ' Splitting on single spaces keeps empty tokens, so a double space counts as an
                ' extra word.
                tmparrDisplayName = txtAllName.Text.Trim.Split(" ")

                If txtTitle.Text.Trim.Length > 0 Then
                    ' A non-empty title means the first word is taken as the title, and it is
                    ' dropped before the remaining words are split into parts.
                    tmparrDisplayName = RemoveElementFromArray(tmparrDisplayName, tmparrDisplayName(0), GetType(String))
                End If

                If txtSubSequent.Text.Trim.Length > 0 Then
                    ' A non-empty suffix likewise drops the last word; for example "Dr. John Paul
                    ' Smith Jr." with both set leaves John, Paul and Smith.
                    tmparrDisplayName = RemoveElementFromArray(tmparrDisplayName, tmparrDisplayName(tmparrDisplayName.Length - 1), GetType(String))
                End If

                If tmparrDisplayName.Length > 0 Then
                    ' One word goes to First only, two words go to First and Last, and three words
                    ' fill First, Middle and Last in that order.
                    If tmparrDisplayName.Length = 1 Then
                        txtFirst.Text = tmparrDisplayName(0)
                        txtMiddle.Text = ""
                        txtLast.Text = ""
                    ElseIf tmparrDisplayName.Length = 2 Then
                        txtFirst.Text = tmparrDisplayName(0)
                        txtMiddle.Text = ""
                        txtLast.Text = tmparrDisplayName(1)
                    ElseIf tmparrDisplayName.Length = 3 Then
                        txtFirst.Text = tmparrDisplayName(0)
                        txtMiddle.Text = tmparrDisplayName(1)
                        txtLast.Text = tmparrDisplayName(2)
                    Else
                        Dim tmpstrMiddleName As String = ""
                        ' With four or more words, every word between the first and the last is
                        ' joined into Middle; "Ann Mary Lee Ross" gives Middle "Mary Lee " with a
                        ' trailing space.
                        For i As Integer = 1 To tmparrDisplayName.Length - 2
                            tmpstrMiddleName = tmpstrMiddleName & tmparrDisplayName(i) & " "
                        Next i
                        txtFirst.Text = tmparrDisplayName(0)
                        txtMiddle.Text = tmpstrMiddleName
                        txtLast.Text = tmparrDisplayName(tmparrDisplayName.Length - 1)
                    End If
                End If
            Else
                ' An empty full name clears the derived name parts, and also the title, suffix and
                ' classification boxes.
                txtFirst.Text = ""
                txtMiddle.Text = ""
                txtLast.Text = ""
                txtTitle.Text = ""
                txtSubSequent.Text = ""
                comCalsification.Text = ""
            End If
            usrCntl2.lblHome_Contacts_Details_Info1.Text = txtAllName.Text.Trim

        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" & ex.Message)
        End Try
    End Sub
    Private Sub txtAllName_LostFocus(sender As Object, e As EventArgs) Handles txtAllName.LostFocus
        Try
            ' The classification choices are rebuilt from scratch each time, so old entries never
            ' pile up across repeated focus changes.
            comCalsification.Items.Clear()
            Dim tmparrDisplayName As String() = getDisplayName()
            For i As Integer = 0 To tmparrDisplayName.Length - 1
                comCalsification.Items.Add(tmparrDisplayName(i))
            Next i

            ' The first choice is selected by default, and when getDisplayName returns no entries
            ' the box is left blank.
            If comCalsification.Items.Count > 0 Then
                comCalsification.Text = comCalsification.Items(0)
            Else
                comCalsification.Text = ""
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("8:" & ex.Message)
        End Try
    End Sub
    Private Sub txtCompany_TextChanged(sender As Object, e As EventArgs) Handles txtCompany.TextChanged
        Try
            ' The company, job, email and work-phone boxes each copy their trimmed text straight
            ' into one preview label, numbered 2 to 5 in that order.
            usrCntl2.lblHome_Contacts_Details_Info2.Text = txtCompany.Text.Trim
        Catch ex As Exception
            objEx.DoMyExceptionEvent("9:" & ex.Message)
        End Try
    End Sub
    Private Sub txtJob_TextChanged(sender As Object, e As EventArgs) Handles txtJob.TextChanged
        Try
            usrCntl2.lblHome_Contacts_Details_Info3.Text = txtJob.Text.Trim
        Catch ex As Exception
            objEx.DoMyExceptionEvent("10:" & ex.Message)
        End Try
    End Sub
    Private Sub txtEmailAddress_TextChanged(sender As Object, e As EventArgs) Handles txtEmailAddress.TextChanged
        Try
            usrCntl2.lblHome_Contacts_Details_Info4.Text = txtEmailAddress.Text.Trim
        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub
    Private Sub txtWorkPhone_TextChanged(sender As Object, e As EventArgs) Handles txtWorkPhone.TextChanged
        Try
            usrCntl2.lblHome_Contacts_Details_Info5.Text = txtWorkPhone.Text.Trim
        Catch ex As Exception
            objEx.DoMyExceptionEvent("12:" & ex.Message)
        End Try
    End Sub
    Private Sub btnSaveAndClose_Click(sender As Object, e As EventArgs) Handles btnSaveAndClose.Click
        Try
            ' This window and the new-entry chooser close only when the contact was saved.
            If Not SaveContact() Then Exit Sub
            Me.Close()

            ' When the form was opened through the new-entry chooser, that window is closed too
            ' and its entry flag is cleared.
            If strEntryCase = "NewContact" Then
                frmNewEntry.Close()
                strEntryCase = ""
            End If
            ' These flags are set before the page switch so that the Contacts page reloads every
            ' contact rather than a search result.
            bolGetAllContact = True
            bolSetSearchContact = False
            ' Switching to Tasks and then back to Contacts makes the selection change even when
            ' Contacts was already showing, so the main form's page-change logic runs again.
            frmOutLookMainSimulator_En.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator_En.kryptonPageTasks
            frmOutLookMainSimulator_En.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator_En.kryptonPageContacts


        Catch ex As Exception
            objEx.DoMyExceptionEvent("13:" & ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' One exception reporter is shared by every handler in the form.
    ''' </summary>
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    Private objEditor As New clsSimFont(Nothing, Nothing)

    ''' <summary>
    ''' InitializeComponent must build the controls before the Load handler sets their properties.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
