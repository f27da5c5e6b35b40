' Provides a contact entry form that adds a new contact or edits an existing one. The save buttons
' run SaveContact, which copies the controls into an OutlookContacts object through getFieldsText
' and then updates the record intContactID when strEditCase is "Edit", or adds a new one
' otherwise. The Load handler and SetFieldsText do the reverse when an existing contact is opened.
' The shared values intContactID, intFolderID, intGroupID and strEditCase link this form to the
' main window, whose navigator is moved to tasks and then back to contacts after each change. The
' notes region keeps rtbNotes and the formatting toolbar in step through objEditor:
' ReflectSelectedTextToEditor reads the selection into objEditor, and ReflectChangesOnDocument
' writes it back.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32


Partial Public Class frmCreateNewContactsSimulator
    Inherits KryptonForm

#Region "Button Fubction"
    ''' <summary>
    ''' SaveContact returns False when the classification is empty, and also when it throws, because
    ''' its Catch has no Return and the Boolean default is False. In both cases the form stays open
    ''' and nothing after the save runs.
    ''' </summary>
    Private Sub btnSaveAndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAndClose.Click
        Try
            If Not SaveContact() Then Exit Sub
            Me.Close()
            ' These flags are set after the save so that the contacts list loads every contact
            ' instead of keeping a search result.
            bolGetAllContact = True
            bolSetSearchContact = False

            ' The navigator moves to the tasks page first so that the contacts page is selected
            ' anew, instead of being set to the page already shown. The same pair of lines follows
            ' the save-and-new and delete paths.
            frmOutLookMainSimulator.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator.kryptonPageTasks
            frmOutLookMainSimulator.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator.kryptonPageContacts
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("13:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves and then leaves the form open and empty. strEditCase and intContactID are not reset
    ''' here, so in edit mode the next save still goes to UpdateContact with the same ID.
    ''' </summary>
    Private Sub btnSaveAndNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAndNew.Click
        Try

            If Not SaveContact() Then Exit Sub
            ' In add mode SaveContact has already cleared the fields. This call also clears them
            ' after an update.
            ClearFields()
            ' Reruns the same handler the Load event uses, so the form returns to its starting
            ' view.
            Me.btnGeneral_Click(sender, e)
            bolGetAllContact = True
            bolSetSearchContact = False
            frmOutLookMainSimulator.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator.kryptonPageTasks
            frmOutLookMainSimulator.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator.kryptonPageContacts
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("14:" + ex.Message)
        End Try
    End Sub


    ''*** frmContacts Name() Sub Form is being called. 
    Private Sub btnName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnName.Click

        Try
            ' Modal: control returns here only after the name dialog closes.
            frmCreateContactsName.ShowDialog()
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("15:" + ex.Message)
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim lngResult As DialogResult
            Dim objOutlookDB As OutlookDB
            ' An ID of 0 means no stored contact is being edited, so there is nothing to delete
            ' and the form just closes without asking.
            If intContactID = 0 Then
                Me.Close()
                Exit Sub
            End If
            ' Asks for a Yes/No confirmation through EVVENIXMessage, with the prompt text taken
            ' from objGlobalKeys key 38. Only Yes deletes.
            lngResult = EVVENIXMessage.Show(objGlobalKeys.GetKey(38, EVVENIXLanguage.[Nothing]), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Exclamation, FormStartPosition.CenterParent, False, "Message")
            If lngResult = Windows.Forms.DialogResult.Yes Then
                objOutlookDB.DeleteData(intContactID)
                ' Resets the shared edit state so that the next opening of this form starts as a
                ' new contact with folder and group 0.
                strEditCase = ""
                intContactID = 0
                intFolderID = 0
                intGroupID = 0
                Me.Close()
                frmOutLookMainSimulator.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator.kryptonPageTasks
                frmOutLookMainSimulator.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator.kryptonPageContacts


            End If

        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("16:" + ex.Message)
        End Try
    End Sub

    ''*** Subscreen frmContacts Info() is being called. 
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        ' The Info, Print and Help check buttons act like radio buttons. A click that leaves this
        ' button checked unchecks the other two, and a click that unchecks it checks it again, so
        ' one of the three stays on.
        Try
            ''''decides whether to show or hide the pannel
            If btnInfo.Checked Then
                btnPrint.Checked = False
                btnHelp.Checked = False
            Else
                btnInfo.Checked = True
            End If
            ''''decides whether to show or hide the pannel

            ''*** SubForm frmContacts Info() is instantiated. 
            Dim userControl As New UserControlInfo_SubForm
            ' The first control of tlpMainPage is kept, and the controls after it are removed and
            ' disposed before the new panel is added. With the usual two controls, f runs from 1
            ' to 1 and removes the previous panel.
            If Me.tlpMainPage.Controls.Count > 1 Then
                For f As Integer = 1 To Me.tlpMainPage.Controls.Count - 1
                    Dim ctl As New Control
                    ctl = tlpMainPage.Controls(f)
                    tlpMainPage.Controls.Remove(ctl)
                    ctl.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(userControl)

        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("17:" + ex.Message)
        End Try
    End Sub

    ''*** Subscreen frmContacts Print() is being called. 
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Follows the same pattern as btnInfo_Click, but with the print panel.
        Try
            ''''decides whether to show or hide the pannel
            If btnPrint.Checked Then
                btnInfo.Checked = False
                btnHelp.Checked = False
            Else
                btnPrint.Checked = True
            End If
            ''''decides whether to show or hide the pannel

            ''*** SubForm frmContacts Print() is instantiated. 
            Dim UserControl As New UserControlPrint_SubForm
            ''*** SubForm frmContacts Print() Button is being enable True. 
            If Me.tlpMainPage.Controls.Count > 1 Then
                For f As Integer = 1 To Me.tlpMainPage.Controls.Count - 1
                    Dim ctl As New Control
                    ctl = tlpMainPage.Controls(f)
                    tlpMainPage.Controls.Remove(ctl)
                    ctl.Dispose()
                Next
            End If

            tlpMainPage.Controls.Add(UserControl)

            ' The print panel is added with both of its buttons disabled, so it cannot print from
            ' this form.
            UserControl.btnUserControlPrint.Enabled = False
            UserControl.btnUserControlPrintOption.Enabled = False
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("18:" + ex.Message)
        End Try
    End Sub

    ''*** Subscreen frmContacts Help() is being called. 
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Follows the same pattern as btnInfo_Click, but with the instructions panel.
        Try
            ''''decides whether to show or hide the pannel
            If btnHelp.Checked Then
                btnInfo.Checked = False
                btnPrint.Checked = False
            Else
                btnHelp.Checked = True
            End If
            ''''decides whether to show or hide the pannel

            ''*** SubForm frmContacts Help() is instantiated. 
            Dim UserControl As New UserControlInstructions_SubForm
            If Me.tlpMainPage.Controls.Count > 1 Then
                For f As Integer = 1 To Me.tlpMainPage.Controls.Count - 1
                    Dim ctl As New Control
                    ctl = tlpMainPage.Controls(f)
                    tlpMainPage.Controls.Remove(ctl)
                    ctl.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(UserControl)
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("19:" + ex.Message)
        End Try
    End Sub

#End Region 'Buttons Event Functions

#Region "Save Contacts"
    ''' <summary>
    ''' Copies every input control into objItem, which SaveContact then sends to OutlookDB. Folder
    ''' and group come from the shared IDs rather than from controls.
    ''' </summary>
    Private Sub getFieldsText(ByRef objItem As OutlookContacts)

        Try
            With objItem
                .FirstName = txtFirst.Text
                .MiddleName = txtMiddle.Text
                .LastName = txtLast.Text
                .title = txtTitle.Text
                .SubSequent = txtSubSequent.Text
                .NickName = txtNickName.Text
                .Company = txtCompany.Text
                .JobTitle = txtJob.Text


                For intCounter As Integer = 0 To lstEmails.Items.Count - 1
                    Dim strEmail As String
                    strEmail = lstEmails.Items(intCounter).Text
                    If lstEmails.Items(intCounter).Index = intDefaultEmailIndex Then ' have to get default email here
                        strEmail = strEmail.Replace(" (Default E-Mail)", "")
                        Dim objOutlookEmails1 As New OutlookEmails(strEmail, True)
                        .EmailAddress.Add(objOutlookEmails1)
                    Else
                        Dim objOutlookEmails2 As New OutlookEmails(strEmail, False)
                        .EmailAddress.Add(objOutlookEmails2)
                    End If
                Next
                .notes = rtbNotes.Text
                .HomeStreet = txtAddress.Text
                .HomePhone = txtHomePhone.Text
                ' The home fax value is read from txtWorkFax, and SetFieldsText writes it back to
                ' the same box, so the value survives a load and save.
                .homeFax = txtWorkFax.Text
                .HomeMobile = txtMobile.Text
                .BusinessPhone = txtWorkPhone.Text
                ' BusinessWebPage is assigned again further down from txtBWebPage, so that later
                ' value is the one stored.
                .BusinessWebPage = txtEmailAddress.Text
                .HomeWebPage = txtWebPage.Text
                .ShowWebPageAs = txtShowingAs.Text
                .IM = txtIM.Text
                .Spouse = txtSpouse.Text

                ' An unchecked picker leaves the date as OutlookContacts holds it, so no date is
                ' written.
                If dtpBirthDate.Checked Then
                    .Birthday = dtpBirthDate.Value
                End If
                If dtpAnniversary.Checked Then
                    .Anniversary = dtpAnniversary.Value
                End If
                .Departmant = txtBDept.Text
                .Office = txtBOffice.Text
                .BusinessWebPage = txtBWebPage.Text
                .JobDetail = txtJobDetail.Text
                .ManagerName = txtManager.Text
                .AssistantManagerName = txtAssistantManager.Text
                .TitleDetail = cobTitleDetail.Text
                .SubsequentDetail = cobSubSequentDetail.Text
                .FolderID = intFolderID
                .GroupID = intGroupID

            End With
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("20:" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the controls from a loaded contact and records its folder and group in the shared IDs,
    ''' so a later save keeps them.
    ''' </summary>
    Public Sub SetFieldsText(ByVal objItem As OutlookContacts)
        Try
            With objItem
                ' Setting the name boxes below raises NameParts_TextChanged whenever their text
                ' changes, which rebuilds txtAllName without the empty parts joined here.
                txtAllName.Text = .title & " " & .FirstName & " " & .MiddleName & " " & .LastName
                txtFirst.Text = .FirstName
                txtMiddle.Text = .MiddleName
                txtLast.Text = .LastName
                txtTitle.Text = .title
                txtSubSequent.Text = .SubSequent
                txtNickName.Text = .NickName
                txtCompany.Text = .Company
                txtJob.Text = .JobTitle
                ' Each stored address goes through AddEmailsList together with its default flag,
                ' which rebuilds lstEmails.
                For Each objEmail As OutlookEmails In .EmailAddress
                    AddEmailsList(objEmail.Email, objEmail.[Default])
                Next
                rtbNotes.Text = .notes
                txtSpouse.Text = .Spouse
                ' A birthday equal to 1 Jan 2001 or earlier than 1900 counts as no date, and the
                ' picker is left unchecked.
                If .Birthday = "#1/1/2001#" Or .Birthday < "1/1/1900" Then
                    dtpBirthDate.Checked = False
                Else
                    ' The date passes through its short date string, so any time of day is dropped
                    ' when it is converted back to a Date.
                    dtpBirthDate.Value = .Birthday.ToShortDateString()
                End If
                If .Anniversary = "#1/1/2001#" Or .Anniversary < "1/1/1900" Then
                    dtpAnniversary.Checked = False
                Else
                    dtpAnniversary.Value = .Anniversary.ToShortDateString()
                End If
                txtAddress.Text = .HomeStreet
                txtHomePhone.Text = .HomePhone
                txtWorkFax.Text = .homeFax
                txtMobile.Text = .HomeMobile
                txtWorkPhone.Text = .BusinessPhone
                If lstEmails.Items.Count > 0 Then
                    Dim strArray As String() = lstEmails.Items(0).Text.Split(New [Char]() {"("c})
                    If strArray.Length > 0 Then
                        txtEmailAddress.Text = strArray(0).Trim
                    End If
                End If
                txtWebPage.Text = .HomeWebPage
                txtShowingAs.Text = .ShowWebPageAs
                txtIM.Text = .IM
                txtBDept.Text = .Departmant
                txtBOffice.Text = .Office
                txtBWebPage.Text = .BusinessWebPage
                txtJobDetail.Text = .JobDetail
                txtManager.Text = .ManagerName
                txtAssistantManager.Text = .AssistantManagerName
                cobTitleDetail.Text = .TitleDetail
                cobSubSequentDetail.Text = .SubsequentDetail
                ' Kept so that getFieldsText writes the same folder and group back on save.
                intFolderID = objItem.FolderID
                intGroupID = objItem.GroupID
            End With
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("21:" + ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Returns True only after UpdateContact or Add has completed.
    ''' </summary>
    Private Function SaveContact() As Boolean
        Try
            ' A classification is required. The message text comes from key 29, with each "###"
            ' turned into a carriage return to break the line.
            If comCalsification.Text = vbNullString Then
                System.Windows.Forms.MessageBox.Show(objGlobalKeys.GetKey(29, EVVENIXLanguage.[Nothing]).Replace("###", vbCr), "Contact Page", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Dim objItem As New OutlookContacts
            Dim objOutlookDB As New OutlookDB
            getFieldsText(objItem)
            ' Only the exact value "Edit" updates the contact; any other value, including an empty
            ' string, adds a new contact.
            If strEditCase = "Edit" Then
                objOutlookDB.UpdateContact(intContactID, objItem)
            Else

                objOutlookDB.Add(objItem)
                ' After an add, the form is emptied, which also clears the classification, so the
                ' same data cannot be saved twice without choosing it again.
                ClearFields()

            End If
            Return True
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("22:" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns two forms when first and last names are present: "First Middle Last" and "Last,
    ''' First Middle". For example, Ann, (empty), Lee gives {"Ann Lee", "Lee, Ann"}. Otherwise it
    ''' returns a single element, first plus a space plus middle, so "Ann" alone gives "Ann ".
    ''' Returns Nothing on error.
    ''' </summary>
    Public Function getDisplayName() As String()
        Dim strDisplayName As String()
        Try
            strDisplayName = New String(1) {}
            If txtFirst.Text.Trim.Length > 0 And txtMiddle.Text.Trim.Length > 0 And txtLast.Text.Trim.Length > 0 Then
                ReDim strDisplayName(1)
                strDisplayName(0) = txtFirst.Text.Trim + " " + txtMiddle.Text.Trim() + " " + txtLast.Text.Trim
                strDisplayName(1) = txtLast.Text.Trim + ", " + txtFirst.Text.Trim + " " + txtMiddle.Text.Trim
            ElseIf txtFirst.Text.Trim.Length > 0 And txtLast.Text.Trim.Length > 0 And txtMiddle.Text.Trim.Length = 0 Then
                ReDim strDisplayName(1)
                strDisplayName(0) = txtFirst.Text.Trim + " " + txtLast.Text.Trim
                strDisplayName(1) = txtLast.Text.Trim.Trim + ", " + txtFirst.Text.Trim
            Else
                ReDim strDisplayName(0)
                strDisplayName(0) = txtFirst.Text.Trim + " " + txtMiddle.Text.Trim()
            End If
            getDisplayName = strDisplayName
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("23:" + ex.Message)
            getDisplayName = Nothing
        End Try

    End Function


    Public Function IsValidEamil(ByVal strEmail As String) As Boolean
        Try
            Return Regex.IsMatch(strEmail, "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("24:" + ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' ArrayList.Remove drops only the first element equal to objElement, and a missing element
    ''' leaves the list unchanged. The result is cast to String(), so objType must be String for the
    ''' cast to succeed.
    ''' </summary>
    Public Function RemoveElementFromArray(ByVal objArray As Array, ByVal objElement As Object, ByVal objType As Type) As String()
        Try
            Dim objArrayList As New ArrayList(objArray)
            objArrayList.Remove(objElement)
            RemoveElementFromArray = CType(objArrayList.ToArray(objType), String())
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("25:" + ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Empties every input, the e-mail list and both pickers. Folder, group and the shared edit
    ''' values are left unchanged.
    ''' </summary>
    Public Sub ClearFields()
        Try
            txtAllName.Text = ""
            txtFirst.Text = ""
            txtMiddle.Text = ""
            txtLast.Text = ""
            txtCompany.Text = ""
            txtJob.Text = ""
            txtEmailAddress.Text = ""
            lstEmails.Items.Clear()
            txtShowingAs.Text = ""
            txtWebPage.Text = ""
            txtIM.Text = ""
            txtHomePhone.Text = ""
            txtWorkPhone.Text = ""
            txtWorkFax.Text = ""
            txtMobile.Text = ""
            txtAddress.Text = ""
            rtbNotes.Text = ""
            txtBDept.Text = ""
            txtBOffice.Text = ""
            txtJobDetail.Text = ""
            txtManager.Text = ""
            txtAssistantManager.Text = ""
            txtNickName.Text = ""
            txtSpouse.Text = ""
            txtBWebPage.Text = ""
            cobTitleDetail.Text = ""
            cobSubSequentDetail.Text = ""
            ' An index of -1 leaves the classification blank, so SaveContact refuses to save until
            ' a new one is chosen.
            comCalsification.SelectedIndex = -1
            dtpBirthDate.Text = ""
            dtpAnniversary.Text = ""
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("26:" + ex.Message)
        End Try
    End Sub

#End Region 'Save Contacts

#Region "HTML editor code to support WordPad Features "

    ''' <summary>
    ''' Pushes objEditor's state onto the toolbar and then onto the current selection in rtbNotes.
    ''' </summary>
    Private Sub ReflectChangesOnDocument()
        Try
            ddlFont.Text = objEditor.ComplexFontName
            ddlTextFormatFont.Text = objEditor.ComplexFontName
            ddlFontSize.Text = objEditor.ComplexFontSize
            ddlTextFormatFontSize.Text = objEditor.ComplexFontSize

            btnBold.Checked = objEditor.ComplexBold
            btnItalic.Checked = objEditor.ComplexItalic
            btnUnderLine.Checked = objEditor.ComplexUnderLine
            btnFontColor.SelectedColor = objEditor.FontColor
            btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
            ' SelectionFont is Nothing when the selection mixes several fonts. In that case only
            ' the toolbar is updated and the text is left alone.
            If Not IsNothing(rtbNotes.SelectionFont) Then
                Dim objFont As Font = New Font(objEditor.ComplexFontName, objEditor.ComplexFontSize, FontStyle.Regular)
                Dim objStyle As FontStyle
                ' The style starts at Regular (0), and each active flag is added with Or, so any
                ' combination of bold, italic, strikeout and underline can result.
                If objEditor.ComplexBold Then objStyle = FontStyle.Bold
                If objEditor.ComplexItalic Then objStyle = objStyle Or FontStyle.Italic
                If objEditor.StrikeThrough Then objStyle = objStyle Or FontStyle.Strikeout
                If objEditor.ComplexUnderLine Then objStyle = objStyle Or FontStyle.Underline

                ' The offsets -10 and 3 must match the values ReflectSelectedTextToEditor compares
                ' against, or subscript and superscript would not be recognised when read back.
                If objEditor.SubScript Then
                    rtbNotes.SelectionCharOffset = -10
                ElseIf objEditor.SupperScript Then
                    rtbNotes.SelectionCharOffset = 3
                Else
                    rtbNotes.SelectionCharOffset = 0
                End If

                If objEditor.isFontColor Then rtbNotes.SelectionColor = objEditor.FontColor
                If objEditor.isHighlightColor Then rtbNotes.SelectionBackColor = objEditor.HighlightColor
                ' Replacing SelectedText leaves the caret at the end of the new text. For example,
                ' a 3-character selection at 5 ends with SelectionStart 8, and the next lines
                ' select (5, 3) again so the font applies to the same span.
                Dim intCaseSelStart As Integer = rtbNotes.SelectionStart
                If objEditor.Lower Then
                    rtbNotes.SelectedText = objEditor.ToLower(rtbNotes.SelectedText)
                ElseIf objEditor.Upper Then
                    rtbNotes.SelectedText = objEditor.ToUpper(rtbNotes.SelectedText)
                ElseIf objEditor.CapitalizeEachWord Then
                    rtbNotes.SelectedText = objEditor.ToCapitalize(rtbNotes.SelectedText)
                ElseIf objEditor.Toogle Then
                    rtbNotes.SelectedText = objEditor.ToToogle(rtbNotes.SelectedText)
                End If
                If rtbNotes.SelectionStart <> intCaseSelStart Then rtbNotes.Select(intCaseSelStart, rtbNotes.SelectionStart - intCaseSelStart)
                ' The new font takes its family from objFont, which is disposed right after
                ' because only its family was needed.
                rtbNotes.SelectionFont = New Font(objFont.FontFamily, objEditor.ComplexFontSize, objStyle)
                objFont.Dispose()
                ' Called after every apply, so the next apply starts again from objEditor's reset
                ' values.
                objEditor.FunctionVariablesDefaultValues()
            End If
            rtbNotes.Focus()
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("27:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the caret or selection moves. It copies the selection's formatting into objEditor
    ''' and mirrors it onto the toolbar.
    ''' </summary>
    Private Sub ReflectSelectedTextToEditor()
        Try
            Dim D4 As Integer
            Dim firstChar, firstLine, LastChar As Integer
            Dim lineLength As Integer
            ''Following code will excute as soon as the carot location is changed. Either user press the arrow button or select different text
            If Not IsNothing(rtbNotes.SelectionFont) Then
                D4 = rtbNotes.SelectionFont.Size

                objEditor.ComplexFontName = rtbNotes.SelectionFont.Name
                objEditor.ComplexFontSize = rtbNotes.SelectionFont.Size
                objEditor.ComplexBold = rtbNotes.SelectionFont.Bold
                objEditor.ComplexItalic = rtbNotes.SelectionFont.Italic
                objEditor.ComplexUnderLine = rtbNotes.SelectionFont.Underline
                objEditor.StrikeThrough = rtbNotes.SelectionFont.Strikeout
                ' Each flag is True only when the offset is exactly the value
                ' ReflectChangesOnDocument sets.
                objEditor.SubScript = rtbNotes.SelectionCharOffset = -10
                objEditor.SupperScript = rtbNotes.SelectionCharOffset = 3
                objEditor.FontColor = rtbNotes.SelectionColor
                objEditor.HighlightColor = rtbNotes.SelectionBackColor
            End If
            ' The case conversions are cleared so that a later ReflectChangesOnDocument does not
            ' change the case of text unless a conversion is chosen again.
            objEditor.Lower = False
            objEditor.Upper = False
            objEditor.Toogle = False
            objEditor.CapitalizeEachWord = False

            ddlFont.Text = objEditor.ComplexFontName.ToString
            ddlTextFormatFont.Text = objEditor.ComplexFontName.ToString
            ddlFontSize.Text = objEditor.ComplexFontSize.ToString
            ddlTextFormatFontSize.Text = objEditor.ComplexFontSize.ToString
            btnBold.Checked = objEditor.ComplexBold
            btnItalic.Checked = objEditor.ComplexItalic
            btnUnderLine.Checked = objEditor.ComplexUnderLine
            btnFontColor.SelectedColor = objEditor.FontColor
            ' The highlight colour RGB(255, 220, 0), converted through its OLE value, is not
            ' pushed to the button. This follows the existing comment on this line.
            If objEditor.HighlightColor = ColorTranslator.FromOle(RGB(255, 220, 0)) Then ' Default color to prevent auto match of color
            Else
                btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
                btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
            End If

            ' Left and right alignment also set the direction buttons. Centre sets only the
            ' alignment buttons and leaves the direction buttons unchanged.
            If rtbNotes.SelectionAlignment = HorizontalAlignment.Left Then
                btnLtrDirection.Checked = True
                btnRtlDirection.Checked = False
                btnTextFormatAlignLeft.Checked = True
                btnTextFormatAlignRight.Checked = False
                btnTextFormatAlignCenter.Checked = False
                btnLtrDirection.Checked = True
                btnRtlDirection.Checked = False
                btnTextFormatAlignLeft.Checked = True
                btnTextFormatAlignRight.Checked = False
                btnTextFormatAlignCenter.Checked = False
            ElseIf rtbNotes.SelectionAlignment = HorizontalAlignment.Right Then
                btnRtlDirection.Checked = True
                btnLtrDirection.Checked = False
                btnTextFormatAlignRight.Checked = True
                btnTextFormatAlignCenter.Checked = False
                btnTextFormatAlignLeft.Checked = False
                btnRtlDirection.Checked = True
                btnLtrDirection.Checked = False
                btnTextFormatAlignRight.Checked = True
                btnTextFormatAlignCenter.Checked = False
                btnTextFormatAlignLeft.Checked = False
            ElseIf rtbNotes.SelectionAlignment = HorizontalAlignment.Center Then
                btnTextFormatAlignCenter.Checked = True
                btnTextFormatAlignLeft.Checked = False
                btnTextFormatAlignRight.Checked = False
                btnTextFormatAlignCenter.Checked = True
                btnTextFormatAlignLeft.Checked = False
                btnTextFormatAlignRight.Checked = False
            End If
            If rtbNotes.SelectionBullet = False Then
            End If

            ' Finds the span of the current line. When the caret is on the last line,
            ' GetFirstCharIndexFromLine returns -1 and the substring runs to the end of the text.
            firstChar = rtbNotes.GetFirstCharIndexOfCurrentLine()
            firstLine = rtbNotes.GetLineFromCharIndex(firstChar)
            LastChar = rtbNotes.GetFirstCharIndexFromLine(firstLine + 1)
            Dim mmatch As Match
            If LastChar < 0 Then
                ' Matches a list number of one or two digits, where "." matches any character. For
                ' example, "3. abc" matches "3. ", so lineLength becomes 3.
                mmatch = Regex.Match(rtbNotes.Text.Substring(firstChar), "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)")
            Else
                mmatch = Regex.Match(rtbNotes.Text.Substring(firstChar, LastChar - firstChar), "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)")
            End If
            lineLength = mmatch.Length
            rtbNotes.Focus()
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("28:" + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' All three alignment buttons are cleared before btn is toggled, so when btn is one of them it
    ''' always ends up checked. Any other KryptonCheckButton is simply flipped.
    ''' </summary>
    Private Sub CheckAlignButton(ByVal btn As Object)
        Try
            btnTextFormatAlignLeft.Checked = False
            btnTextFormatAlignRight.Checked = False
            btnTextFormatAlignCenter.Checked = False
            CType(btn, KryptonCheckButton).Checked = Not CType(btn, KryptonCheckButton).Checked
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("29:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Find without a start position searches the whole text and selects the first match. Each pass
    ''' therefore replaces the first remaining occurrence. For example, replacing "a" with "b" in
    ''' "a-a" takes two passes, and the third finds nothing and exits. The loop bound TextLength + 1
    ''' limits the number of passes.
    ''' </summary>
    Public Sub ReplaceAll(ByVal FindText As String, ByVal ReplaceText As String, ByVal ReplaceAll As Boolean, ByVal MatchCase As Boolean, ByVal WholeWord As Boolean, Optional ByVal bolShowMessage As Boolean = True)
        Try
            Select Case ReplaceAll
                Case True
                    Dim i As Integer
                    rtbNotes.SelectionLength = 0
                    For i = 0 To rtbNotes.TextLength
                        If MatchCase Then
                            If WholeWord Then
                                rtbNotes.Find(FindText, RichTextBoxFinds.WholeWord Or RichTextBoxFinds.MatchCase)
                            Else
                                rtbNotes.Find(FindText, RichTextBoxFinds.MatchCase)
                            End If
                        Else
                            If WholeWord Then
                                rtbNotes.Find(FindText, RichTextBoxFinds.WholeWord)
                            Else
                                Try
                                    rtbNotes.Find(FindText)
                                Catch ex As Exception
                                End Try

                            End If
                        End If
                        ' A failed Find leaves the selection as the previous replacement left it,
                        ' with length 0, which is how the end is detected.
                        If rtbNotes.SelectionLength = 0 Then
                            Exit For
                        End If
                        rtbNotes.SelectedText = ReplaceText
                    Next
                Case Else
                    ' Replaces only the first occurrence in the whole text, or does nothing if
                    ' there is none.
                    rtbNotes.SelectionLength = 0
                    If MatchCase Then
                        If WholeWord Then
                            rtbNotes.Find(FindText, RichTextBoxFinds.WholeWord Or RichTextBoxFinds.MatchCase)
                        Else
                            rtbNotes.Find(FindText, RichTextBoxFinds.MatchCase)
                        End If
                    Else
                        If WholeWord Then
                            rtbNotes.Find(FindText, RichTextBoxFinds.WholeWord)
                        Else
                            rtbNotes.Find(FindText)
                        End If
                    End If
                    If rtbNotes.SelectionLength <> 0 Then
                        rtbNotes.SelectedText = ReplaceText
                    End If
            End Select
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("30:" + ex.Message)
        End Try

    End Sub

    Private Sub AddPargtaphmark()
        Try
            Dim P As String = Convert.ToChar(182).ToString()
            ' The first pass turns each vbCr into the mark followed by ChrW(&HE000), a private-use
            ' character that no key types, and the second turns that character back into vbCr.
            ' For example, "a" & vbCr & "b" becomes "a" & P & vbCr & "b".
            ReplaceAll(vbCr, P + ChrW(&HE000), True, False, False, False)
            ReplaceAll(ChrW(&HE000), vbCr, True, False, False, False)
        Catch ex As System.Exception
            objEx.DoMyExceptionEvent("31:" + ex.Message)
        End Try
    End Sub

#End Region 'HTML editor code to support WordPad Features

    ''' <summary>
    ''' The same objEditor instance carries formatting between the two notes methods for the life of
    ''' the form.
    ''' </summary>
    Private objEditor As New clsSimFont(Nothing, Nothing)

    Public Sub New()
        InitializeComponent()
        ' Created right after InitializeComponent, so the handlers can report exceptions through
        ' objEx.
        objEx = New UnhandledExceptionRegister.cls_Exception
    End Sub

    ''' <summary>
    ''' Opens on the contact tab with the general fields; for "Edit" the contact intContactID is
    ''' loaded.
    ''' </summary>
    Private Sub frmCreateNewContactsSimulator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The tab is selected before the fields are filled, so the contact view is active when
            ' the data arrives.
            tabCtrlMainMenu.SelectedIndex = 1
            SetSizeOfMe()
            btnGeneral_Click(sender, e)
            If strEditCase = "Edit" Then
                Dim objContact As New OutlookContacts
                ' GetContact is called on the OutlookDB type and fills objContact for
                ' intContactID.
                OutlookDB.GetContact(intContactID, objContact)
                If objContact IsNot Nothing Then SetFieldsText(objContact)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    ''' <summary>The full name shows the name's parts, as the name dialog (frmCreateContactsName) sets them.</summary>
    Private Sub NameParts_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged, txtFirst.TextChanged, txtMiddle.TextChanged, txtLast.TextChanged, txtSubSequent.TextChanged
        ' Parts that are empty or only spaces are skipped, and the other parts keep their text as
        ' typed. For example, "Dr", "Ann", "", "Lee", "" gives "Dr Ann Lee".
        txtAllName.Text = String.Join(" ", {txtTitle.Text, txtFirst.Text, txtMiddle.Text, txtLast.Text, txtSubSequent.Text}.Where(Function(strPart) strPart.Trim <> ""))
    End Sub
End Class
