' Runs the message editor's formatting ribbon. Button clicks write into the shared objEditor
' state, and that state is applied to the selection in rtbMessageBody. When the selection changes,
' its formatting is read back into objEditor and into the buttons. Most commands have two buttons,
' a plain one and a TextFormat one, and the code keeps both checked states in step. The TextFormat
' handlers for indent, bullets and clipboard pass the call on to the plain handler.
' ReflectChangesOnDocument and ReflectSelectedTextToEditor work in opposite directions, so they
' must use the same subscript and superscript offsets. Every method catches its own exceptions and
' reports them to objEx.DoMyExceptionEvent with a different number prefix, from 5 to 39.
Imports ALRANOREditor.Variables

Imports ComponentFactory.Krypton.Navigator

Imports System.Text.RegularExpressions
Partial Public Class frmCreateMessageSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


#Region " Account "

    ''' <summary>
    ''' Makes the account page the only page shown. Clicking a checked check button unchecks it, so
    ''' the Else branch checks it again, and this button can only be turned off by choosing btnInfo
    ''' or btnPrint.
    ''' </summary>
    Private Sub btnOfficeAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfficeAccount.Click
        Try
            If btnOfficeAccount.Checked Then
                btnInfo.Checked = False
                btnPrint.Checked = False
            Else
                btnOfficeAccount.Checked = True
            End If
            ' The new page is built before the old pages are removed. It is added only after the
            ' loop, so it ends up in the slot just after the control at index 0.
            Dim usrTimZone As New UserControlInstructions_SubForm()
            ' Keeps the control at index 0 and removes and disposes every control after it. The
            ' loop runs from the highest index downward, so each Remove never shifts an index the
            ' loop has yet to visit.
            If tlpMainPage.Controls.Count > 1 Then
                For count As Integer = tlpMainPage.Controls.Count - 1 To 1 Step -1
                    Dim ctrl As New Control
                    ctrl = tlpMainPage.Controls.Item(count)
                    tlpMainPage.Controls.Remove(ctrl)
                    ctrl.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(usrTimZone)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("5:" & ex.Message)
        End Try
    End Sub

#End Region

#Region " Edit "


    ''' <summary>
    ''' Applies objEditor's state to the toolbar and to the current selection. Both font drop-downs
    ''' and every paired toggle and color picker get the same value. Text formatting is applied only
    ''' when the selection has a single font.
    ''' </summary>
    Private Sub ReflectChangesOnDocument()
        Try
            ddlFont.Text = objEditor.ComplexFontName
            ddlTextFormatFont.Text = objEditor.ComplexFontName
            ddlFontSize.Text = objEditor.ComplexFontSize
            ddlTextFormatFontSize.Text = objEditor.ComplexFontSize
            btnBold.Checked = objEditor.ComplexBold
            btnTextFormatBold.Checked = objEditor.ComplexBold
            btnItalic.Checked = objEditor.ComplexItalic
            btnTextFormatItalic.Checked = objEditor.ComplexItalic
            btnUnderLine.Checked = objEditor.ComplexUnderLine
            btnTextFormatUnderLine.Checked = objEditor.ComplexUnderLine
            btnFontColor.SelectedColor = objEditor.FontColor
            btnTextFormatFontColor.SelectedColor = objEditor.FontColor
            btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
            btnTextFormatTextHighlightColor.SelectedColor = objEditor.HighlightColor
            ' SelectionFont is Nothing when the selection mixes fonts. In that case no style,
            ' color, offset or case change is applied, and objEditor is not reset.
            If rtbMessageBody.SelectionFont IsNot Nothing Then
                Dim tmpfont As New Font(objEditor.ComplexFontName, objEditor.ComplexFontSize, FontStyle.Regular)
                ' The style starts as Regular (zero) and each flag is ORed in. For example, Bold
                ' and Underline set give FontStyle.Bold Or FontStyle.Underline, while Regular
                ' stays zero.
                Dim tmpFontstyle As FontStyle
                If objEditor.ComplexBold = True Then
                    tmpFontstyle = FontStyle.Bold
                End If
                If objEditor.ComplexItalic = True Then
                    tmpFontstyle = tmpFontstyle Or FontStyle.Italic
                End If
                If objEditor.StrikeThrough = True Then
                    tmpFontstyle = tmpFontstyle Or FontStyle.Strikeout
                End If
                If objEditor.ComplexUnderLine = True Then
                    tmpFontstyle = tmpFontstyle Or FontStyle.Underline
                End If
                ' Subscript wins over superscript when both are set. The values -10 and 3 must
                ' match the checks in ReflectSelectedTextToEditor, or the toolbar will not show
                ' the state again after a reselect.
                If objEditor.SubScript = True Then
                    rtbMessageBody.SelectionCharOffset = -10
                ElseIf objEditor.SupperScript = True Then
                    rtbMessageBody.SelectionCharOffset = 3
                Else
                    rtbMessageBody.SelectionCharOffset = 0
                End If
                ' Colors are written only when their flag is set, so a color that was merely read
                ' from the selection is not pushed back.
                If objEditor.isFontColor Then
                    rtbMessageBody.SelectionColor = objEditor.FontColor
                End If
                If objEditor.isHighlightColor Then
                    rtbMessageBody.SelectionBackColor = objEditor.HighlightColor
                End If
                ' Assigning SelectedText leaves the caret after the new text with nothing
                ' selected. The start is saved here so the replaced text can be selected again and
                ' receive the font below.
                Dim intCaseSelStart As Integer = rtbMessageBody.SelectionStart
                If objEditor.Lower = True Then
                    rtbMessageBody.SelectedText = objEditor.ToLower(rtbMessageBody.SelectedText)
                ElseIf objEditor.Upper = True Then
                    rtbMessageBody.SelectedText = objEditor.ToUpper(rtbMessageBody.SelectedText)
                ElseIf objEditor.CapitalizeEachWord = True Then
                    rtbMessageBody.SelectedText = objEditor.ToCapitalize(rtbMessageBody.SelectedText)
                ElseIf objEditor.Toogle = True Then
                    rtbMessageBody.SelectedText = objEditor.ToToogle(rtbMessageBody.SelectedText)
                End If
                ' Reselects the replaced range. For example, "abcd" selected at start 5 and
                ' uppercased puts the caret at 9, so Select(5, 4) covers "ABCD" again. When no
                ' case flag is set, the caret does not move and this step is skipped.
                If rtbMessageBody.SelectionStart <> intCaseSelStart Then rtbMessageBody.Select(intCaseSelStart, rtbMessageBody.SelectionStart - intCaseSelStart)

                ' The font is built from the temporary font's family. The temporary font is
                ' disposed only after that, and objEditor's defaults are restored last, once its
                ' flags have been used.
                rtbMessageBody.SelectionFont = New Font(tmpfont.FontFamily, objEditor.ComplexFontSize, tmpFontstyle)
                tmpfont.Dispose()
                objEditor.FunctionVariablesDefaultValues()
            End If

            rtbMessageBody.Focus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the opposite of ReflectChangesOnDocument: it reads the selection into objEditor, then
    ''' sets every toolbar control from that state, including the alignment, bullet and numbering
    ''' toggles. When fonts are mixed, objEditor keeps its earlier font values but is still shown.
    ''' </summary>
    Private Sub ReflectSelectedTextToEditor()
        Try
            If rtbMessageBody.SelectionFont IsNot Nothing Then
                Dim SelectionFontSize As Integer = rtbMessageBody.SelectionFont.Size

                objEditor.ComplexFontName = rtbMessageBody.SelectionFont.Name
                objEditor.ComplexFontSize = rtbMessageBody.SelectionFont.Size
                objEditor.ComplexBold = rtbMessageBody.SelectionFont.Bold
                objEditor.ComplexItalic = rtbMessageBody.SelectionFont.Italic
                objEditor.ComplexUnderLine = rtbMessageBody.SelectionFont.Underline
                objEditor.StrikeThrough = rtbMessageBody.SelectionFont.Strikeout
                ' An offset counts as subscript or superscript only if it equals exactly the value
                ' ReflectChangesOnDocument writes. Any other offset clears both flags.
                objEditor.SubScript = If(rtbMessageBody.SelectionCharOffset = -10, True, False)
                objEditor.SupperScript = If(rtbMessageBody.SelectionCharOffset = 3, True, False)
                objEditor.FontColor = rtbMessageBody.SelectionColor
                objEditor.HighlightColor = rtbMessageBody.SelectionBackColor
            End If
            ' The case flags are cleared so a later ReflectChangesOnDocument does not change the
            ' case of a new selection.
            objEditor.Lower = False
            objEditor.Upper = False
            objEditor.Toogle = False
            objEditor.CapitalizeEachWord = False

            ddlFont.Text = objEditor.ComplexFontName.ToString
            ddlTextFormatFont.Text = objEditor.ComplexFontName.ToString
            ddlFontSize.Text = objEditor.ComplexFontSize.ToString
            ddlTextFormatFontSize.Text = objEditor.ComplexFontSize.ToString
            btnBold.Checked = objEditor.ComplexBold
            btnTextFormatBold.Checked = objEditor.ComplexBold
            btnItalic.Checked = objEditor.ComplexItalic
            btnTextFormatItalic.Checked = objEditor.ComplexItalic
            btnUnderLine.Checked = objEditor.ComplexUnderLine
            btnTextFormatUnderLine.Checked = objEditor.ComplexUnderLine
            btnFontColor.SelectedColor = objEditor.FontColor
            btnTextFormatFontColor.SelectedColor = objEditor.FontColor
            ' A highlight color equal to RGB(255, 220, 0) is not copied into the highlight
            ' pickers, so they keep their current color.
            If objEditor.HighlightColor <> ColorTranslator.FromOle(RGB(255, 220, 0)) Then
                btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
                btnTextFormatTextHighlightColor.SelectedColor = objEditor.HighlightColor
            End If
            ' Left alignment also means left-to-right and right alignment means right-to-left.
            ' Center changes only the align buttons, so the direction buttons keep their last
            ' state.
            If rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left Then
                btnLtrDirection.Checked = True
                btnRtlDirection.Checked = False
                btnAlignLeft.Checked = True
                btnAlignRight.Checked = False
                btnAlignCenter.Checked = False
                btnTextFormatLtrDirection.Checked = True
                btnTextFormatRtlDirection.Checked = False
                btnTextFormatAlignLeft.Checked = True
                btnTextFormatAlignRight.Checked = False
                btnTextFormatAlignCenter.Checked = False
            ElseIf rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Right Then
                btnRtlDirection.Checked = True
                btnLtrDirection.Checked = False
                btnAlignRight.Checked = True
                btnAlignCenter.Checked = False
                btnAlignLeft.Checked = False

                btnTextFormatRtlDirection.Checked = True
                btnTextFormatLtrDirection.Checked = False
                btnTextFormatAlignRight.Checked = True
                btnTextFormatAlignCenter.Checked = False
                btnTextFormatAlignLeft.Checked = False
            ElseIf rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Center Then
                btnAlignCenter.Checked = True
                btnAlignLeft.Checked = False
                btnAlignRight.Checked = False
                btnTextFormatAlignCenter.Checked = True
                btnTextFormatAlignLeft.Checked = False
                btnTextFormatAlignRight.Checked = False
            End If
            If rtbMessageBody.SelectionBullet = True Then
                btnBullets.Checked = True
            Else
                btnBullets.Checked = False
            End If

            Dim charIndex As Integer = rtbMessageBody.GetFirstCharIndexOfCurrentLine()
            Dim lineNumber As Integer = rtbMessageBody.GetLineFromCharIndex(charIndex)
            Dim currentLine As Integer = rtbMessageBody.GetFirstCharIndexFromLine(lineNumber + 1)
            Dim sMatchValue As Match
            ' The '.' is not escaped, so it matches any character. The first alternative matches a
            ' digit from 1 to 9, any character and a space anywhere in the line. Example: "3.
            ' Item" matches "3. ", and Numbering is checked.
            Dim sPattern As String = "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)"

            If currentLine >= 0 Then
                sMatchValue = Regex.Match(rtbMessageBody.Text.Substring(charIndex, (currentLine - charIndex)), sPattern)
            Else
                sMatchValue = Regex.Match(rtbMessageBody.Text.Substring(charIndex), sPattern)
            End If

            If sMatchValue.Length > 0 Then
                btnNumbering.Checked = True
            Else
                btnNumbering.Checked = False
            End If
            rtbMessageBody.Focus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" & ex.Message)
        End Try
    End Sub


#End Region



    ''' <summary>
    ''' Makes btn the only checked align button out of the six. Callers pass a button that has just
    ''' been clicked or btnAlignLeft.
    ''' </summary>
    Private Sub CheckAlignButton(ByVal btn As Object)
        Try
            btnAlignLeft.Checked = False
            btnAlignRight.Checked = False
            btnAlignCenter.Checked = False
            btnTextFormatAlignLeft.Checked = False
            btnTextFormatAlignRight.Checked = False
            btnTextFormatAlignCenter.Checked = False
            ' All six align buttons are cleared first, so when btn is one of them the toggle
            ' leaves it checked. A btn that is not a KryptonCheckButton throws at the cast and is
            ' reported with prefix 8.
            CType(btn, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Checked = Not CType(btn, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Checked
        Catch ex As Exception
            objEx.DoMyExceptionEvent("8:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With ReplaceAll True, repeats find-and-replace until no match is left. With ReplaceAll
    ''' False, replaces only the first match. If nothing is found, it returns and nothing changes.
    ''' </summary>
    Public Sub ReplaceAll(ByVal FindText As String, ByVal ReplaceText As String, ByVal ReplaceAll As Boolean, ByVal MatchCase As Boolean, ByVal WholeWord As Boolean, Optional ByVal bolShowMessage As Boolean = True)
        Try
            Select Case ReplaceAll
                Case True
                    ' Find leaves the selection alone when it finds nothing. Clearing the
                    ' selection first means a length of zero after a Find signals "no match".
                    rtbMessageBody.SelectionLength = 0
                    ' The bound is taken once, from the starting text length, so at most
                    ' TextLength + 1 replacements happen. Each pass exits early as soon as Find
                    ' selects nothing.
                    For count As Integer = 0 To rtbMessageBody.TextLength
                        If MatchCase Then
                            If WholeWord Then
                                rtbMessageBody.Find(FindText, RichTextBoxFinds.WholeWord Or RichTextBoxFinds.MatchCase)
                            Else
                                rtbMessageBody.Find(FindText, RichTextBoxFinds.MatchCase)
                            End If

                        Else
                            If WholeWord Then
                                rtbMessageBody.Find(FindText, RichTextBoxFinds.WholeWord)

                            Else
                                ' Only the plain search is wrapped. If it fails, the selection
                                ' length stays zero and the loop exits at the next check.
                                Try
                                    rtbMessageBody.Find(FindText)
                                Catch ex As Exception

                                End Try
                            End If

                        End If
                        ' After the SelectedText assignment the selection is empty again, so the
                        ' next Find starts from the same "no match" state.
                        If rtbMessageBody.SelectionLength = 0 Then Exit For
                        rtbMessageBody.SelectedText = ReplaceText
                    Next

                Case False
                    ' Single mode: the first match in the text is selected and replaced once.
                    rtbMessageBody.SelectionLength = 0
                    If MatchCase Then
                        If WholeWord Then
                            rtbMessageBody.Find(FindText, RichTextBoxFinds.WholeWord Or RichTextBoxFinds.MatchCase)
                        Else
                            rtbMessageBody.Find(FindText, RichTextBoxFinds.MatchCase)

                        End If

                    Else
                        If WholeWord Then
                            rtbMessageBody.Find(FindText, RichTextBoxFinds.WholeWord)

                        Else
                            rtbMessageBody.Find(FindText)

                        End If
                    End If
                    If rtbMessageBody.SelectionLength = 0 Then Exit Sub
                    rtbMessageBody.SelectedText = ReplaceText
            End Select
        Catch ex As Exception
            objEx.DoMyExceptionEvent("9:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Puts the character with code 182 in front of every Chr(13) and keeps the line breaks in
    ''' place. The search ignores case and whole words.
    ''' </summary>
    Private Sub AddPargtaphmark()
        Try
            ' ReplaceAll searches from the start of the text on every pass, so a replacement that
            ' still held Chr(13) would be found again. ChrW(&HE000), a private-use character that
            ' no key types, stands in for the break, and the second pass turns it back into Chr(13).
            ReplaceAll(Chr(13), Convert.ToChar(182).ToString & ChrW(&HE000), True, False, False, False)
            ReplaceAll(ChrW(&HE000), Chr(13), True, False, False, False)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("10:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every character with code 182 and leaves line breaks alone, which undoes
    ''' AddPargtaphmark.
    ''' </summary>
    Private Sub RemovePargtaphmark()
        Try
            ReplaceAll(Convert.ToChar(182).ToString, "", True, False, False, False)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try

    End Sub


#Region " Font Editor "

    ''' <summary>
    ''' The button's checked state has already flipped when Click runs, so Checked holds the new
    ''' value. ReflectChangesOnDocument then applies it and syncs the TextFormat twin.
    ''' </summary>
    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        Try
            objEditor.ComplexBold = btnBold.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("12:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatBold.Click
        Try
            objEditor.ComplexBold = btnTextFormatBold.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("13:" & ex.Message)
        End Try
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        Try
            objEditor.ComplexItalic = btnItalic.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("14:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatItalic.Click
        Try
            objEditor.ComplexItalic = btnTextFormatItalic.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("15:" & ex.Message)
        End Try
    End Sub

    Private Sub btnUnderLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderLine.Click
        Try
            objEditor.ComplexUnderLine = btnUnderLine.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatUnderLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatUnderLine.Click
        Try
            objEditor.ComplexUnderLine = btnTextFormatUnderLine.Checked
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("17:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the alignment first. If the click left the button checked, it becomes the only checked
    ''' align button. If the click unchecked it, the alignment is still Left and no align button
    ''' stays checked.
    ''' </summary>
    Private Sub btnAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignLeft.Click
        Try
            rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
            If btnAlignLeft.Checked Then
                CheckAlignButton(sender)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("18:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignLeft.Click
        Try
            rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
            If btnTextFormatAlignLeft.Checked Then
                CheckAlignButton(sender)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("19:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking Center falls back to left alignment and checks btnAlignLeft.
    ''' </summary>
    Private Sub btnAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignCenter.Click
        Try
            rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Center
            If btnAlignCenter.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("20:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The fallback checks btnAlignLeft, not btnTextFormatAlignLeft, so after it only the plain
    ''' left button is checked.
    ''' </summary>
    Private Sub btnTextFormatAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignCenter.Click
        Try
            rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Center
            If btnTextFormatAlignCenter.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("21:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking Right falls back to Left, just as Center does.
    ''' </summary>
    Private Sub btnAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignRight.Click
        Try
            rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Right
            If btnAlignRight.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("22:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatAlignRight.Click
        Try
            rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Right
            If btnTextFormatAlignRight.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("23:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This has no Handles clause and is reached only through btnTextFormatDecreaseIndent_Click.
    ''' objEditor computes the new indent, and it is then copied to the selection.
    ''' </summary>
    Private Sub btnDecreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            objEditor.DecreaseIndent()
            rtbMessageBody.SelectionIndent = objEditor.Indent

        Catch ex As Exception
            objEx.DoMyExceptionEvent("24:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatDecreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatDecreaseIndent.Click
        Try
            btnDecreaseIndent_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("25:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This has no Handles clause and is reached through btnTextFormatIncreaseIndent_Click.
    ''' </summary>
    Private Sub btnIncreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            objEditor.IncreaseIndent()
            rtbMessageBody.SelectionIndent = objEditor.Indent
        Catch ex As Exception
            objEx.DoMyExceptionEvent("26:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatIncreaseIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatIncreaseIndent.Click
        Try
            btnIncreaseIndent_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("27:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A direction cannot be turned off by clicking it again: an unchecked result checks both
    ''' copies again. Choosing RTL right-aligns the selection and clears both LTR buttons.
    ''' </summary>
    Private Sub btnRtlDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRtlDirection.Click
        Try
            If btnRtlDirection.Checked Then
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Right
                btnLtrDirection.Checked = False
                btnTextFormatLtrDirection.Checked = False
            Else
                btnRtlDirection.Checked = True
                btnTextFormatRtlDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("28:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatRtlDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatRtlDirection.Click
        Try
            If btnTextFormatRtlDirection.Checked Then
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Right
                btnLtrDirection.Checked = False
                btnTextFormatLtrDirection.Checked = False
            Else
                btnRtlDirection.Checked = True
                btnTextFormatRtlDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("29:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the RTL handler, but with left alignment and the LTR buttons.
    ''' </summary>
    Private Sub btnLtrDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLtrDirection.Click
        Try
            If btnLtrDirection.Checked Then
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                btnRtlDirection.Checked = False
                btnTextFormatRtlDirection.Checked = False
            Else
                btnLtrDirection.Checked = True
                btnTextFormatLtrDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("30:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatLtrDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatLtrDirection.Click
        Try
            If btnTextFormatLtrDirection.Checked Then
                rtbMessageBody.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                btnRtlDirection.Checked = False
                btnTextFormatRtlDirection.Checked = False
            Else
                btnLtrDirection.Checked = True
                btnTextFormatLtrDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("31:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Bullets and numbering are exclusive on the toolbar. ReflectSelectedTextToEditor then resets
    ''' every toggle from the selection, which also rechecks numbering with the line pattern.
    ''' </summary>
    Private Sub btnBullets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBullets.Click
        Try
            If btnBullets.Checked Then
                rtbMessageBody.SelectionBullet = True
                btnNumbering.Checked = False
            Else
                rtbMessageBody.SelectionBullet = False
            End If
            ReflectSelectedTextToEditor()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("32:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the call on without syncing first, so the result depends on btnBullets.Checked, not
    ''' on this button's state.
    ''' </summary>
    Private Sub btnTextFormatBullets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatBullets.Click
        Try
            btnBullets_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("33:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paste is enabled on both ribbons once something has been cut or copied.
    ''' </summary>
    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click
        Try
            rtbMessageBody.Cut()
            btnPaste.Enabled = True
            btnTextFormatClipboardPaste.Enabled = True
        Catch ex As Exception
            objEx.DoMyExceptionEvent("34:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatClipboardCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatClipboardCut.Click
        Try
            btnCut_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("35:" & ex.Message)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            rtbMessageBody.Copy()
            btnPaste.Enabled = True
            btnTextFormatClipboardPaste.Enabled = True
        Catch ex As Exception
            objEx.DoMyExceptionEvent("36:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatClipboardCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatClipboardCopy.Click
        Try
            btnCopy_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("37:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The paste buttons are enabled only after the first cut or copy in this form.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Try
            rtbMessageBody.Paste()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" & ex.Message)
        End Try
    End Sub

    Private Sub btnTextFormatClipboardPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextFormatClipboardPaste.Click
        Try
            btnPaste_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("39:" & ex.Message)
        End Try
    End Sub

#End Region

End Class
