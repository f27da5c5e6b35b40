' Partial form code that fills the e-mail list from the address box and drives the ribbon that
' formats the rtbNotes rich text box. E-mail entry goes from the LostFocus of txtEmailAddress
' through AddEmailAddress into AddEmailsList, where the first entry in an empty list becomes the
' bold default. Formatting handlers first change the shared objEditor state (a style value plus,
' for colours, fonts and sizes, an is… flag) and then call ReflectChangesOnDocument, so the editor
' must be updated before that call. Ribbon buttons are enabled when rtbNotes gets focus and
' disabled by the TimerEnabeld poll when a header field has focus. Every handler reports failures
' to objEx.DoMyExceptionEvent with its own numeric prefix, so the code shows which handler failed.
Partial Public Class frmCreateNewContactsSimulator_En
  Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


#Region "Function For Email Address KryptonContextMenuItem"
  Private Sub ToolStripcmsEmailAddress2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcmsEmailAddress2.Click
    Try
      ' Copies the chosen menu item's caption onto btnEmailAddress; the item's text is the only
      ' value taken from the menu.
      btnEmailAddress.Text = ToolStripcmsEmailAddress2.Text
    Catch ex As Exception
      ' The numeric prefix names the handler, so a log line can be traced back here.
      objEx.DoMyExceptionEvent("34:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function For Email Address KryptonContextMenuItem"
  Private Sub ToolStripcmsEmailAddress3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcmsEmailAddress3.Click
    Try
      ' Same as the second item: only the caption of the clicked entry is copied to
      ' btnEmailAddress.
      btnEmailAddress.Text = ToolStripcmsEmailAddress3.Text
    Catch ex As Exception
      objEx.DoMyExceptionEvent("35:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Focus Out of Email TextBox"
  Private Sub txtEmailAddress_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtEmailAddress.LostFocus
    Try
      ' Leaving the box is the only trigger for adding an address, so every focus change with text
      ' present adds a row.
      AddEmailAddress()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("36:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function For Adding The Email Address"
  Private Sub AddEmailAddress()
    Try

      ' Stays False unless the address passes IsValidEamil or the user accepts an invalid one.
      Dim bolValid As Boolean = False
      ' In Visual Basic a string compared with Nothing is treated as compared with "", so an empty
      ' box skips all checks and adds nothing.
      If txtEmailAddress.Text <> Nothing Then
        If IsValidEamil(txtEmailAddress.Text) Then
          bolValid = True
        Else
          ' The prompt text is language key 30 with each "###" turned into a carriage return.
          ' Answering Yes keeps an address that failed validation.
          Select Case MessageBox.Show(objGlobalKeys.GetKey(30, EVVENIXLanguage.[Nothing]).Replace("###", vbCr), "Email Contacts", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Case Windows.Forms.DialogResult.Yes
              bolValid = True
            Case Windows.Forms.DialogResult.No
              bolValid = False
          End Select

        End If
      End If

      If bolValid Then
        ' Nothing here compares the text against existing rows, so the same address can be added
        ' more than once. Only an empty list makes the new address the default.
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
#End Region


#Region "Function Add Email Address on the list"
  ''' <summary>
  ''' With bolDefaultValue False the address is added after the others, without the default suffix.
  ''' </summary>
  Public Sub AddEmailsList(ByVal strEmail As String, ByVal bolDefaultValue As Boolean)
    Try

      ' A bold 8.25 pt font marks the default row. A new Font object is built on every call, even
      ' when it is not used.
      Dim objFont As New System.Drawing.Font("Microsoft Sans Serif", 8.25, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
      Dim objNew As ListViewItem

      If bolDefaultValue = True Then
        objNew = Me.lstEmails.Items.Add(strEmail)
        lstEmails.Items(objNew.Index).Font = objFont
        ' The suffix becomes part of the item's Text, so code that reads the address back from
        ' this row gets the suffix too.
        lstEmails.Items(objNew.Index).Text = lstEmails.Items(objNew.Index).Text & " (Default E-Mail)"
        ' Records which row is the default, so other code can find it without parsing the suffix.
        intDefaultEmailIndex = objNew.Index()
      Else
        objNew = lstEmails.Items.Add(strEmail)
      End If

      ' The column width is set again on every add instead of once at setup.
      lstEmails.Columns(0).Width = 350
      lstEmails.Items(objNew.Index).StateImageIndex = 0

      ' Row 0 is selected after every add. When rows are added only through AddEmailAddress, that
      ' row is the default.
      lstEmails.Items(0).Selected = True
    Catch ex As Exception
      objEx.DoMyExceptionEvent("38:" & ex.Message)
    End Try
  End Sub

#End Region

#Region "Function to Open the Address Book"
  Private Sub btnAddressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddressBook.Click
    Try
      ' The address book opens without blocking this form, so this handler returns at once.
      frmAddressBook.Show()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("39:" & ex.Message)
    End Try
  End Sub
#End Region


#Region "Control For The Ribbon Bar"
#Region "Function General Button Pressed"
  Private Sub btnGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneral.Click
    Try
      ' The General and Detail buttons swap which of the two header groups is shown, and the shown
      ' group fills the area.
      grpFieldsHeaderMessage.Visible = True
      grpFieldsHeaderMessageDetail.Visible = False
      grpFieldsHeaderMessage.Dock = DockStyle.Fill
    Catch ex As Exception
      objEx.DoMyExceptionEvent("40:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Detail Button Pressed"
  Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
    Try
      grpFieldsHeaderMessage.Visible = False
      ' Mirror of btnGeneral: hides the General group and fills the space with the Detail group.
      grpFieldsHeaderMessageDetail.Visible = True
      grpFieldsHeaderMessageDetail.Dock = DockStyle.Fill
    Catch ex As Exception
      objEx.DoMyExceptionEvent("41:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Bold Button Pressed"
  Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
    Try
      ' The button's Checked state after the click becomes the editor's bold value.
      ' ReflectChangesOnDocument must come after, or it sees the old value.
      Me.objEditor.ComplexBold = Me.btnBold.Checked
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("42:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Under Line Button Pressed"
  Private Sub btnUnderLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderLine.Click
    Try
      ' Same pattern as bold: editor value first, then the document refresh.
      Me.objEditor.ComplexUnderLine = Me.btnUnderLine.Checked
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("43:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Italic Button Pressed"
  Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
    Try
      ' Same pattern as bold and underline.
      Me.objEditor.ComplexItalic = Me.btnItalic.Checked
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("44:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Right Text Align Button Pressed"
  Private Sub btnTextFormatAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignRight.Click
    Try
      ' Right alignment is applied before checking the button. If the click left it unchecked, the
      ' text is put back to left and the left button is passed to CheckAlignButton, so left is the
      ' fallback state.
      Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Right
      If btnTextFormatAlignRight.Checked Then
        Me.CheckAlignButton(sender)
      Else
        Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Left
        Me.CheckAlignButton(btnTextFormatAlignLeft)
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("45:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Center Text Align Button Pressed"
  Private Sub btnTextFormatAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignCenter.Click
    Try
      ' Same fallback as the right-align handler: unchecking center returns the selection to left
      ' alignment.
      Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Center
      If btnTextFormatAlignCenter.Checked Then
        Me.CheckAlignButton(sender)
      Else
        Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Left
        Me.CheckAlignButton(btnTextFormatAlignLeft)
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("46:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Left Text Align Button Pressed"
  Private Sub btnTextFormatAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignLeft.Click
    Try
      ' Left is the fallback for the other align buttons, so unchecking it sets left anyway and
      ' only the checked case calls CheckAlignButton.
      Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Left
      If btnTextFormatAlignLeft.Checked Then
        Me.CheckAlignButton(sender)
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("47:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Decrease Indent Button Pressed"
  Private Sub btnDecreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecreaseIndent.Click
    Try
      ' objEditor holds the indent value. The RichTextBox only gets a copy after the editor has
      ' changed it, so both steps must stay in this order.
      Me.objEditor.DecreaseIndent()
      Me.rtbNotes.SelectionIndent = Me.objEditor.Indent
    Catch ex As Exception
      objEx.DoMyExceptionEvent("48:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Increase Indent Button Pressed"
  Private Sub btnIncreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncreaseIndent.Click
    Try
      ' Same as decrease: the editor steps its Indent first, then the selection takes that value.
      Me.objEditor.IncreaseIndent()
      Me.rtbNotes.SelectionIndent = Me.objEditor.Indent
    Catch ex As Exception
      objEx.DoMyExceptionEvent("49:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Right To Left Direction Button Pressed"
  Private Sub btnRtlDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRtlDirection.Click
    Try
      ' RTL and LTR act as an exclusive pair. Checking one sets the alignment and unchecks the
      ' other; clicking the checked one re-checks it, so one of the two stays checked. Only
      ' SelectionAlignment changes, not the control's RightToLeft setting.
      If Me.btnRtlDirection.Checked Then
        Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Right
        Me.btnLtrDirection.Checked = False
      Else
        Me.btnRtlDirection.Checked = True
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("50:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Left To Right Direction Button Pressed"
  Private Sub btnLtrDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLtrDirection.Click
    Try
      ' Mirror of the RTL handler, setting left alignment and clearing the RTL button.
      If Me.btnLtrDirection.Checked Then
        Me.rtbNotes.SelectionAlignment = HorizontalAlignment.Left
        Me.btnRtlDirection.Checked = False
      Else
        Me.btnLtrDirection.Checked = True
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("51:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Set Focus on text pargraph Bullets Button"
  Private Sub btnTextFormatBullets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatBullets.Click
    Try
    Catch ex As Exception
      objEx.DoMyExceptionEvent("52:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Selected Highlight Color Button Changed"
  Private Sub btnTextHighlightColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles btnTextHighlightColor.SelectedColorChanged
    Try
      ' The flag tells the editor that a highlight colour was chosen, alongside the colour value
      ' itself.
      objEditor.HighlightColor = btnTextHighlightColor.SelectedColor
      objEditor.isHighlightColor = True
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("53:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Font Color Button Pressed"
  Private Sub btnFontColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontColor.Click
    Try
      ' The click and a new colour choice both run this code, so picking a colour applies it at
      ' once.
      objEditor.FontColor = btnFontColor.SelectedColor
      objEditor.isFontColor = True
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("54:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Selected Font Color Button Changed"
  Private Sub btnFontColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles btnFontColor.SelectedColorChanged
    ' Passes the ColorEventArgs on as a plain EventArgs. btnFontColor_Click ignores both
    ' arguments.
    btnFontColor_Click(sender, e)
  End Sub
#End Region

#Region "Function Select or writing your own font"
  Private Sub ddlFont_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFont.Leave
    Try
      Dim flag As Boolean = False
      ' Compares names in lower case, so typing "arial" matches an installed "Arial". The loop
      ' stops at the first match.
      For Each objFontFamily As FontFamily In FontFamily.Families
        If objFontFamily.Name.ToLower() = ddlFont.Text.ToLower() Then
          flag = True
          Exit For
        End If
      Next
      ' An installed name is taken; one that is not installed is taken only when the user accepts
      ' it. The flag and the refresh run in every case.
      If flag = False Then
        If MessageBox.Show("The font '" & Me.ddlFont.Text & "' is not available on your system. Do You want to use it any way?", "Microsoft", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
          Me.objEditor.ComplexFontName = Me.ddlFont.Text
        End If
      Else
        Me.objEditor.ComplexFontName = Me.ddlFont.Text
      End If
      objEditor.isComplexFontName = True
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("55:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function User Selected new Font"
  Private Sub ddlFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFont.SelectedIndexChanged
    Try
      ' A name picked from the list is applied without the installed-font check that ddlFont_Leave
      ' makes on typed text.
      Me.objEditor.ComplexFontName = Me.ddlFont.Text
      objEditor.isComplexFontName = True
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("56:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Select or writing your own font size"
  Private Sub ddlFontSize_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFontSize.Leave
    Try
      Try
        ' Both comparisons run on every call because And does not short-circuit. Text such as
        ' "abc" makes CDbl throw and shows the "not a valid number" box. "0" or "2000" shows the
        ' range box and leaves ComplexFontSize unchanged.
        If CDbl(ddlFontSize.Text) > 0 And CDbl(ddlFontSize.Text) < 1639 Then
          objEditor.ComplexFontSize = CType(ddlFontSize.Text.ToString(), Integer)
        Else
          System.Windows.Forms.MessageBox.Show("The number must be between 1 and 1638", "Microsoft", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End If
      Catch ex As Exception
        System.Windows.Forms.MessageBox.Show("This is not a valid number", "Microsoft", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
      Finally
        ' Runs in Finally, so the size flag is set and the document refreshed even when the typed
        ' value was rejected.
        objEditor.isComplexFontSize = True
        Me.ReflectChangesOnDocument()
      End Try
    Catch ex As Exception
      objEx.DoMyExceptionEvent("57:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function User Selected new Font Size"
  Private Sub ddlFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlFontSize.SelectedIndexChanged
    Try
      ' Text that does not convert to Integer throws here, and the outer handler reports it with
      ' prefix 58.
      Me.objEditor.ComplexFontSize = CType(Me.ddlFontSize.Text, Integer)
      objEditor.isComplexFontSize = True
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("58:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Grow Font Button Pressed"
  Private Sub btnGrowFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrowFont.Click
    Try
      ' Steps the editor's current size by one point. Only ddlFontSize_Leave checks the range, not
      ' this button.
      Me.objEditor.ComplexFontSize += 1
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("59:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Shrink Font Button Pressed"
  Private Sub btnShrinkFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShrinkFont.Click
    Try
      ' Shrinks by one point from the editor's current size, then refreshes the document as the
      ' other handlers do.
      Me.objEditor.ComplexFontSize -= 1
      Me.ReflectChangesOnDocument()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("60:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Set Focus on text pargraph numbering Button"
  Private Sub btnTextFormatNumbering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatNumbering.Click
    Try

    Catch ex As Exception
      objEx.DoMyExceptionEvent("61:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Clear Formatting Button Pressed"
  Private Sub btnClearFormating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFormating.Click
    Try
      ' RichTextBox returns Nothing for SelectionFont when the selection mixes fonts, so
      ' formatting is reset only for a selection with a single font.
      If Me.rtbNotes.SelectionFont IsNot Nothing Then
        Me.objEditor.DefualtValues()
        Me.ReflectChangesOnDocument()
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("62:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Show or Hide Pargraph Mark"
  Private Sub btnTextFormatParagraphMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatParagraphMark.Click
    Try
      ' Add or remove the paragraph marks to match the button's Checked state after the click.
      If btnTextFormatParagraphMark.Checked = True Then
        AddPargtaphmark()
      Else
        RemovePargtaphmark()
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("63:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function  User changed his selection on the text box"
  Private Sub rtbNotes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbNotes.SelectionChanged
    Try
      ' Outside format-copy mode, moving the selection loads its formatting into objEditor and
      ' enables Cut and Copy only when text is selected. In format-copy mode, the stored format is
      ' applied to the new selection instead.
      If Not Me.objEditor.CopyFormat Then
        Me.ReflectSelectedTextToEditor()
        If Me.rtbNotes.SelectionLength > 0 Then
          Me.btnTextFormatClipboardCut.Enabled = True
          Me.btnTextFormatClipboardCopy.Enabled = True
        Else
          Me.btnTextFormatClipboardCut.Enabled = False
          Me.btnTextFormatClipboardCopy.Enabled = False
        End If
      Else
        Me.ReflectChangesOnDocument()
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("64:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function  User Changed Character format Using Format Copy"
  Private Sub rtbNotes_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbNotes.MouseCaptureChanged
    Try
      ' When the mouse capture changes in format-copy mode, the copied format is applied first and
      ' then read back into the editor. This order keeps the editor in step with the restyled
      ' text.
      If Me.objEditor.CopyFormat Then
        Me.ReflectChangesOnDocument()
        Me.ReflectSelectedTextToEditor()
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("65:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function if the user Pressed on RichTextBox Enabled All Buttons"
  Private Sub rtbNotes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbNotes.GotFocus
    Try
      ' Enabling happens only here. Disabling is done by the timer poll in ObjectFocus, so the two
      ' states are driven by different events.
      EnableDisableButtons(True)
    Catch ex As Exception
      objEx.DoMyExceptionEvent("66:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Enabled Or Disabled all Button on the Ribbon bar base on the boolean parameters"
  Private Sub EnableDisableButtons(ByVal bolEnabeld As Boolean)
    Try
      ' Both branches list the same controls, so a new ribbon control must be added to both or it
      ' will stay in one state.
      If bolEnabeld Then
        Me.btnBold.Enabled = True
        Me.btnFontColor.Enabled = True
        Me.btnItalic.Enabled = True
        Me.btnUnderLine.Enabled = True
        Me.btnGrowFont.Enabled = True
        Me.btnShrinkFont.Enabled = True
        Me.ddlFont.Enabled = True
        Me.ddlFontSize.Enabled = True
        Me.btnTextFormatBullets.Enabled = True
        Me.btnTextFormatNumbering.Enabled = True
        Me.btnTextFormatMultiLevelList.Enabled = True
        Me.btnTextFormatParagraphMark.Enabled = True
        Me.btnTextFormatPargraphSpace.Enabled = True
        Me.btnTextFormatShading.Enabled = True
        Me.btnTextFormatButtomBorder.Enabled = True
        Me.btnTextFormatSort.Enabled = True
        Me.btnTextFormatSubscript.Enabled = True
        Me.btnTextFormatSuperscript.Enabled = True
        Me.btnTextHighlightColor.Enabled = True
        Me.btnDecreaseIndent.Enabled = True
        Me.btnIncreaseIndent.Enabled = True
        Me.btnRtlDirection.Enabled = True
        Me.btnLtrDirection.Enabled = True
        Me.btnTextFormatAlignRight.Enabled = True
        Me.btnTextFormatAlignCenter.Enabled = True
        Me.btnTextFormatAlignLeft.Enabled = True
        Me.btnTextFormatAlignJustify.Enabled = True
        Me.btnStrikethrough.Enabled = True
        Me.btnClearFormating.Enabled = True
        Me.btnChangeChar.Enabled = True
        Me.btnTextFormatEdit.Enabled = True
        Me.btnReplace.Enabled = True
        Me.galConTextFormatStyle.Enabled = True
      Else
        Me.btnBold.Enabled = False
        Me.btnFontColor.Enabled = False
        Me.btnItalic.Enabled = False
        Me.btnUnderLine.Enabled = False
        Me.btnGrowFont.Enabled = False
        Me.btnShrinkFont.Enabled = False
        Me.ddlFont.Enabled = False
        Me.ddlFontSize.Enabled = False
        Me.btnTextFormatBullets.Enabled = False
        Me.btnTextFormatNumbering.Enabled = False
        Me.btnTextFormatMultiLevelList.Enabled = False
        Me.btnTextFormatParagraphMark.Enabled = False
        Me.btnTextFormatPargraphSpace.Enabled = False
        Me.btnTextFormatShading.Enabled = False
        Me.btnTextFormatButtomBorder.Enabled = False
        Me.btnTextFormatSort.Enabled = False
        Me.btnTextFormatSubscript.Enabled = False
        Me.btnTextFormatSuperscript.Enabled = False
        Me.btnTextHighlightColor.Enabled = False
        Me.btnDecreaseIndent.Enabled = False
        Me.btnIncreaseIndent.Enabled = False
        Me.btnRtlDirection.Enabled = False
        Me.btnLtrDirection.Enabled = False
        Me.btnTextFormatAlignRight.Enabled = False
        Me.btnTextFormatAlignCenter.Enabled = False
        Me.btnTextFormatAlignLeft.Enabled = False
        Me.btnTextFormatAlignJustify.Enabled = False
        Me.btnStrikethrough.Enabled = False
        Me.btnClearFormating.Enabled = False
        Me.btnChangeChar.Enabled = False
        Me.btnTextFormatEdit.Enabled = False
        Me.btnReplace.Enabled = False
        Me.galConTextFormatStyle.Enabled = False
      End If
    Catch ex As Exception
      objEx.DoMyExceptionEvent("68:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "Function Fields Enabled and Disabled the Ribbon Bar"
  Private Sub ObjectFocus()
    Try
      ' Only direct children of each group are checked, because Controls is not searched
      ' recursively. Focused is read through late binding on Object, so it is resolved at run
      ' time.
      For Each objFocus As Object In Me.grpFieldsHeaderMessage.Controls
        If (TypeOf objFocus Is TextBox) Or (TypeOf objFocus Is ComboBox) Or (TypeOf objFocus Is DateTimePicker) Then
          If objFocus.Focused = True Then
            ' Disabling happens for any focused field. Nothing here re-enables the buttons; that
            ' waits for rtbNotes to get focus again.
            EnableDisableButtons(False)
          End If
        End If
      Next

      For Each objFocus As Object In Me.grpFieldsHeaderMessageDetail.Controls
        If (TypeOf objFocus Is TextBox) Or (TypeOf objFocus Is ComboBox) Or (TypeOf objFocus Is DateTimePicker) Then
          If objFocus.Focused = True Then
            EnableDisableButtons(False)
          End If
        End If
      Next
    Catch ex As Exception
      objEx.DoMyExceptionEvent("69:" & ex.Message)
    End Try
  End Sub
#End Region

#Region "function for checking the Timer for the disable button"
  Private Sub TimerEnabeld_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEnabeld.Tick
    Try
      ' Each tick re-runs the focus scan, so the ribbon state can lag focus changes by up to one
      ' timer interval.
      ObjectFocus()
    Catch ex As Exception
      objEx.DoMyExceptionEvent("70:" & ex.Message)
    End Try
  End Sub
#End Region

  Private Sub SetSizeOfMe()
    Try
      ' Centres the form across the screen. For example, a 1920-wide screen and a 1000-wide form
      ' give (1920 - 1000) / 2 = 460, and the Double result is converted to Integer on assignment.
      Dim intX As Integer = (My.Computer.Screen.Bounds.Width - Me.Width) / 2
      Me.Location = New Point(intX, 0)
      ' The form sits at the top of the screen and its height leaves room for frmExams plus 30
      ' pixels. For example, a 1080-high screen with a 200-high frmExams gives 850.
      Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
    Catch ex As Exception
      objEx.DoMyExceptionEvent("71:" & ex.Message)
    End Try
  End Sub

#End Region

End Class
