' Handles the contact form's e-mail entry and its rich-text ribbon. A typed address is checked,
' then shown in lstEmails as the single default entry. Ribbon buttons and drop-downs write a
' setting into objEditor and then call ReflectChangesOnDocument, so the editor state is always
' updated before that call reads it. Selection changes in rtbNotes go the other way through
' ReflectSelectedTextToEditor, except while objEditor.CopyFormat is set, when selecting text
' applies the stored format instead. The formatting controls are enabled when rtbNotes gets focus,
' and a timer disables them when a header field has focus. Most methods catch their own exceptions
' and pass the message to objEx.DoMyExceptionEvent with a numeric prefix that is different for
' each method in this file.
Imports System.Data.SqlServerCe


Partial Public Class frmCreateNewContactsSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Strips every occurrence of the character with code 182 from the text by replacing it with an
    ''' empty string through ReplaceAll. btnTextFormatParagraphMark_Click calls it when that button
    ''' is unchecked.
    ''' </summary>
    Private Sub RemovePargtaphmark()
        Try
            'Replace all instances of the search character with the replacement character.
            ReplaceAll(Convert.ToChar(182).ToString(), "", True, False, False, False)
        Catch ex As Exception
            ' The "32:" prefix, like the other numeric prefixes in this file, tells which method
            ' raised the message that reaches objEx.
            objEx.DoMyExceptionEvent("32:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The three context-menu handlers copy the clicked item's caption onto btnEmailAddress, so the
    ''' button shows whichever address slot was picked. They differ only in the source item and the
    ''' error prefix.
    ''' </summary>
    Private Sub ToolStripcmsEmailAddress1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcmsEmailAddress1.Click
        Try
            btnEmailAddress.Text = ToolStripcmsEmailAddress1.Text
        Catch ex As Exception
            objEx.DoMyExceptionEvent("33:" & ex.Message)
        End Try
    End Sub
    Private Sub ToolStripcmsEmailAddress2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcmsEmailAddress2.Click
        Try
            btnEmailAddress.Text = ToolStripcmsEmailAddress2.Text

        Catch ex As Exception
            objEx.DoMyExceptionEvent("34:" & ex.Message)
        End Try
    End Sub
    Private Sub ToolStripcmsEmailAddress3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcmsEmailAddress3.Click
        Try
            btnEmailAddress.Text = ToolStripcmsEmailAddress3.Text
        Catch ex As Exception
            objEx.DoMyExceptionEvent("35:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the address box is what commits it. No separate add button in this file feeds
    ''' lstEmails.
    ''' </summary>
    Private Sub txtEmailAddress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailAddress.LostFocus
        Try
            AddEmailAddress()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("36:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The method decides whether to accept the typed address, then picks how it goes into
    ''' lstEmails. Empty text is ignored. A well-formed address is accepted without a prompt. A
    ''' malformed one is accepted only if the user answers Yes to the warning.
    ''' </summary>
    Private Sub AddEmailAddress()
        Try
            ' The flag starts False, so a blank box or a No answer both end without touching the
            ' list.
            Dim bolEnterEmail As Boolean = False
            ' Verify that the user entered something in the email 
            If txtEmailAddress.Text <> Nothing Then
                ' Call the function IsValidEmail in order to 
                ' verify that what the user entered is a properly 
                ' formed email address 
                If IsValidEamil(txtEmailAddress.Text) = True Then
                    ' IsValidEamil returning True skips the prompt entirely.
                    bolEnterEmail = True
                Else
                    ' If not, display the error message. 
                    If MessageBox.Show(objGlobalKeys.GetKey(30, EVVENIXLanguage.Nothing).Replace("###", vbCr), "Email Contacts", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        ' The prompt text comes from objGlobalKeys key 30, with each "###" turned
                        ' into a carriage return so one stored string can span several lines.
                        bolEnterEmail = True
                    End If
                End If
            End If

            If bolEnterEmail Then
                If lstEmails.Items.Count = 0 Then
                    AddEmailsList(txtEmailAddress.Text, True)
                Else
                    AddEmailsList(txtEmailAddress.Text, False)
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("37:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes strEmail into lstEmails as the default address. With bolDefaultValue True it appends
    ''' a new bold item and records its index in intDefaultEmailIndex. With False it rewrites the
    ''' text of item 0 and leaves the font and intDefaultEmailIndex as they were. Calling it with
    ''' False on an empty list makes Items(0) throw, and that is reported under "38:".
    ''' </summary>
    Public Sub AddEmailsList(ByVal strEmail As String, ByVal bolDefaultValue As Boolean)
        Try
            ' A new bold font object is built on every call but is only assigned in the True
            ' branch.
            Dim ColFont As New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)

            Dim objListItem As System.Windows.Forms.ListViewItem

            If bolDefaultValue Then
                ' Items.Add returns the new item, and its Index is used below to reach it again
                ' through the collection.
                objListItem = lstEmails.Items.Add(strEmail)
                lstEmails.Items(objListItem.Index).Font = ColFont
                ' The " (Default E-Mail)" suffix is part of the item text itself, so anything
                ' reading the address back from the list gets the suffix too.
                lstEmails.Items(objListItem.Index).Text &= " (Default E-Mail)"
                ' Only the True branch updates intDefaultEmailIndex. In the False branch the index
                ' stays at the item being overwritten, which is 0 when the list was filled through
                ' AddEmailAddress.
                intDefaultEmailIndex = objListItem.Index
            Else
                objListItem = lstEmails.Items(0)
                lstEmails.Items(objListItem.Index).Text = strEmail & " (Default E-Mail)"
            End If

            ' The first column is widened on every call so that the address plus its suffix fits.
            lstEmails.Columns(0).Width = 350

            ' Both branches give the item state image 0, so a rewritten item shows the same image
            ' as a new one.
            lstEmails.Items(objListItem.Index).StateImageIndex = 0

            ' Item 0 is always selected afterwards, whichever branch ran.
            lstEmails.Items(0).Selected = True
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" & ex.Message)
        End Try
    End Sub

    Private Sub btnAddressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddressBook.Click
        Try
            ' Shows the address book through the project's default instance of frmAddressBook
            ' rather than a new form object.
            frmAddressBook.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("39:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' btnGeneral and btnDetail switch between two header panels. Each shows one panel, hides the
    ''' other and docks the visible one to fill the space.
    ''' </summary>
    Private Sub btnGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneral.Click
        Try
            grpFieldsHeaderMessage.Visible = True
            grpFieldsHeaderMessageDetail.Visible = False
            grpFieldsHeaderMessage.Dock = DockStyle.Fill
        Catch ex As Exception
            objEx.DoMyExceptionEvent("40:" & ex.Message)
        End Try
    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        Try
            grpFieldsHeaderMessage.Visible = False
            grpFieldsHeaderMessageDetail.Visible = True
            grpFieldsHeaderMessageDetail.Dock = DockStyle.Fill
        Catch ex As Exception
            objEx.DoMyExceptionEvent("41:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Bold, underline and italic copy the button's toggled Checked state into objEditor before
    ''' ReflectChangesOnDocument runs, so the applied style matches the button after the click.
    ''' </summary>
    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        Try
            objEditor.ComplexBold = btnBold.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("42:" & ex.Message)
        End Try
    End Sub

    Private Sub btnUnderLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderLine.Click
        Try
            objEditor.ComplexUnderLine = btnUnderLine.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("43:" & ex.Message)
        End Try
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        Try
            objEditor.ComplexItalic = btnItalic.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("44:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Right alignment is applied at once. If the click left the button unchecked, the selection
    ''' falls back to left alignment and the left button becomes the checked one, so some alignment
    ''' button always ends up checked.
    ''' </summary>
    Private Sub btnTextFormatAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignRight.Click
        Try
            rtbNotes.SelectionAlignment = HorizontalAlignment.Right

            If btnTextFormatAlignRight.Checked Then
                CheckAlignButton(sender)
            Else
                rtbNotes.SelectionAlignment = HorizontalAlignment.Left
                CheckAlignButton(btnTextFormatAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("45:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the right-align handler: center when checked, otherwise
    ''' revert to left and mark the left button.
    ''' </summary>
    Private Sub btnTextFormatAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignCenter.Click
        Try
            rtbNotes.SelectionAlignment = HorizontalAlignment.Center
            If btnTextFormatAlignCenter.Checked Then
                CheckAlignButton(sender)

            Else
                rtbNotes.SelectionAlignment = HorizontalAlignment.Left
                CheckAlignButton(btnTextFormatAlignLeft)

            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("46:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Left alignment is applied whether the button ends up checked or not. CheckAlignButton is
    ''' called only when it is checked, because left is already the fallback used by the other
    ''' alignment buttons.
    ''' </summary>
    Private Sub btnTextFormatAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignLeft.Click
        Try
            rtbNotes.SelectionAlignment = HorizontalAlignment.Left
            If btnTextFormatAlignLeft.Checked Then
                CheckAlignButton(sender)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("47:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The indent level is kept in objEditor and copied straight into rtbNotes.SelectionIndent
    ''' rather than through ReflectChangesOnDocument. The editor must adjust its Indent before the
    ''' copy happens.
    ''' </summary>
    Private Sub btnDecreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecreaseIndent.Click
        Try
            objEditor.DecreaseIndent()
            rtbNotes.SelectionIndent = objEditor.Indent

        Catch ex As Exception
            objEx.DoMyExceptionEvent("48:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is the mirror of the decrease handler: objEditor raises its Indent, and the result is
    ''' pushed onto the current selection.
    ''' </summary>
    Private Sub btnIncreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncreaseIndent.Click
        Try
            objEditor.IncreaseIndent()
            rtbNotes.SelectionIndent = objEditor.Indent
        Catch ex As Exception
            objEx.DoMyExceptionEvent("49:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' RTL and LTR act as a radio pair. Checking one sets the selection's alignment and clears the
    ''' other. Clicking the already-checked one re-checks it, so one of the two always stays
    ''' checked. Direction is expressed here only through SelectionAlignment.
    ''' </summary>
    Private Sub btnRtlDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRtlDirection.Click
        Try
            If btnRtlDirection.Checked = True Then
                rtbNotes.SelectionAlignment = HorizontalAlignment.Right
                btnLtrDirection.Checked = False
            Else
                btnRtlDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("50:" & ex.Message)
        End Try
    End Sub

    Private Sub btnLtrDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLtrDirection.Click
        Try
            If btnLtrDirection.Checked = True Then
                rtbNotes.SelectionAlignment = HorizontalAlignment.Left
                btnRtlDirection.Checked = False
            Else
                btnLtrDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("51:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatBullets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatBullets.Click

    End Sub


    ''' <summary>
    ''' Setting isHighlightColor along with the color marks the highlight as a setting that
    ''' ReflectChangesOnDocument should apply.
    ''' </summary>
    Private Sub btnTextHighlightColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles btnTextHighlightColor.SelectedColorChanged
        Try
            objEditor.HighlightColor = btnTextHighlightColor.SelectedColor
            objEditor.isHighlightColor = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("53:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The font colour is taken from the button's current SelectedColor, so clicking the button
    ''' reapplies the last picked colour.
    ''' </summary>
    Private Sub btnFontColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontColor.Click
        Try
            objEditor.FontColor = btnFontColor.SelectedColor
            objEditor.isFontColor = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("54:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picking a new colour runs the same logic as a click, so both paths set FontColor and the
    ''' isFontColor flag identically.
    ''' </summary>
    Private Sub btnFontColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles btnFontColor.SelectedColorChanged
        btnFontColor_Click(sender, e)
    End Sub

    ''' <summary>
    ''' On leaving the font box, the typed name is compared without regard to case against every
    ''' installed font family. The loop stops at the first match.
    ''' </summary>
    Private Sub ddlFont_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFont.Leave
        Try
            Dim FontFlag As Boolean = False
            Dim font As FontFamily

            For Each font In FontFamily.Families
                If font.Name.ToLower() = ddlFont.Text.ToLower() Then
                    FontFlag = True
                    Exit For
                End If
            Next font

            ' An unknown name is kept only if the user answers Yes. On No, ComplexFontName keeps
            ' its previous value.
            If FontFlag = False Then
                If MessageBox.Show("The font '" & ddlFont.Text & "' is not available on your system. Do You want to use it any way?", "Microsoft", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                    'set font style
                    objEditor.ComplexFontName = ddlFont.Text

                End If
            Else
                objEditor.ComplexFontName = ddlFont.Text
            End If

            ' The flag is set and the change reflected even after a No answer, so the earlier font
            ' name is applied again.
            objEditor.isComplexFontName = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("55:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A name picked from the list is applied without the installed-font check done on Leave.
    ''' </summary>
    Private Sub ddlFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFont.SelectedIndexChanged
        Try
            objEditor.ComplexFontName = ddlFont.Text
            objEditor.isComplexFontName = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("56:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' On leaving the size box, the text is parsed as a Double and accepted only if it is strictly
    ''' between 0 and 1639. Accepted text is rounded by CInt, so "12.6" becomes 13. Text that cannot
    ''' be parsed, such as "abc", makes CDbl throw, which shows the invalid-number message.
    ''' </summary>
    Private Sub ddlFontSize_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFontSize.Leave
        Try
            Dim intFontSize As Integer
            Try
                intFontSize = objEditor.ComplexFontSize
                ' Both bounds are exclusive, which is why the message states the range as 1 to
                ' 1638 for whole numbers.
                If CDbl(ddlFontSize.Text) > 0.0# And CDbl(ddlFontSize.Text) < 1639.0# Then
                    objEditor.ComplexFontSize = CInt(ddlFontSize.Text.ToString)
                Else
                    MessageBox.Show("The number must be between 1 and 1638", "Microsoft", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch exp As Exception
                MessageBox.Show("This is not a valid number", "Microsoft", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                ' Finally runs after success, after a range rejection and after a parse failure,
                ' so the editor's current size is always flagged and reflected. A rejected entry
                ' just reapplies the old size.
                objEditor.isComplexFontSize = True
                ReflectChangesOnDocument()
            End Try
        Catch ex As Exception
            objEx.DoMyExceptionEvent("57:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A size picked from the list goes through CInt with no range check. Non-numeric text throws
    ''' before the flag is set, so nothing is reflected and the error is reported under "59" minus
    ''' one, the "58:" prefix.
    ''' </summary>
    Private Sub ddlFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFontSize.SelectedIndexChanged
        Try
            objEditor.ComplexFontSize = CInt(ddlFontSize.Text)
            objEditor.isComplexFontSize = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("58:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Grow and shrink change ComplexFontSize by one with no bounds check here and do not set
    ''' isComplexFontSize themselves.
    ''' </summary>
    Private Sub btnGrowFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrowFont.Click
        Try
            objEditor.ComplexFontSize += 1
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("59:" & ex.Message)
        End Try
    End Sub

    Private Sub btnShrinkFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShrinkFont.Click
        Try
            objEditor.ComplexFontSize -= 1
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("60:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatNumbering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatNumbering.Click

    End Sub

    ''' <summary>
    ''' RichTextBox.SelectionFont is Nothing when the selection spans more than one font. In that
    ''' case the reset is skipped entirely.
    ''' </summary>
    Private Sub btnClearFormating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFormating.Click
        Try
            If rtbNotes.SelectionFont IsNot Nothing Then
                objEditor.DefualtValues()
                ReflectChangesOnDocument()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("62:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The button's toggled state decides the action: checked calls AddPargtaphmark, unchecked
    ''' strips the marks again.
    ''' </summary>
    Private Sub btnTextFormatParagraphMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatParagraphMark.Click
        Try
            If btnTextFormatParagraphMark.Checked Then
                AddPargtaphmark()
            Else
                RemovePargtaphmark()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("63:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The handler works in two modes. Normally it loads the new selection's formatting into
    ''' objEditor and enables cut and copy only when some text is selected. While CopyFormat is on,
    ''' it instead applies the stored editor format to whatever becomes selected.
    ''' </summary>
    Private Sub rtbNotes_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbNotes.SelectionChanged
        Try
            If objEditor.CopyFormat = False Then
                ReflectSelectedTextToEditor()
                If rtbNotes.SelectionLength > 0 Then
                    btnTextFormatClipboardCut.Enabled = True
                    btnTextFormatClipboardCopy.Enabled = True
                Else
                    btnTextFormatClipboardCut.Enabled = False
                    btnTextFormatClipboardCopy.Enabled = False
                End If
            Else
                ReflectChangesOnDocument()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("64:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' In copy-format mode, releasing mouse capture applies the stored format to the current
    ''' selection. It then reads that selection back into objEditor so the ribbon matches the
    ''' result.
    ''' </summary>
    Private Sub rtbNotes_MouseCaptureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbNotes.MouseCaptureChanged
        Try
            If objEditor.CopyFormat Then
                ReflectChangesOnDocument()
                ReflectSelectedTextToEditor()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("65:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Focus entering rtbNotes is the only place in this file that turns the formatting controls
    ''' back on.
    ''' </summary>
    Private Sub rtbNotes_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbNotes.GotFocus
        Try
            EnableDisableButtons(True)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("66:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled on the same 33 formatting controls to the value of bolEnabeld. Both branches
    ''' list the same controls, so a control added to one list must also be added to the other or it
    ''' will stay stuck in one state.
    ''' </summary>
    Private Sub EnableDisableButtons(ByVal bolEnabeld As Boolean)
        Try
            If bolEnabeld Then
                btnBold.Enabled = True
                btnFontColor.Enabled = True
                btnItalic.Enabled = True
                btnUnderLine.Enabled = True
                btnGrowFont.Enabled = True
                btnShrinkFont.Enabled = True
                ddlFont.Enabled = True
                ddlFontSize.Enabled = True
                btnTextFormatBullets.Enabled = True
                btnTextFormatNumbering.Enabled = True
                btnTextFormatMultiLevelList.Enabled = True
                btnTextFormatParagraphMark.Enabled = True
                btnTextFormatPargraphSpace.Enabled = True
                btnTextFormatShading.Enabled = True
                btnTextFormatButtomBorder.Enabled = True
                btnTextFormatSort.Enabled = True
                btnTextFormatSubscript.Enabled = True
                btnTextFormatSuperscript.Enabled = True
                btnTextHighlightColor.Enabled = True
                btnDecreaseIndent.Enabled = True
                btnIncreaseIndent.Enabled = True
                btnRtlDirection.Enabled = True
                btnLtrDirection.Enabled = True
                btnTextFormatAlignRight.Enabled = True
                btnTextFormatAlignCenter.Enabled = True
                btnTextFormatAlignLeft.Enabled = True
                btnTextFormatAlignJustify.Enabled = True
                btnStrikethrough.Enabled = True
                btnClearFormating.Enabled = True
                btnChangeChar.Enabled = True
                btnTextFormatEdit.Enabled = True
                btnReplace.Enabled = True
                galTextFormatStyle.Enabled = True
            Else

                btnBold.Enabled = False
                btnFontColor.Enabled = False
                btnItalic.Enabled = False
                btnUnderLine.Enabled = False
                btnGrowFont.Enabled = False
                btnShrinkFont.Enabled = False
                ddlFont.Enabled = False
                ddlFontSize.Enabled = False
                btnTextFormatBullets.Enabled = False
                btnTextFormatNumbering.Enabled = False
                btnTextFormatMultiLevelList.Enabled = False
                btnTextFormatParagraphMark.Enabled = False
                btnTextFormatPargraphSpace.Enabled = False
                btnTextFormatShading.Enabled = False
                btnTextFormatButtomBorder.Enabled = False
                btnTextFormatSort.Enabled = False
                btnTextFormatSubscript.Enabled = False
                btnTextFormatSuperscript.Enabled = False
                btnTextHighlightColor.Enabled = False
                btnDecreaseIndent.Enabled = False
                btnIncreaseIndent.Enabled = False
                btnRtlDirection.Enabled = False
                btnLtrDirection.Enabled = False
                btnTextFormatAlignRight.Enabled = False
                btnTextFormatAlignCenter.Enabled = False
                btnTextFormatAlignLeft.Enabled = False
                btnTextFormatAlignJustify.Enabled = False
                btnStrikethrough.Enabled = False
                btnClearFormating.Enabled = False
                btnChangeChar.Enabled = False
                btnTextFormatEdit.Enabled = False
                btnReplace.Enabled = False
                galTextFormatStyle.Enabled = False
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("68:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Scans the direct child controls of both header panels, and if any TextBox, ComboBox or
    ''' DateTimePicker has focus, disables the formatting controls. Controls nested inside other
    ''' containers are not visited. Focused is read through late binding because ctrl is declared as
    ''' Object.
    ''' </summary>
    Private Sub ObjectFocus()
        Try
            For Each ctrl As Object In grpFieldsHeaderMessage.Controls
                If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Or TypeOf ctrl Is DateTimePicker Then
                    If ctrl.Focused = True Then
                        EnableDisableButtons(False)
                    End If
                End If
            Next

            ' The detail panel is checked the same way. Either panel holding a focused field is
            ' enough to disable the buttons.
            For Each ctrl As Object In grpFieldsHeaderMessageDetail.Controls
                If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Or TypeOf ctrl Is DateTimePicker Then
                    If ctrl.Focused = True Then
                        EnableDisableButtons(False)
                    End If
                End If
            Next

        Catch ex As Exception
            objEx.DoMyExceptionEvent("69:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Focus is polled on each timer tick, so the buttons are disabled within one interval after a
    ''' header field takes focus.
    ''' </summary>
    Private Sub TimerEnabeld_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEnabeld.Tick
        Try
            ObjectFocus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("70:" & ex.Message)
        End Try
    End Sub


End Class
