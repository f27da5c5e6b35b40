' Runs the message composer's formatting toolbar, spell check, loading of a stored message and
' sending. The message body's selection and mouse-capture events work in two modes chosen by
' objEditor.CopyFormat: either the selection's format is read into the toolbar, or objEditor's
' pending format is applied to the document. Toolbar handlers change objEditor's values and then
' call ReflectChangesOnDocument. The strAttachment field holds the full attachment paths separated
' by ";" and is shared by FillMessage, the attach and delete handlers and the send handler. Each
' handler reports failures through objEx with its own numeric prefix.
Partial Public Class frmCreateMessageSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Full attachment paths joined by ";", while lstViewAttach shows only the file names; after
    ''' FillMessage loads it, it ends with ";".
    ''' </summary>
    Dim strAttachment As String


    ''' <summary>
    ''' Declared WithEvents so handlers can use them; SelectionChanged enables them only while text
    ''' is selected.
    ''' </summary>
    Private WithEvents btnCut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCopy As ComponentFactory.Krypton.Toolkit.KryptonButton


    '////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub tmrClipboard_Tick(sender As System.Object, e As System.EventArgs) Handles tmrClipboard.Tick
        Try
            ' All three tests must hold: the clipboard has no text, the body lacks focus and the
            ' body still has selected text; this timer only disables the buttons and never
            ' re-enables them.
            If My.Computer.Clipboard.GetText() = "" And (rtbMessageBody.Focused = False) And (rtbMessageBody.SelectedText <> "") Then
                btnPaste.Enabled = False
                btnTextFormatClipboardPaste.Enabled = False
                btnCopy.Enabled = False

                btnTextFormatClipboardCopy.Enabled = False
                btnCut.Enabled = False
                btnTextFormatClipboardCut.Enabled = False
            End If
        Catch ex As Exception
            ' The prefix names the failing handler in the shared report; each handler in this
            ' class uses its own number, from 73 to 90.
            objEx.DoMyExceptionEvent("73:" & ex.Message)
        End Try
    End Sub


    '////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub rtbMessageBody_MouseCaptureChanged(sender As Object, e As System.EventArgs) Handles rtbMessageBody.MouseCaptureChanged
        Try
            ' With CopyFormat on, releasing the mouse after selecting applies the held format to
            ' the new selection, then reads that selection back into the toolbar.
            If objEditor.CopyFormat = True Then
                ' update objEditor
                ReflectChangesOnDocument()
                ReflectSelectedTextToEditor()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("74:" & ex.Message)
        End Try
    End Sub


    '////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub rtbMessageBody_SelectionChanged(sender As Object, e As System.EventArgs) Handles rtbMessageBody.SelectionChanged
        Try
            ' Normal mode mirrors the selection's format in the toolbar; with CopyFormat on, each
            ' selection change instead receives the held format.
            If objEditor.CopyFormat = False Then
                ' update all toolbar according to selected text format
                ReflectSelectedTextToEditor()

                ' Cut and Copy are enabled only when at least one character is selected.
                If rtbMessageBody.SelectionLength > 0 Then
                    btnCut.Enabled = True
                    btnCopy.Enabled = True
                Else
                    btnCut.Enabled = False
                    btnCopy.Enabled = False
                End If
            Else
                ' update applied format on selected text
                ReflectChangesOnDocument()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("75:" & ex.Message)
        End Try
    End Sub

    '////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub SetSizeOfMe()
        Try
            Dim intlocX As Integer
            ' The "/" gives a Double, and assigning it to Integer rounds half to even: a screen
            ' 1921 wide and a form 1000 wide give 460.5, stored as 460.
            intlocX = (My.Computer.Screen.Bounds.Width - Me.Width) / 2
            Me.Location = New Point(intlocX, 0)
            ' The form sits at the top of the screen and leaves room for frmExams plus 30 pixels;
            ' a 1080 screen and a 200 high frmExams give 850.
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
        Catch ex As Exception
            objEx.DoMyExceptionEvent("76:" & ex.Message)
        End Try
    End Sub

    '////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub btnReviewSpelling_Click(sender As Object, e As EventArgs) Handles btnReviewSpelling.Click
        ' Empty or whitespace-only text shows a message and never starts Word.
        If String.IsNullOrEmpty(rtbMessageBody.Text) Or rtbMessageBody.Text.Trim = "" Then

            MsgBox("لا يوجد محتوى للتدقيق")
            Exit Sub
        End If
        SpellDicWord()
    End Sub

    '////////////////////////////////////////////////////////////////////////////////////////////////////////
    Sub SpellDicWord()
        ' create instance of Word reference
        On Error GoTo SpellFailed
        ' A failing step jumps to SpellFailed, which closes Word and reports the error instead of
        ' the completion message.
        Dim appWord = CreateObject("Word.Application")
        ' Word is late-bound through COM, so its members are resolved at run time and the process
        ' stays hidden.
        appWord.Visible = False

        Dim objWordDoc = appWord.Documents.Add()
        Dim objWordRange = objWordDoc.Range

        ' Only plain text goes to Word, so the rich formatting in the box is not part of the
        ' check.
        objWordRange.Text = rtbMessageBody.Text 'specify text to be checked
        objWordDoc.Activate() 'activate current document
        objWordDoc.CheckSpelling() 'check the spelling

        Dim arrLineSeparators() As Char = {ControlChars.Cr, ControlChars.Lf}
        Dim strText = rtbMessageBody.Text
        ' Word's range text ends with a paragraph mark, and trimming Cr and Lf strips it along
        ' with any line breaks at either end; setting Text here also replaces the box's formatting
        ' with the checked plain text.
        rtbMessageBody.Text = objWordDoc.Range.Text.Trim(arrLineSeparators) 'remove unwanted new lines

        ' Closing without saving avoids a save prompt; Quit ends the hidden Word process on the
        ' success path.
        objWordDoc.Close(SaveChanges:=False)
        appWord.Quit()
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            MessageBox.Show(".تم الإنتهاء من التدقيق", "التدقيق الإملائي", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("The spelling check is complete.", "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Exit Sub
SpellFailed:
        ' The description is copied first because Resume clears Err.
        Dim strSpellError As String = Err.Description
        ' Resume leaves the handler, so that On Error Resume Next covers the Quit below.
        Resume SpellQuit
SpellQuit:
        On Error Resume Next
        ' appWord is Nothing when CreateObject itself failed; this error path is reached only
        ' after a failure, because success exits earlier.
        If appWord IsNot Nothing Then appWord.Quit(SaveChanges:=False)
        MessageBox.Show(strSpellError, "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    '////////////////////////////////////////////////////////////////////////////////////////////////////////
    'Fill Data Message
    Public Sub FillMessage()
        Dim dtMessage As DataTable
        ' Update reloads the stored message as it is: attachments, To, Subject and body.
        If TempMessageState = eMessageState.Update Then
            dtMessage = OutlookDB.GetOneMessage(mdlVariables.intMessageID)
            If Not dtMessage.Rows(0)("msgAttachment") Is DBNull.Value Then
                strAttachment = dtMessage.Rows(0)("msgAttachment")
                'Remove last ";"
                If strAttachment.EndsWith(";") Then
                    ' Dropping the final ";" keeps Split from making an empty last item:
                    ' "C:\a\x.pdf;D:\y.doc;" splits into two items and lists "x.pdf" and "y.doc".
                    strAttachment = strAttachment.Remove(strAttachment.Length - 1, 1)
                End If

                Dim arrAttachment() = strAttachment.Split(";")
                For i As Integer = 0 To arrAttachment.Length - 1
                    ' Only the part after the last "\" is shown in the list view.
                    Dim temp() = arrAttachment(i).Split("\")
                    lstViewAttach.Items.Add(temp(temp.Length - 1)).ImageIndex = 0
                Next
                ' Restores the trailing ";" so the string keeps the same shape it had when stored.
                strAttachment &= ";"
            End If
            txtTo.Text = CheckNullToStr(dtMessage.Rows(0)("msgTo"))
            txtSubject.Text = CheckNullToStr(dtMessage.Rows(0)("msgSubject"))
            If Not dtMessage.Rows(0)("msgBody") Is DBNull.Value Then
                ' A new line is put in front of the stored body.
                rtbMessageBody.Text = CheckNullToStr(vbNewLine & dtMessage.Rows(0)("msgBody"))
            End If
        Else
            ' Any other state with a non-zero message ID loads the attachments and quotes the body
            ' under a heading, leaving To and Subject as they are.
            If intMessageID <> 0 Then
                dtMessage = OutlookDB.GetOneMessage(mdlVariables.intMessageID)
                If Not dtMessage.Rows(0)("msgAttachment") Is DBNull.Value Then
                    strAttachment = dtMessage.Rows(0)("msgAttachment")
                    'Remove last ";"
                    If strAttachment.EndsWith(";") Then
                        strAttachment = strAttachment.Remove(strAttachment.Length - 1, 1)
                    End If

                    Dim arrAttachment() = strAttachment.Split(";")
                    For i As Integer = 0 To arrAttachment.Length - 1
                        Dim temp() = arrAttachment(i).Split("\")
                        lstViewAttach.Items.Add(temp(temp.Length - 1)).ImageIndex = 0
                    Next
                    strAttachment &= ";"
                End If
                If Not dtMessage.Rows(0)("msgBody") Is DBNull.Value Then
                    ' The English heading follows three blank lines. The Arabic heading has no
                    ' leading blank lines. Both end with a new line.
                    Dim OriginalMassage As String = vbCr + vbCr + vbCr + " --Original Message --" & vbNewLine
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        OriginalMassage = "-- الرسالة الأصلية  --" & vbNewLine
                    End If

                    ' The heading is joined directly to the stored body, which replaces any text
                    ' already in the box.
                    rtbMessageBody.Text = OriginalMassage & dtMessage.Rows(0)("msgBody")
                End If
            End If
        End If
    End Sub

#Region " Send, address book, attachments and font buttons "

    ''' <summary>Sends the message (SendOutlookMessage): into Sent Items, marking the original of a reply or forward.</summary>
    Private Sub btnSendEmail_Click(sender As Object, e As EventArgs) Handles btnSendEmail.Click
        Try
            ' The body goes as plain text together with strmsgTextColor, and the attachments go as
            ' the full ";" list, not the names in the list view.
            SendOutlookMessage(TempMessageState, txtTo.Text, txtCc.Text, strAttachment, rtbMessageBody.Text, txtSubject.Text, strmsgTextColor)
            ' Sent, so closing no longer asks to save the draft.
            TempMessageState = eMessageState.New
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("77:" & ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>The address book adds the chosen addresses to To or Cc.</summary>
    Private Sub btnTo_Click(sender As Object, e As EventArgs) Handles btnTo.Click, btnCc.Click
        Try
            ' btnCc's click fills Cc; any other sender, btnTo included, fills To.
            AddAddressesFromBook(If(sender Is btnCc, txtCc, txtTo))
        Catch ex As Exception
            objEx.DoMyExceptionEvent("78:" & ex.Message)
        End Try
    End Sub

    Private Sub btnAttachFile_Click(sender As Object, e As EventArgs) Handles btnAttachFile.Click
        Try
            ' The current path list and the list view are handed over together so the two stay in
            ' step.
            ChooseAttachments(Me, strAttachment, lstViewAttach, strArabicFolderPath)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("79:" & ex.Message)
        End Try
    End Sub

    ''' <summary>Attaches the file (AttachFile).</summary>
    Friend Sub AddAttachment(ByVal strFile As String)
        AttachFile(strAttachment, lstViewAttach, strFile)
    End Sub

    ''' <summary>Delete removes the selected attachments; the list and strAttachment keep the same order.</summary>
    Private Sub lstViewAttach_KeyDown(sender As Object, e As KeyEventArgs) Handles lstViewAttach.KeyDown
        Try
            ' Only the Delete key removes attachments; other keys are ignored.
            If e.KeyCode = Keys.Delete Then RemoveSelectedAttachments(strAttachment, lstViewAttach)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("80:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both toolbars' color buttons share this handler on Click and on SelectedColorChanged, and
    ''' the sender's own SelectedColor is used, so either toolbar sets the same objEditor state.
    ''' </summary>
    Private Sub btnFontColor_Click(sender As Object, e As EventArgs) Handles btnFontColor.Click, btnTextFormatFontColor.Click, btnFontColor.SelectedColorChanged, btnTextFormatFontColor.SelectedColorChanged
        Try
            objEditor.FontColor = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonColorButton).SelectedColor
            objEditor.isFontColor = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("81:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextHighlightColor_SelectedColorChanged(sender As Object, e As EventArgs) Handles btnTextHighlightColor.SelectedColorChanged, btnTextFormatTextHighlightColor.SelectedColorChanged
        Try
            objEditor.HighlightColor = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonColorButton).SelectedColor
            objEditor.isHighlightColor = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("82:" & ex.Message)
        End Try
    End Sub

    Private Sub btnGrowFont_Click(sender As Object, e As EventArgs) Handles btnGrowFont.Click, btnTextFormatGrowFont.Click
        Try
            ' No upper limit is checked here.
            objEditor.ComplexFontSize += 1
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("83:" & ex.Message)
        End Try
    End Sub

    Private Sub btnShrinkFont_Click(sender As Object, e As EventArgs) Handles btnShrinkFont.Click, btnTextFormatShrinkFont.Click
        Try
            ' The size stops at 1; at 1 it stays 1, yet the format is still reapplied.
            If objEditor.ComplexFontSize > 1 Then objEditor.ComplexFontSize -= 1
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("84:" & ex.Message)
        End Try
    End Sub

    Private Sub btnClearFormating_Click(sender As Object, e As EventArgs) Handles btnClearFormating.Click
        Try
            ' RichTextBox returns Nothing for SelectionFont when the selection mixes fonts, and
            ' then nothing is reset.
            If rtbMessageBody.SelectionFont IsNot Nothing Then
                objEditor.DefualtValues()
                ReflectChangesOnDocument()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("85:" & ex.Message)
        End Try
    End Sub

    ''' <summary>Numbers the selected lines, or removes the numbers when the button is unchecked (NumberSelectedLines).</summary>
    Private Sub btnNumbering_Click(sender As Object, e As EventArgs) Handles btnNumbering.Click
        Try
            ' The requested state is read before anything else changes it and written back after
            ' the call, so the button ends up matching the mode just applied; bullets are
            ' unchecked because the two are not used together here.
            Dim bolNumber As Boolean = btnNumbering.Checked
            btnBullets.Checked = False
            NumberSelectedLines(rtbMessageBody, bolNumber)
            btnNumbering.Checked = bolNumber
        Catch ex As Exception
            objEx.DoMyExceptionEvent("86:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatNumbering_Click(sender As Object, e As EventArgs) Handles btnTextFormatNumbering.Click
        ' Toggles the main button and reuses its handler, so both toolbars share one checked
        ' state.
        btnNumbering.Checked = Not btnNumbering.Checked
        btnNumbering_Click(sender, e)
    End Sub

    Private Sub btnTextFormatParagraphMark_Click(sender As Object, e As EventArgs) Handles btnTextFormatParagraphMark.Click
        ' The button's new checked state decides whether marks are added or removed.
        If btnTextFormatParagraphMark.Checked Then AddPargtaphmark() Else RemovePargtaphmark()
    End Sub

    Private Sub ddlFont_Leave(sender As Object, e As EventArgs) Handles ddlFont.Leave, ddlTextFormatFont.Leave
        Try
            ' Leave catches a name typed without picking from the list, which SelectedIndexChanged
            ' would not report.
            TakeFontName(objEditor, CType(sender, ComboBox).Text)
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("87:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlFont.SelectedIndexChanged, ddlTextFormatFont.SelectedIndexChanged
        Try
            ' A pick from the list is taken as it is, and the flag is set with it.
            objEditor.ComplexFontName = CType(sender, ComboBox).Text
            objEditor.isComplexFontName = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("88:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFontSize_Leave(sender As Object, e As EventArgs) Handles ddlFontSize.Leave, ddlTextFormatFontSize.Leave
        Try
            ' Leave handles a typed size through TakeFontSize, so the size applies even when no
            ' list item was picked.
            TakeFontSize(objEditor, CType(sender, ComboBox).Text)
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("89:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlFontSize.SelectedIndexChanged, ddlTextFormatFontSize.SelectedIndexChanged
        Try
            ' CInt rounds half to even, so "12.5" becomes 12; non-numeric text throws and is
            ' reported with "90:".
            objEditor.ComplexFontSize = CInt(CType(sender, ComboBox).Text)
            objEditor.isComplexFontSize = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("90:" & ex.Message)
        End Try
    End Sub

#End Region

End Class
