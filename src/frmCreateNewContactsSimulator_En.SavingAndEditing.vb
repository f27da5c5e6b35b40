' Runs the contact form's commands and moves data between its controls, an OutlookContacts object
' and OutlookDB. SaveContact fills a new object through getFieldsText, then updates or adds it
' depending on strEditCase; SetFieldsText loads an object back into the controls. Form-level state
' is shared across calls: SetFieldsText stores intFolderID and intGroupID, and getFieldsText
' writes them back on anything other than a new entry. The notes box is edited through objEditor.
' ReflectSelectedTextToEditor copies the selection's formatting into objEditor and the toolbars,
' and ReflectChangesOnDocument applies objEditor's state to the selection. ReplaceAll's search and
' replace also drives adding and removing paragraph marks.
Imports System.Text.RegularExpressions
Partial Public Class frmCreateNewContactsSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' 4. Save Contacts, when Save&New Click
    ''' </summary>
    Private Sub btnSaveAndNew_Click(sender As Object, e As EventArgs) Handles btnSaveAndNew.Click
        Try
            ' A failed save leaves the fields and the navigator untouched. That includes the
            ' empty-classification warning and any exception that SaveContact reports.
            If Not SaveContact() Then Exit Sub
            ClearFields()
            ' Calls the General button's handler directly, so the form returns to its first page
            ' with the same sender and args.
            btnGeneral_Click(sender, e)
            bolGetAllContact = True
            bolSetSearchContact = False
            ' Switching to Tasks first makes the following selection of Contacts a real page
            ' change, even when Contacts was already showing.
            frmOutLookMainSimulator_En.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator_En.kryptonPageTasks
            frmOutLookMainSimulator_En.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator_En.kryptonPageContacts
        Catch ex As Exception
            objEx.DoMyExceptionEvent("14:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 5. Change Name Click, to change the names' format
    ''' </summary>
    Private Sub btnName_Click(sender As Object, e As EventArgs) Handles btnName.Click
        Try
            frmCreateContactsName.ShowDialog()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("15:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 6. Delete the contact in SQL Database
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' A contact ID of 0 means nothing has been stored for this form yet. There is nothing
            ' to delete, so the form just closes.
            If intContactID = 0 Then
                Close()
                Exit Sub
            End If
            If EVVENIXMessage.Show(objGlobalKeys.GetKey(38, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then
                ' The record is deleted only after the user answers Yes. The ID, folder, group and
                ' edit case are then reset so the form holds no link to the removed row.
                OutlookDB.DeleteData(intContactID)
                strEditCase = ""
                intContactID = 0
                intFolderID = 0
                intGroupID = 0
                Close()
                frmOutLookMainSimulator_En.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator_En.kryptonPageTasks
                frmOutLookMainSimulator_En.kryptonNavigatorMain.SelectedPage = frmOutLookMainSimulator_En.kryptonPageContacts
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 7. Information button click. it control user control of form
    ''' </summary>
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        Try
            ' If the click left this button checked, the other two sub-form buttons are cleared.
            ' If the click unchecked it, it is checked again, so clicking the active button keeps
            ' it active.
            If btnInfo.Checked Then
                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnInfo.Checked = True
            End If

            Dim userinfosub As New UserControlInfo_SubForm
            ' Index 0 of tlpMainPage is never removed. Removal starts at index 1, and each control
            ' taken out is disposed before the new sub-form is added.
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ucPrevious As New Control
                    ucPrevious = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ucPrevious)
                    ucPrevious.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(userinfosub)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("17:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 8. Print Click, it will control uer control of form
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ' Uses the same three-way button toggle as btnInfo_Click, with Print as the active
            ' button.
            If btnPrint.Checked Then
                btnInfo.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnPrint.Checked = True
            End If

            Dim userprintsub As New UserControlPrint_SubForm_En
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ucPrevious As New Control
                    ucPrevious = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ucPrevious)
                    ucPrevious.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(userprintsub)
            ' The print sub-form is shown with both of its print buttons disabled.
            userprintsub.btnUserControlPrint.Enabled = False
            userprintsub.btnUserControlPrintOption.Enabled = False
        Catch ex As Exception
            objEx.DoMyExceptionEvent("18:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 9. Office Account Click, it will control user control of form
    ''' </summary>
    Private Sub btnOfficeAccount_Click(sender As Object, e As EventArgs) Handles btnOfficeAccount.Click
        Try
            ' Uses the same three-way button toggle, with Office Account as the active button.
            If btnOfficeAccount.Checked Then
                btnInfo.Checked = False
                btnPrint.Checked = False
            Else
                btnOfficeAccount.Checked = True
            End If

            Dim userinstructionsub As New UserControlInstructions_SubForm_En
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ucPrevious As New Control
                    ucPrevious = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ucPrevious)
                    ucPrevious.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(userinstructionsub)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("19:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Get the field's value, and assigned to Contact class
    ''' </summary>
    ''' <param name="objItem"></param>
    ''' <remarks></remarks>
    Private Sub getFieldsText(ByRef objItem As OutlookContacts)
        Try
            With objItem
                ' Copies control text one-to-one into objItem. Because objItem is passed ByRef,
                ' the caller's object is the one filled.
                .FirstName = txtFirst.Text
                .MiddleName = txtMiddle.Text
                .LastName = txtLast.Text
                .title = txtTitle.Text
                .SubSequent = txtSubSequent.Text
                .NickName = txtNickName.Text
                .Company = txtCompany.Text
                .JobTitle = txtJob.Text
                For i As Integer = 0 To lstEmails.Items.Count - 1
                    Dim strEmail As String = lstEmails.Items(i).Text
                    If lstEmails.Items(i).Index = intDefaultEmailIndex Then
                        strEmail = strEmail.Replace(" (Default E-Mail)", "")
                        Dim objEmail As New OutlookEmails(strEmail, True)
                        .EmailAddress.Add(objEmail)
                    Else
                        Dim objEmail As New OutlookEmails(strEmail, False)
                        .EmailAddress.Add(objEmail)
                    End If
                Next
                .notes = rtbNotes.Text
                .HomeStreet = txtAddress.Text
                .HomePhone = txtHomePhone.Text
                .homeFax = txtWorkFax.Text
                .HomeMobile = txtMobile.Text
                .BusinessPhone = txtWorkPhone.Text
                ' BusinessWebPage is assigned again from txtBWebPage further down, and that later
                ' value is the one objItem keeps.
                .BusinessWebPage = txtEmailAddress.Text
                .HomeWebPage = txtWebPage.Text
                .ShowWebPageAs = txtShowingAs.Text
                .IM = txtIM.Text
                .Spouse = txtSpouse.Text
                ' An unchecked date picker leaves Birthday (and, below, Anniversary) as objItem
                ' already had it. The picker's value is copied only when the box is ticked.
                If dtpBirthDate.Checked = True Then
                    .Birthday = dtpBirthDate.Value
                End If
                If dtpAnniversary.Checked = True Then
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
                ' A new entry is filed under the target folder and group chosen for new contacts.
                ' Any other case reuses the IDs stored by SetFieldsText.
                If strEntryCase = "NewContact" Then
                    .FolderID = intNewToFolderID
                    .GroupID = intNewToGroupID
                Else
                    .FolderID = intFolderID
                    .GroupID = intGroupID
                End If
            End With
        Catch ex As Exception
            objEx.DoMyExceptionEvent("20:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Set Value to fields
    ''' </summary>
    ''' <param name="objItem"></param>
    ''' <remarks></remarks>
    Public Sub SetFieldsText(ByVal objItem As OutlookContacts)
        Try
            With objItem
                ' The full name is joined with single spaces even when parts are blank. For
                ' example, title "Dr", first "Ann", middle "" and last "Lee" give "Dr Ann  Lee".
                txtAllName.Text = .title & " " & .FirstName & " " & .MiddleName & " " & .LastName
                txtFirst.Text = .FirstName
                txtMiddle.Text = .MiddleName
                txtLast.Text = .LastName
                txtTitle.Text = .title
                txtSubSequent.Text = .SubSequent
                txtNickName.Text = .NickName
                txtCompany.Text = .Company
                txtJob.Text = .JobTitle
                Dim objEmailAddress As OutlookEmails
                ' Each stored address is passed to AddEmailsList with its default flag, so the
                ' list is rebuilt from the object.
                For Each objEmailAddress In .EmailAddress
                    AddEmailsList(objEmailAddress.Email, objEmailAddress.default)
                Next
                rtbNotes.Text = .notes
                txtSpouse.Text = .Spouse
                ' For the two cases listed here the picker is unchecked instead of given a value.
                ' That way getFieldsText will not write a date back unless the user ticks the box.
                If .Birthday = "#1/1/2001#" Or .Birthday < "1/1/1900" Then
                    dtpBirthDate.Checked = False
                Else
                    dtpBirthDate.Value = .Birthday.ToShortDateString()
                End If
                If .Anniversary = "#1/1/2001#" Or .Anniversary < "1/1/1900" Then
                    dtpAnniversary.Checked = False
                Else
                    dtpAnniversary.Value = .Anniversary.ToShortDateString
                End If
                txtAddress.Text = .HomeStreet
                txtHomePhone.Text = .HomePhone
                txtWorkFax.Text = .homeFax
                txtMobile.Text = .HomeMobile
                txtWorkPhone.Text = .BusinessPhone
                Dim vArrEmail() As String
                If lstEmails.Items.Count > 0 Then
                    vArrEmail = lstEmails.Items(0).Text.Split("(")
                    If vArrEmail.Length > 0 Then
                        txtEmailAddress.Text = vArrEmail(0).Trim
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
                ' These IDs are kept on the form so that a later save in edit mode files the
                ' contact in the same folder and group.
                intFolderID = objItem.FolderID
                intGroupID = objItem.GroupID
            End With
        Catch ex As Exception
            objEx.DoMyExceptionEvent("21:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Save enter value to Database
    ''' </summary>
    ''' <remarks>True when the contact was saved.</remarks>
    Private Function SaveContact() As Boolean
        Try
            ' An empty classification blocks the save. The warning text comes from key 29 with
            ' each "###" turned into a carriage return, and the function falls through to return
            ' False.
            If comCalsification.Text = "" Then
                System.Windows.Forms.MessageBox.Show(objGlobalKeys.GetKey(29, EVVENIXLanguage.[Nothing]).Replace("###", vbCr), "Contact Page", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim objItem As New OutlookContacts
                Dim objDB As New OutlookDB
                getFieldsText(objItem)
                ' Only the exact value "Edit" updates the row at intContactID. Any other value
                ' inserts a new contact and clears the fields afterwards.
                If strEditCase = "Edit" Then
                    OutlookDB.UpdateContact(intContactID, objItem)
                Else
                    OutlookDB.Add(objItem)
                    ClearFields()
                End If
                Return True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("22:" & ex.Message)
        End Try
        ' Reached after the classification warning or after an exception has been reported. Either
        ' way the caller sees the save as not done.
        Return False
    End Function
    ''' <summary>
    ''' this function will create contact's display name automatically
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDisplayName() As String()
        Try
            Dim vArr(1) As String
            ' Three cases apply. First, middle and last all present: "Ann", "B", "Lee" give {"Ann
            ' B Lee", "Lee, Ann B"}. Only middle empty: {"Ann Lee", "Lee, Ann"}.
            If txtFirst.Text.Trim.Length > 0 And txtMiddle.Text.Trim.Length > 0 And txtLast.Text.Trim.Length > 0 Then
                ReDim vArr(1)
                vArr(0) = txtFirst.Text.Trim & " " & txtMiddle.Text.Trim & " " & txtLast.Text.Trim
                vArr(1) = txtLast.Text.Trim & ", " & txtFirst.Text.Trim & " " & txtMiddle.Text.Trim
            ElseIf txtFirst.Text.Trim.Length > 0 And txtLast.Text.Trim.Length > 0 And txtMiddle.Text.Trim.Length = 0 Then
                ReDim vArr(1)
                vArr(0) = txtFirst.Text.Trim & " " & txtLast.Text.Trim
                vArr(1) = txtLast.Text.Trim.Trim & ", " & txtFirst.Text.Trim
            Else
                ' Every other combination returns a single element of first plus middle, and the
                ' last name is left out. For example, first "Ann" alone gives "Ann ", with a
                ' trailing space.
                ReDim vArr(0)
                vArr(0) = txtFirst.Text.Trim & " " & txtMiddle.Text.Trim
            End If
            Return vArr
        Catch ex As Exception
            objEx.DoMyExceptionEvent("23:" & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' check email's format
    ''' </summary>
    ''' <param name="strEmail"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsValidEamil(ByVal strEmail As String) As Boolean
        Try
            Return Regex.IsMatch(strEmail, "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
        Catch ex As Exception
            objEx.DoMyExceptionEvent("24:" & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Remove specific item form array, and return value
    ''' </summary>
    ''' <param name="objArray"></param>
    ''' <param name="objElement"></param>
    ''' <param name="objType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RemoveElementFromArray(ByVal objArray As Array, ByVal objElement As Object, ByVal objType As Type) As String()
        Try
            ' ArrayList.Remove deletes only the first element equal to objElement, and an absent
            ' element changes nothing. The resulting array is converted to String(), so objType
            ' decides whether that conversion succeeds. A failure ends in the Catch, which returns
            ' Nothing.
            Dim objList As New ArrayList(objArray)
            objList.Remove(objElement)
            Return objList.ToArray(objType)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("25:" & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' clear all fields, when form first open, and used at many cases
    ''' </summary>
    ''' <remarks></remarks>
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
            ' These calls empty the drop-down item lists of the three combo boxes, not just their
            ' displayed text.
            cobTitleDetail.Items.Clear()
            cobSubSequentDetail.Items.Clear()
            comCalsification.Items.Clear()
            dtpBirthDate.Text = ""
            dtpAnniversary.Text = ""
        Catch ex As Exception
            objEx.DoMyExceptionEvent("26:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pushes objEditor's current settings into both font toolbars and then onto the selected text
    ''' in rtbNotes. It is the counterpart of ReflectSelectedTextToEditor.
    ''' </summary>
    Private Sub ReflectChangesOnDocument()
        Dim selFont As System.Drawing.Font
        Dim currFontStyle As FontStyle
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
            ' RichTextBox returns Nothing for SelectionFont when the selection mixes fonts. In
            ' that case only the toolbars are updated and the text is not restyled.
            If rtbNotes.SelectionFont Is Nothing = False Then
                selFont = New System.Drawing.Font(objEditor.ComplexFontName, CType(objEditor.ComplexFontSize, Single), FontStyle.Regular)
                ' Bold sets the starting style, and each later flag is ORed in. For example, bold
                ' plus underline gives Bold Or Underline, and no flags leave the style at Regular
                ' (0).
                If objEditor.ComplexBold Then currFontStyle = FontStyle.Bold
                If objEditor.ComplexItalic Then currFontStyle = currFontStyle Or FontStyle.Italic
                If objEditor.StrikeThrough Then currFontStyle = currFontStyle Or FontStyle.Strikeout
                If objEditor.ComplexUnderLine Then currFontStyle = currFontStyle Or FontStyle.Underline
                ' The offsets -10 and 3 are the same values ReflectSelectedTextToEditor reads back
                ' as subscript and superscript. Changing one side means changing the other.
                If objEditor.SubScript Then
                    rtbNotes.SelectionCharOffset = -10
                ElseIf objEditor.SupperScript = True Then
                    rtbNotes.SelectionCharOffset = 3
                Else
                    rtbNotes.SelectionCharOffset = 0
                End If
                If objEditor.isFontColor = True Then
                    rtbNotes.SelectionColor = objEditor.FontColor
                End If
                If objEditor.isHighlightColor = True Then
                    rtbNotes.SelectionBackColor = objEditor.HighlightColor
                End If
                ' Replacing SelectedText leaves the caret after the inserted text with nothing
                ' selected. The saved start lets the converted text be selected again. For
                ' example, a selection at 5 of "abc" leaves the caret at 8, and Select(5, 3)
                ' restores it.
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
                ' The font is applied after the case change so it covers the reselected, converted
                ' text.
                rtbNotes.SelectionFont = New System.Drawing.Font(selFont.FontFamily, objEditor.ComplexFontSize, currFontStyle)
                selFont.Dispose()
                ' Called only after the selection has been formatted, so the flags read above are
                ' used before this call.
                objEditor.FunctionVariablesDefaultValues()
            End If
            rtbNotes.Focus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("27:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the formatting of the current selection in rtbNotes into objEditor and mirrors it on
    ''' the toolbar buttons. This keeps a later ReflectChangesOnDocument from undoing what is
    ''' already there.
    ''' </summary>
    Private Sub ReflectSelectedTextToEditor()
        Dim intSel As Integer
        Dim bullist As String

        Try
            ' With a mixed-font selection (SelectionFont is Nothing), objEditor keeps its previous
            ' font values. The toolbars below then show those values.
            If rtbNotes.SelectionFont Is Nothing = False Then
                intSel = CType(rtbNotes.SelectionFont.Size, Integer)
                objEditor.ComplexFontName = rtbNotes.SelectionFont.Name
                objEditor.ComplexFontSize = CType(rtbNotes.SelectionFont.Size, Integer)
                objEditor.ComplexBold = rtbNotes.SelectionFont.Bold
                objEditor.ComplexItalic = rtbNotes.SelectionFont.Italic
                objEditor.ComplexUnderLine = rtbNotes.SelectionFont.Underline
                objEditor.StrikeThrough = rtbNotes.SelectionFont.Strikeout
                objEditor.SubScript = CBool(rtbNotes.SelectionCharOffset = -10)
                objEditor.SupperScript = CBool(rtbNotes.SelectionCharOffset = 3)
                objEditor.FontColor = rtbNotes.SelectionColor
                objEditor.HighlightColor = rtbNotes.SelectionBackColor
            End If
            ' Clearing the case flags stops a later ReflectChangesOnDocument from applying a case
            ' conversion again to text the user only selected.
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
            'seting the default color
            If objEditor.HighlightColor <> System.Drawing.ColorTranslator.FromOle(RGB(255, 220, 0)) Then
                btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
                btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
            End If
            'setting the text alignment
            If CType(rtbNotes.SelectionAlignment, Integer) = HorizontalAlignment.Left Then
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
            'setting the bullet list symbol 
            bullist = rtbNotes.SelectionBullet
            ' The current line runs from its first character up to the first character of the next
            ' line. On the last line GetFirstCharIndexFromLine returns -1, so the rest of the text
            ' is taken instead.
            Dim firstCharIndex As Integer = rtbNotes.GetFirstCharIndexOfCurrentLine()
            Dim currentLine As Integer = rtbNotes.GetLineFromCharIndex(firstCharIndex)
            Dim c1 As Integer = rtbNotes.GetFirstCharIndexFromLine(currentLine + 1)
            Dim selected_para As Match
            If c1 < 0 Then
                ' The pattern looks for a one- or two-digit number followed by any character and a
                ' space, as in "3. " at the start of a numbered item.
                selected_para = Regex.Match(rtbNotes.Text.Substring(firstCharIndex), "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)")
            Else
                selected_para = Regex.Match(rtbNotes.Text.Substring(firstCharIndex, c1 - firstCharIndex), "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)")
            End If
            If selected_para.Length > 0 Then
            End If
            rtbNotes.Focus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("28:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the three alignment buttons and then inverts the given one. If btn is one of those
    ''' three, it has just been cleared and so ends up checked. A control that is not a
    ''' KryptonCheckButton fails the cast and is reported.
    ''' </summary>
    Private Sub CheckAlignButton(ByVal btn As Object)
        Try
            btnTextFormatAlignLeft.Checked = False
            btnTextFormatAlignRight.Checked = False
            btnTextFormatAlignCenter.Checked = False
            CType(btn, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Checked = Not (CType(btn, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Checked)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("29:" & ex.Message)
        End Try
    End Sub
    'Replace all fitlers
    Public Sub ReplaceAll(ByVal FindText As String, ByVal ReplaceText As String, ByVal ReplaceAll As Boolean, ByVal MatchCase As Boolean, ByVal WholeWord As Boolean, Optional ByVal bolShowMessage As Boolean = True)
        Dim Start As Integer = 0 'Set the index where to Start
        Try
            ' The parameter ReplaceAll, not the method of the same name, picks between replacing
            ' every match and replacing one.
            Select Case ReplaceAll
                Case True

                    ' Find searches from the start of the text on each pass, so each pass replaces
                    ' the first remaining match. For example, "a-a-a" with "a"→"b" takes three
                    ' replacements, and the fourth pass finds nothing. The pass count is fixed at
                    ' TextLength + 1 when the loop begins.
                    For Start = 0 To rtbNotes.TextLength
                        ' Resetting the length to 0 means a failed Find leaves the length at 0.
                        ' That is the signal used below to stop.
                        rtbNotes.SelectionLength = 0
                        If MatchCase = True Then 'Replace all words 

                            If WholeWord = True Then
                                rtbNotes.Find(FindText, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
                            Else

                                rtbNotes.Find(FindText, RichTextBoxFinds.MatchCase)
                            End If
                        Else
                            If WholeWord = True Then
                                rtbNotes.Find(FindText, RichTextBoxFinds.WholeWord)
                            Else

                                Try

                                    rtbNotes.Find(FindText)
                                Catch ex As Exception

                                End Try

                            End If
                        End If
                        ' Exit Select leaves both the loop and the Select as soon as no match is
                        ' left.
                        If rtbNotes.SelectionLength = 0 Then
                            Exit Select
                        Else
                            rtbNotes.SelectedText = ReplaceText
                        End If
                    Next
                Case False
                    ' Only the first match counted from the start of the text is replaced. Nothing
                    ' changes if there is no match.
                    rtbNotes.SelectionLength = 0
                    If MatchCase = True Then 'Replace only selected word

                        If WholeWord = True Then
                            rtbNotes.Find(FindText, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
                        Else
                            rtbNotes.Find(FindText, RichTextBoxFinds.MatchCase)
                        End If
                    Else
                        If WholeWord = True Then
                            rtbNotes.Find(FindText, RichTextBoxFinds.WholeWord)
                        Else
                            rtbNotes.Find(FindText)
                        End If

                    End If
                    If rtbNotes.SelectionLength <> 0 Then
                        rtbNotes.SelectedText = ReplaceText
                    End If
            End Select

        Catch ex As Exception
            objEx.DoMyExceptionEvent("30:" & ex.Message)
        End Try
    End Sub
    Private Sub AddPargtaphmark()
        Try
            ' Each vbCr becomes character 182 followed by ChrW(&HE000), a private-use character
            ' that no key types, so the first pass never finds its own output again. The second
            ' pass turns that character back into vbCr after the mark.
            ReplaceAll(vbCr, Convert.ToChar(182).ToString & ChrW(&HE000), True, False, False, False)
            ReplaceAll(ChrW(&HE000), vbCr, True, False, False, False)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("31:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every character-182 mark that AddPargtaphmark inserted and leaves the carriage
    ''' returns in place. The run is silent because bolShowMessage is False.
    ''' </summary>
    Private Sub RemovePargtaphmark()
        Try
            ReplaceAll(Convert.ToChar(182).ToString, "", True, False, False, False)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("32:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the chosen menu item's text as the caption of the e-mail address button.
    ''' </summary>
    Private Sub ToolStripcmsEmailAddress1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripcmsEmailAddress1.Click
        Try
            btnEmailAddress.Text = ToolStripcmsEmailAddress1.Text
        Catch ex As Exception
            objEx.DoMyExceptionEvent("33:" & ex.Message)
        End Try
    End Sub
End Class
