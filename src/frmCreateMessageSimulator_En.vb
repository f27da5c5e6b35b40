' Drives the rich-text editor of a message-composing form. Toolbar clicks write formatting choices
' into objEditor, and ReflectChangesOnDocument applies them to the current selection of
' rtbMessageBody. ReflectSelectedTextToEditor works the other way, reading the selection's
' formatting back into objEditor and the buttons. Most controls come in pairs, a main button and a
' TextFormat twin, and both paths keep the two in step. objEditor is the state shared by both
' directions, so a handler must set its properties before calling ReflectChangesOnDocument.
' Replace and pilcrow helpers edit the text through RichTextBox.Find, and each method catches its
' own exceptions and passes them to objEx.DoMyExceptionEvent with a distinct numeric prefix.
Imports ionic.Zip
Imports System.Text
Imports AgcaFile
Imports AlbeTia.clsDatabaseFactory
Imports AlbeTia.clsSMS
Imports System.Text.RegularExpressions
Imports System.Drawing.Imaging


Partial Public Class frmCreateMessageSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


#Region "Methods"

    ''' <summary>
    ''' Applies objEditor's pending state to the selection. Both toolbars are refreshed from
    ''' objEditor first, even when nothing can be applied. The selection is changed only when
    ''' SelectionFont is not Nothing; the RichTextBox returns Nothing for a selection that mixes
    ''' several fonts.
    ''' </summary>
    Private Sub ReflectChangesOnDocument()
        Dim objCustomFont As Font
        Dim objCustomFontStyle As FontStyle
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

            If rtbMessageBody.SelectionFont IsNot Nothing Then

                ' objCustomFont only supplies the FontFamily for the font built further down, and
                ' it is disposed as soon as that font is assigned.
                objCustomFont = New Font(objEditor.ComplexFontName, objEditor.ComplexFontSize, FontStyle.Regular)

                ' objCustomFontStyle starts as FontStyle.Regular (zero), so the Or chain builds
                ' the style from the flags alone. For example, Italic plus Underline without Bold
                ' gives Italic Or Underline.
                If objEditor.ComplexBold Then
                    objCustomFontStyle = FontStyle.Bold
                End If

                If objEditor.ComplexItalic Then
                    objCustomFontStyle = objCustomFontStyle Or FontStyle.Italic
                End If

                If objEditor.StrikeThrough Then
                    objCustomFontStyle = objCustomFontStyle Or FontStyle.Strikeout
                End If
                If objEditor.ComplexUnderLine Then
                    objCustomFontStyle = objCustomFontStyle Or FontStyle.Underline
                End If

                ' The offsets -10 and 3 are the exact values ReflectSelectedTextToEditor tests to
                ' recognise subscript and superscript, so changing one side means changing the
                ' other. Subscript wins when both flags are set.
                If objEditor.SubScript Then
                    rtbMessageBody.SelectionCharOffset = -10
                ElseIf objEditor.SupperScript Then
                    rtbMessageBody.SelectionCharOffset = 3
                Else
                    rtbMessageBody.SelectionCharOffset = 0

                End If
                ' Colours are painted only when the matching flag is set. The highlight-colour
                ' handler sets isHighlightColor just before calling here.
                If objEditor.isFontColor = True Then
                    rtbMessageBody.SelectionColor = objEditor.FontColor

                End If
                If objEditor.isHighlightColor = True Then
                    rtbMessageBody.SelectionBackColor = objEditor.HighlightColor

                End If


                ' Writing SelectedText replaces the span and leaves the caret after it with
                ' nothing selected. The start is saved so the reselect below can cover the
                ' converted text. For example, a selection at 5 of length 3 leaves the caret at 8,
                ' and Select(5, 3) restores it. With no case flag set, SelectionStart does not
                ' move and the selection is kept as it was.
                Dim intCaseSelStart As Integer = rtbMessageBody.SelectionStart
                ' The case flags are tested in the order Lower, Upper, CapitalizeEachWord, Toogle,
                ' and only the first one set is applied.
                If objEditor.Lower Then
                    rtbMessageBody.SelectedText = objEditor.ToLower(rtbMessageBody.SelectedText)
                ElseIf objEditor.Upper Then
                    rtbMessageBody.SelectedText = objEditor.ToUpper(rtbMessageBody.SelectedText)

                ElseIf objEditor.CapitalizeEachWord Then
                    rtbMessageBody.SelectedText = objEditor.ToCapitalize(rtbMessageBody.SelectedText)

                ElseIf objEditor.Toogle Then
                    rtbMessageBody.SelectedText = objEditor.ToToogle(rtbMessageBody.SelectedText)

                End If
                If rtbMessageBody.SelectionStart <> intCaseSelStart Then rtbMessageBody.Select(intCaseSelStart, rtbMessageBody.SelectionStart - intCaseSelStart)

                ' The font is assigned last, after the case replacement and the reselect, so it
                ' covers the converted text and not an empty caret position.
                rtbMessageBody.SelectionFont = New Font(objCustomFont.FontFamily, objEditor.ComplexFontSize, objCustomFontStyle)
                objCustomFont.Dispose()
                ' Reached only after a successful apply. On a mixed-font selection, objEditor
                ' keeps whatever state the calling handler gave it.
                objEditor.FunctionVariablesDefaultValues()
            End If
            rtbMessageBody.Focus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of ReflectChangesOnDocument. It copies the selection's font, character offset and
    ''' colours into objEditor, and clears the four case flags so a later apply does not repeat a
    ''' conversion. It then sets every toolbar control from objEditor. On a mixed-font selection,
    ''' the objEditor values from the previous call are shown unchanged.
    ''' </summary>
    Private Sub ReflectSelectedTextToEditor()
        Try
            If rtbMessageBody.SelectionFont IsNot Nothing Then
                Dim currentFontSize As Integer = CInt(Math.Round(rtbMessageBody.SelectionFont.Size))
                objEditor.ComplexFontName = rtbMessageBody.SelectionFont.Name
                ' Sizes are rounded to whole points with Math.Round's round-half-to-even rule, so
                ' 10.5 becomes 10 and 11.5 becomes 12.
                objEditor.ComplexFontSize = CInt(Math.Round(rtbMessageBody.SelectionFont.Size))
                objEditor.ComplexBold = rtbMessageBody.SelectionFont.Bold
                objEditor.ComplexItalic = rtbMessageBody.SelectionFont.Italic
                objEditor.ComplexUnderLine = rtbMessageBody.SelectionFont.Underline
                objEditor.StrikeThrough = rtbMessageBody.SelectionFont.Strikeout
                ' Only the exact offsets -10 and 3 count as subscript and superscript; any other
                ' non-zero offset sets neither flag.
                objEditor.SubScript = If(rtbMessageBody.SelectionCharOffset = -10, True, False)
                objEditor.SupperScript = If(rtbMessageBody.SelectionCharOffset = 3, True, False)
                objEditor.FontColor = rtbMessageBody.SelectionColor
                objEditor.HighlightColor = rtbMessageBody.SelectionBackColor
            End If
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
            ' When the selection's back colour equals RGB(255, 220, 0), the two highlight pickers
            ' keep the colour they already show.
            If objEditor.HighlightColor <> ColorTranslator.FromOle(RGB(255, 220, 0)) Then
                btnTextHighlightColor.SelectedColor = objEditor.HighlightColor
                btnTextFormatTextHighlightColor.SelectedColor = objEditor.HighlightColor
            End If

            ' Left and Right alignment also set the LTR and RTL direction buttons in both
            ' toolbars. Center changes only the align buttons, so the direction buttons keep their
            ' last state.
            If rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left Then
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
            ElseIf rtbMessageBody.SelectionAlignment = HorizontalAlignment.Right Then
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

            ElseIf rtbMessageBody.SelectionAlignment = HorizontalAlignment.Center Then
                btnAlignCenter.Checked = True
                btnAlignLeft.Checked = False
                btnAlignRight.Checked = False
                btnTextFormatAlignCenter.Checked = True
                btnTextFormatAlignLeft.Checked = False
                btnTextFormatAlignRight.Checked = False
            End If

            If rtbMessageBody.SelectionBullet Then
                btnBullets.Checked = True
            Else
                btnBullets.Checked = False
            End If

            ' Numbering is detected from the text, not from a paragraph property. The current line
            ' runs from its first character to the first character of the next line. When there is
            ' no next line, GetFirstCharIndexFromLine returns -1 and the line runs to the end of
            ' the text.
            Dim index As Integer = Me.rtbMessageBody.GetFirstCharIndexOfCurrentLine()
            Dim line As Integer = Me.rtbMessageBody.GetLineFromCharIndex(index)
            Dim startCurrentLine As Integer = Me.rtbMessageBody.GetFirstCharIndexFromLine(line + 1)
            Dim match As System.Text.RegularExpressions.Match
            If (startCurrentLine < 0) Then
                ' The pattern is unanchored and its dots are unescaped, so a digit 1-9, then any
                ' character, then a space, anywhere on the line counts as a match. "3. Item", "4)
                ' x" and "12. Step" (through its "2. ") all check btnNumbering.
                match = System.Text.RegularExpressions.Regex.Match(Me.rtbMessageBody.Text.Substring(index), "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)")
            Else
                match = System.Text.RegularExpressions.Regex.Match(Me.rtbMessageBody.Text.Substring(index, startCurrentLine - index), "[1-9]. |[1-9][0-9]. ([A-Za-z0-9\-]+)")
            End If


            If match.Length > 0 Then
                btnNumbering.Checked = True
            Else
                btnNumbering.Checked = False
            End If
            rtbMessageBody.Focus()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the six alignment buttons (main and text format) and then flips btn. For one of those
    ''' six, the result is that button alone checked; any other button is only inverted. btn must be a
    ''' KryptonCheckButton, otherwise the cast fails and code 8 is logged.
    ''' </summary>
    Private Sub CheckAlignButton(ByVal btn As Object)
        Try
            btnAlignLeft.Checked = False
            btnAlignRight.Checked = False
            btnAlignCenter.Checked = False
            btnTextFormatAlignLeft.Checked = False
            btnTextFormatAlignRight.Checked = False
            btnTextFormatAlignCenter.Checked = False
            CType(btn, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Checked = Not CType(btn, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Checked
        Catch ex As Exception
            objEx.DoMyExceptionEvent("8:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Find-and-replace over rtbMessageBody. The Boolean ReplaceAll selects the mode: Case True
    ''' loops, and Case 0 matches False because VB converts False to 0. MatchCase and WholeWord map
    ''' onto RichTextBoxFinds flags, and with both off the plain Find(String) overload is used.
    ''' </summary>
    Sub ReplaceAll(ByVal FindText As String, ByVal ReplaceText As String, ByVal ReplaceAll As Boolean, ByVal MatchCase As Boolean, ByVal WholeWord As Boolean, Optional ByVal bolShowMessage As Boolean = True)
        Try
            Select Case ReplaceAll
                Case True 'replace all mode
                    Dim i As Integer
                    ' The selection is collapsed first so the SelectionLength test reflects only
                    ' what Find selects. Each Find overload used here searches the whole text from
                    ' the start, so every pass takes the first remaining occurrence. After a
                    ' replacement the caret sits behind the new text with length 0, and a failed
                    ' Find leaves that length at 0, which ends the loop.
                    rtbMessageBody.SelectionLength = 0
                    ' The upper bound is read once, when the loop starts, so at most TextLength +
                    ' 1 replacements run. This count is what stops the loop when ReplaceText
                    ' contains FindText. For example, replacing "a" with "aa" in "a" makes two
                    ' passes and gives "aaa".
                    For i = 0 To rtbMessageBody.TextLength
                        If MatchCase Then
                            If WholeWord Then
                                rtbMessageBody.Find(FindText, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
                            Else
                                rtbMessageBody.Find(FindText, RichTextBoxFinds.MatchCase)
                            End If
                        Else
                            If WholeWord Then
                                rtbMessageBody.Find(FindText, RichTextBoxFinds.WholeWord)
                            Else
                                ' An exception from the plain Find is swallowed here. The
                                ' selection then stays at length 0 and the loop exits on the next
                                ' test.
                                Try


                                    rtbMessageBody.Find(FindText)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        If rtbMessageBody.SelectionLength = 0 Then
                            Exit For
                        Else
                            rtbMessageBody.SelectedText = ReplaceText
                        End If

                    Next
                ' Single replace: only the first occurrence in the whole text is replaced,
                ' wherever the caret was, because Find starts from the beginning.
                Case 0 'replace mode
                    rtbMessageBody.SelectionLength = 0
                    If MatchCase Then
                        If WholeWord Then
                            rtbMessageBody.Find(FindText, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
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
                    ' SelectionLength is converted to Boolean, so any non-zero length means Find
                    ' selected a match.
                    If rtbMessageBody.SelectionLength Then
                        rtbMessageBody.SelectedText = ReplaceText
                    End If
            End Select
        Catch ex As Exception
            objEx.DoMyExceptionEvent("9:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Both passes call ReplaceAll in replace-all mode with case and whole-word matching off, so
    ''' each one goes through the plain Find overload.
    ''' </summary>
    Private Sub AddPargtaphmark()
        Try
            ' Two passes are needed, because replacing the CR directly with the pilcrow and a CR
            ' would let the next search find the same CR again. ChrW(&HE000), a private-use
            ' character that no key types, stands in for the CR first, and the second pass turns
            ' it back: "a" CR "b" ends as "a¶" CR "b".
            ReplaceAll(vbCr, Convert.ToChar(182).ToString + ChrW(&HE000), True, False, False, False)
            ReplaceAll(ChrW(&HE000), vbCr, True, False, False, False)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("10:" + ex.Message)
        End Try
    End Sub
    Private Sub RemovePargtaphmark()
        Try

            ' Deletes every ¶ in the text, whether typed or added by AddPargtaphmark. The CRs
            ' those marks preceded are not touched, so line breaks survive.
            ReplaceAll(Convert.ToChar(182).ToString, String.Empty, True, False, False, False)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" + ex.Message)
        End Try
    End Sub


#End Region

#Region "Format tag events"
    ''' <summary>
    ''' The bold, italic and underline handlers, main and TextFormat, share one shape. Each copies
    ''' its own button's Checked state into objEditor, and ReflectChangesOnDocument then applies it
    ''' and sets the twin button to match.
    ''' </summary>
    Private Sub btnBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBold.Click

        Try
            objEditor.ComplexBold = btnBold.Checked
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("12:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatBold.Click

        Try
            objEditor.ComplexBold = btnTextFormatBold.Checked
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("13:" + ex.Message)
        End Try
    End Sub
    Private Sub btnItalic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnItalic.Click

        Try
            objEditor.ComplexItalic = btnItalic.Checked
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("14:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatItalic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatItalic.Click

        Try
            objEditor.ComplexItalic = btnTextFormatItalic.Checked
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("15:" + ex.Message)
        End Try
    End Sub
    Private Sub btnUnderLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnderLine.Click

        Try
            objEditor.ComplexUnderLine = btnUnderLine.Checked
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatUnderLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatUnderLine.Click

        Try
            objEditor.ComplexUnderLine = btnTextFormatUnderLine.Checked
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("17:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Left is applied whether Checked reads True or False after the click. Only a checked button
    ''' calls CheckAlignButton, so clicking a Left button that was already checked keeps Left
    ''' alignment with no align button checked.
    ''' </summary>
    Private Sub btnAlignLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAlignLeft.Click

        Try
            rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
            If btnAlignLeft.Checked Then
                CheckAlignButton(sender)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("18:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatAlignLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatAlignLeft.Click

        Try
            rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
            If btnTextFormatAlignLeft.Checked Then
                CheckAlignButton(sender)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("19:" + ex.Message)
        End Try
    End Sub
    Private Sub btnAlignCenter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAlignCenter.Click
        Try


            ' Center is set first and undone when the button reads unchecked. Alignment then falls
            ' back to Left, and CheckAlignButton(btnAlignLeft) leaves the main Left button as the
            ' only checked align button. The Right handlers and the TextFormat twins use the same
            ' fallback, and they too check the main btnAlignLeft.
            rtbMessageBody.SelectionAlignment = HorizontalAlignment.Center
            If btnAlignCenter.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("20:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatAlignCenter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatAlignCenter.Click
        Try


            rtbMessageBody.SelectionAlignment = HorizontalAlignment.Center
            If btnTextFormatAlignCenter.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("21:" + ex.Message)
        End Try
    End Sub
    Private Sub btnAlignRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAlignRight.Click
        Try


            rtbMessageBody.SelectionAlignment = HorizontalAlignment.Right
            If btnAlignRight.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("22:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatAlignRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatAlignRight.Click
        Try


            rtbMessageBody.SelectionAlignment = HorizontalAlignment.Right
            If btnTextFormatAlignRight.Checked Then
                CheckAlignButton(sender)
            Else
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
                CheckAlignButton(btnAlignLeft)
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("23:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Handles clause; in this file it runs only through btnTextFormatDecreaseIndent_Click.
    ''' The new SelectionIndent comes from objEditor's running Indent value, not from the
    ''' selection's current indent.
    ''' </summary>
    Private Sub btnDecreaseIndent_Click(ByVal sender As Object, ByVal e As EventArgs)

        Try
            objEditor.DecreaseIndent()
            rtbMessageBody.SelectionIndent = objEditor.Indent

        Catch ex As Exception
            objEx.DoMyExceptionEvent("24:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatDecreaseIndent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatDecreaseIndent.Click

        Try
            btnDecreaseIndent_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("25:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of btnDecreaseIndent_Click, also without a Handles clause. It calls
    ''' objEditor.IncreaseIndent and copies objEditor.Indent to the selection.
    ''' </summary>
    Private Sub btnIncreaseIndent_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            objEditor.IncreaseIndent()
            rtbMessageBody.SelectionIndent = objEditor.Indent


        Catch ex As Exception
            objEx.DoMyExceptionEvent("26:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatIncreaseIndent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatIncreaseIndent.Click
        Try
            btnIncreaseIndent_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("27:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The direction buttons act as a radio pair across both toolbars. Checking RTL right-aligns
    ''' the selection and clears both LTR buttons. A click that would uncheck RTL instead re-checks
    ''' both RTL buttons, so direction cannot be switched off. The align buttons are not updated
    ''' here.
    ''' </summary>
    Private Sub btnRtlDirection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRtlDirection.Click

        Try
            If btnRtlDirection.Checked Then
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Right
                btnLtrDirection.Checked = False
                btnTextFormatLtrDirection.Checked = False
            Else
                btnRtlDirection.Checked = True
                btnTextFormatRtlDirection.Checked = True
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("28:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same behaviour as btnRtlDirection_Click, driven by the TextFormat button's Checked state.
    ''' </summary>
    Private Sub btnTextFormatRtlDirection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatRtlDirection.Click

        Try
            If btnTextFormatRtlDirection.Checked Then
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Right
                btnLtrDirection.Checked = False
                btnTextFormatLtrDirection.Checked = False
            Else
                btnRtlDirection.Checked = True
                btnTextFormatRtlDirection.Checked = True
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("29:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' LTR counterpart: it left-aligns the selection and clears both RTL buttons, and a click that
    ''' would uncheck LTR re-checks both LTR buttons.
    ''' </summary>
    Private Sub btnLtrDirection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLtrDirection.Click

        Try
            If btnLtrDirection.Checked Then
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
                btnRtlDirection.Checked = False
                btnTextFormatRtlDirection.Checked = False
            Else
                btnLtrDirection.Checked = True
                btnTextFormatLtrDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("30:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatLtrDirection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatLtrDirection.Click

        Try
            If btnTextFormatLtrDirection.Checked Then
                rtbMessageBody.SelectionAlignment = HorizontalAlignment.Left
                btnRtlDirection.Checked = False
                btnTextFormatRtlDirection.Checked = False
            Else
                btnLtrDirection.Checked = True
                btnTextFormatLtrDirection.Checked = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("31:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Turning bullets on clears btnNumbering, but any numbering already typed stays in the text.
    ''' ReflectSelectedTextToEditor then resyncs every control from the selection. That re-detects
    ''' numbering from the line text, so it can check btnNumbering again.
    ''' </summary>
    Private Sub btnBullets_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBullets.Click

        Try
            If btnBullets.Checked Then
                rtbMessageBody.SelectionBullet = True
                btnNumbering.Checked = False

            Else
                rtbMessageBody.SelectionBullet = False
            End If
            ReflectSelectedTextToEditor()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("32:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Delegates to btnBullets_Click, which reads btnBullets.Checked, not this button's own state.
    ''' </summary>
    Private Sub btnTextFormatBullets_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatBullets.Click

        Try
            btnBullets_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("33:" + ex.Message)
        End Try
    End Sub
#End Region

#Region "Clipboard events"
    ''' <summary>
    ''' Cut and Copy enable the paste button in both toolbars. Pasting itself is left to
    ''' RichTextBox.Paste with whatever the clipboard holds.
    ''' </summary>
    Private Sub btnCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCut.Click
        Try
            rtbMessageBody.Cut()
            btnPaste.Enabled = True
            btnTextFormatClipboardPaste.Enabled = True
        Catch ex As Exception
            objEx.DoMyExceptionEvent("34:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each TextFormat clipboard handler forwards to the matching main handler, so both toolbars
    ''' share one code path.
    ''' </summary>
    Private Sub btnTextFormatClipboardCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatClipboardCut.Click
        Try
            btnCut_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("35:" + ex.Message)
        End Try
    End Sub
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click

        Try
            rtbMessageBody.Copy()
            btnPaste.Enabled = True
            btnTextFormatClipboardPaste.Enabled = True
        Catch ex As Exception
            objEx.DoMyExceptionEvent("36:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatClipboardCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatClipboardCopy.Click
        Try

            btnCopy_Click(sender, e)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("37:" + ex.Message)
        End Try
    End Sub
    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste.Click

        Try
            rtbMessageBody.Paste()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("38:" + ex.Message)
        End Try
    End Sub
    Private Sub btnTextFormatClipboardPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFormatClipboardPaste.Click

        Try
            btnPaste_Click(sender, e)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("39:" + ex.Message)
        End Try
    End Sub

#End Region
#Region "Change Format Font Color"

    ''' <summary>
    ''' One handler serves both highlight pickers. Setting isHighlightColor is what makes
    ''' ReflectChangesOnDocument paint SelectionBackColor, and that call also sets both pickers to
    ''' the chosen colour, keeping the pair in step.
    ''' </summary>
    Private Sub btnTextHighlightColor_SelectedColorChanged(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles btnTextHighlightColor.SelectedColorChanged, btnTextFormatTextHighlightColor.SelectedColorChanged

        Try
            objEditor.HighlightColor = e.Color

            objEditor.isHighlightColor = True
            ReflectChangesOnDocument()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("40:" + ex.Message)
        End Try
    End Sub
#End Region
End Class
