' Composes a simulated email message that can be new, a reply, a forward, or a stored draft being
' updated (Update), with the mode fixed by the constructor in TempMessageState. FillMessage reads
' one stored message through GetOneMessage(intMessageID), lists its attachment file names and
' pre-fills the body. Formatting handlers write the wanted values into objEditor and then call
' ReflectChangesOnDocument, while selection changes push the selection's format back to the
' toolbars. Send passes the fields and the semicolon-joined strAttachment to SendOutlookMessage.
' Every handler catches its exceptions and reports them through objEx, with a number prefix unique
' to that handler.
Imports System.Net.Mail
Imports System.Net.Mime
Partial Public Class frmCreateMessageSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lstViewAttach As System.Windows.Forms.ListView

    Private WithEvents btnCut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCopy As ComponentFactory.Krypton.Toolkit.KryptonButton

    Private objEx As UnhandledExceptionRegister.cls_Exception
    ''' <summary>
    ''' Full attachment paths joined by ";" and ending with ";" once FillMessage has set it; the
    ''' attach, remove and send helpers all receive this same field.
    ''' </summary>
    Private strAttachment As String
    ''' <summary>
    ''' Set once in the constructor; it decides whether FillMessage runs from the constructor or
    ''' from Load, and which of its branches runs.
    ''' </summary>
    Private TempMessageState As eMessageState

    ''' <summary>
    ''' Holds the pending format values that the handlers set before calling
    ''' ReflectChangesOnDocument; its CopyFormat flag changes what a selection change does.
    ''' </summary>
    Private objEditor As clsSimFont

    Private Sub rtbMessageBody_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMessageBody.SelectionChanged
        Try
            ' In copy-format mode a new selection receives the stored format; otherwise the
            ' toolbars follow the selection, and Cut and Copy are enabled only while some text is
            ' selected.
            If objEditor.CopyFormat = False Then
                Call ReflectSelectedTextToEditor()
                If rtbMessageBody.SelectionLength > 0 Then
                    btnCut.Enabled = True
                    btnCopy.Enabled = True
                Else
                    btnCut.Enabled = False
                    btnCopy.Enabled = False
                End If
            Else
                Call ReflectChangesOnDocument()
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("75:" & ex.Message)
        End Try
    End Sub


    Private Sub SetSizeOfMe()
        Try
            Dim intx As Integer
            ' The form is centred horizontally and pinned to the top edge; e.g. screen 1921 and
            ' form 800 gives 1121 / 2 = 560.5, which rounds to 560 when stored in the Integer.
            intx = (My.Computer.Screen.Bounds.Width - Me.Width) / 2
            Me.Location = New Point(intx, 0)
            ' The height leaves room for frmExams plus 30 pixels; e.g. 1080 - 200 - 30 = 850.
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
        Catch ex As Exception
            objEx.DoMyExceptionEvent("76:" & ex.Message)
        End Try
    End Sub

    Private Sub btnReviewSpelling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReviewSpelling.Click
        ' A body that is empty or only whitespace gets a message, and Word is never started.
        If String.IsNullOrEmpty(rtbMessageBody.Text) Or (rtbMessageBody.Text.Trim = "") Then
            MsgBox("لا يوجد محتوى للتدقيق")
            Exit Sub
        End If

        Call SpellDicWord()
    End Sub

    Public Sub SpellDicWord()
        ' A failing Word call jumps to SpellFailed, which closes Word and reports the error instead
        ' of the completion message.
        On Error GoTo SpellFailed
        Dim wordApp, wordDoc As Object
        ' Word is driven late-bound through COM, so these calls are resolved at run time and fail
        ' only when they run.
        wordApp = CreateObject("Word.Application")

        wordApp.Visible = False 'Keeps Word from being Visible
        wordDoc = wordApp.Documents.Add

        ' Only the plain text is copied into the hidden document, so Word checks the words without
        ' the rich-text formatting.
        wordDoc.Range.Text = rtbMessageBody.Text

        wordDoc.Activate()
        wordDoc.CheckSpelling()

        Dim TrimChars As Char() = {Chr(13), Chr(10)} 'equals ControlChars.CrLf
        Dim rtfText As String = rtbMessageBody.Text
        ' Word's range text ends with a paragraph mark, so CR and LF are trimmed from both ends
        ' before the corrected text replaces the body.
        Me.rtbMessageBody.Text = wordDoc.Range.Text.Trim(TrimChars)
        wordDoc.Close(SaveChanges:=False)
        wordApp.Quit()
        ' The completion message follows the candidate's language setting.
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            MessageBox.Show(".تم الإنتهاء من التدقيق", "التدقيق الإملائي", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("The spelling check is complete.", "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Exit Sub
SpellFailed:
        Dim strSpellError As String = Err.Description
        ' Resume clears the pending error before cleanup, and Resume Next lets a failing Quit
        ' still reach the error message.
        Resume SpellQuit
SpellQuit:
        On Error Resume Next
        If wordApp IsNot Nothing Then wordApp.Quit(SaveChanges:=False)
        MessageBox.Show(strSpellError, "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Public Sub FillMessage()
        ' An Update draft restores To, Subject and body; any other mode with a message id quotes
        ' the original body under a header.
        If TempMessageState = eMessageState.Update Then
            Dim dTable As DataTable = GetOneMessage(intMessageID)
            ' Row 0 is read without a count check, so the table is expected to contain the
            ' message's row.
            If dTable.Rows(0)("msgAttachment") Is DBNull.Value = False Then
                strAttachment = dTable.Rows(0)("msgAttachment")
                ' The trailing ";" is dropped before Split so no empty entry is made; e.g.
                ' "C:\a\x.txt;D:\y.doc;" lists "x.txt" and "y.doc", and the field again ends with
                ' ";".
                If strAttachment.EndsWith(";") Then strAttachment = strAttachment.Remove(strAttachment.Length - 1, 1)
                Dim strAttach() As String = strAttachment.Split(";")
                For i As Integer = 0 To strAttach.Length - 1
                    Dim str() As String = strAttach(i).Split("\")
                    ' Only the part after the last "\" is shown, so the list holds file names
                    ' while strAttachment keeps the full paths.
                    lstViewAttach.Items.Add(str(str.Length - 1)).ImageIndex = 0
                Next
                strAttachment = strAttachment + ";"
            End If

            ' When msgBody is null, To and Subject are left empty as well.
            If dTable.Rows(0)("msgBody") Is DBNull.Value = False Then

                txtTo.Text = CheckNullToStr(dTable.Rows(0)("msgTo"))
                txtSubject.Text = CheckNullToStr(dTable.Rows(0)("msgSubject"))
                ' The vbCrLf puts the restored body below one empty line.
                rtbMessageBody.Text = CheckNullToStr(vbCrLf & dTable.Rows(0)("msgBody"))


            End If
        Else
            ' An id of 0 means no original message, so a reply or forward with no id starts out
            ' empty.
            If intMessageID <> 0 Then

                Dim dTable As DataTable = GetOneMessage(intMessageID)
                If dTable.Rows(0)("msgAttachment") Is DBNull.Value = False Then
                    strAttachment = dTable.Rows(0)("msgAttachment")
                    If strAttachment.EndsWith(";") Then strAttachment = strAttachment.Remove(strAttachment.Length - 1, 1)
                    Dim strAttach() As String = strAttachment.Split(";")
                    For i As Integer = 0 To strAttach.Length - 1
                        Dim str() As String = strAttach(i).Split("\")
                        lstViewAttach.Items.Add(str(str.Length - 1)).ImageIndex = 0
                    Next
                    strAttachment = strAttachment + ";"
                End If

                If dTable.Rows(0)("msgBody") Is DBNull.Value = False Then
                    ' The English header is preceded by three carriage returns; the Arabic header
                    ' replaces the whole string, so it has none of them.
                    Dim str As String = vbCr + vbCr + vbCr + " --Original Message --" + vbCrLf
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        str = "-- الرسالة الأصلية  --" + vbCrLf
                    End If
                    rtbMessageBody.Text = str & dTable.Rows(0)("msgBody")
                End If
            End If
        End If

    End Sub

#Region " Constructor, Load, Send, address book, attachments and font buttons "

    ''' <summary>
    ''' The mode is fixed at construction. A draft (Update) is filled and shown here, as its caller only creates the
    ''' form; a reply or forward is filled in Load, after its caller has set To and Subject.
    ''' </summary>
    Public Sub New(ByVal MessageState As eMessageState)
        InitializeComponent()
        objEx = New UnhandledExceptionRegister.cls_Exception
        objEditor = New clsSimFont(Nothing, Nothing)
        TempMessageState = MessageState
        If TempMessageState = eMessageState.Update Then
            FillMessage()
            Me.Show()
        End If
    End Sub

    Private Sub frmCreateMessageSimulator_En_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetSizeOfMe()
            ' Clipboard.GetText returns an empty string when the clipboard holds no text, so the
            ' paste buttons start disabled.
            If My.Computer.Clipboard.GetText = "" Then
                btnPaste.Enabled = False
                btnTextFormatClipboardPaste.Enabled = False
            End If
            ' Update was already filled in the constructor, so only Reply and Forwared are filled
            ' here, which avoids filling a draft twice.
            If TempMessageState = eMessageState.Reply OrElse TempMessageState = eMessageState.Forwared Then FillMessage()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    Private Sub tmrClipboard_Tick(sender As Object, e As EventArgs) Handles tmrClipboard.Tick
        Try
            ' The buttons are disabled only when the clipboard is empty, the body has no focus and text is selected.
            If My.Computer.Clipboard.GetText() = "" And (rtbMessageBody.Focused = False) And (rtbMessageBody.SelectedText <> "") Then
                btnPaste.Enabled = False
                btnTextFormatClipboardPaste.Enabled = False
                btnCopy.Enabled = False
                btnTextFormatClipboardCopy.Enabled = False
                btnCut.Enabled = False
                btnTextFormatClipboardCut.Enabled = False
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("73:" & ex.Message)
        End Try
    End Sub

    ''' <summary>In copy-format mode, the stored format goes onto the selection the mouse made, then the toolbars show it.</summary>
    Private Sub rtbMessageBody_MouseCaptureChanged(sender As Object, e As EventArgs) Handles rtbMessageBody.MouseCaptureChanged
        Try
            If objEditor.CopyFormat Then
                ReflectChangesOnDocument()
                ReflectSelectedTextToEditor()
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("74:" & ex.Message)
        End Try
    End Sub

    ''' <summary>Sends the message (SendOutlookMessage): into Sent Items, marking the original of a reply or forward.</summary>
    Private Sub btnSendEmail_Click(sender As Object, e As EventArgs) Handles btnSendEmail.Click
        Try
            ' If sending throws, the form stays open with its contents and the error is reported.
            SendOutlookMessage(TempMessageState, txtTo.Text, txtCc.Text, strAttachment, rtbMessageBody.Text, txtSubject.Text, "Black")
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("77:" & ex.Message)
        End Try
    End Sub

    ''' <summary>The address book adds the chosen addresses to To or Cc.</summary>
    Private Sub btnTo_Click(sender As Object, e As EventArgs) Handles btnTo.Click, btnCc.Click
        Try
            ' One handler serves both buttons, and the sender chooses which text box receives the
            ' addresses.
            AddAddressesFromBook(If(sender Is btnCc, txtCc, txtTo))
        Catch ex As Exception
            objEx.DoMyExceptionEvent("78:" & ex.Message)
        End Try
    End Sub

    Private Sub btnAttachFile_Click(sender As Object, e As EventArgs) Handles btnAttachFile.Click
        Try
            ChooseAttachments(Me, strAttachment, lstViewAttach, strEnglishFolderPath)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("79:" & ex.Message)
        End Try
    End Sub

    ''' <summary>Attaches the file (AttachFile).</summary>
    Friend Sub AddAttachment(ByVal strFile As String)
        AttachFile(strAttachment, lstViewAttach, strFile)
    End Sub

    ''' <summary>Delete removes the selected attachments.</summary>
    Private Sub lstViewAttach_KeyDown(sender As Object, e As KeyEventArgs) Handles lstViewAttach.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then RemoveSelectedAttachments(strAttachment, lstViewAttach)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("80:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both Click and SelectedColorChanged are handled, so a colour is applied both when it is
    ''' picked and when the button is clicked again; the sender supplies the colour for either
    ''' toolbar.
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

    Private Sub btnGrowFont_Click(sender As Object, e As EventArgs) Handles btnGrowFont.Click, btnTextFormatGrowFont.Click
        Try
            ' Growing has no upper limit in this code.
            objEditor.ComplexFontSize += 1
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("83:" & ex.Message)
        End Try
    End Sub

    Private Sub btnShrinkFont_Click(sender As Object, e As EventArgs) Handles btnShrinkFont.Click, btnTextFormatShrinkFont.Click
        Try
            ' The size never goes below 1; at 1 it stays 1 and the current format is still
            ' reapplied.
            If objEditor.ComplexFontSize > 1 Then objEditor.ComplexFontSize -= 1
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("84:" & ex.Message)
        End Try
    End Sub

    Private Sub btnClearFormating_Click(sender As Object, e As EventArgs) Handles btnClearFormating.Click
        Try
            ' RichTextBox.SelectionFont is Nothing when the selection mixes fonts, so clearing is
            ' skipped for such a selection.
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
            ' The checked state the click produced is read first and set again after numbering, so
            ' the button ends in that state; bullets are unchecked because the two cannot both
            ' apply.
            Dim bolNumber As Boolean = btnNumbering.Checked
            btnBullets.Checked = False
            NumberSelectedLines(rtbMessageBody, bolNumber)
            btnNumbering.Checked = bolNumber
        Catch ex As Exception
            objEx.DoMyExceptionEvent("86:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFont_Leave(sender As Object, e As EventArgs) Handles ddlFont.Leave, ddlTextFormatFont.Leave
        Try
            TakeFontName(objEditor, CType(sender, ComboBox).Text)
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("87:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlFont.SelectedIndexChanged, ddlTextFormatFont.SelectedIndexChanged
        Try
            ' The isComplexFontName flag marks the name as a value to apply, alongside the value
            ' itself.
            objEditor.ComplexFontName = CType(sender, ComboBox).Text
            objEditor.isComplexFontName = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("88:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFontSize_Leave(sender As Object, e As EventArgs) Handles ddlFontSize.Leave, ddlTextFormatFontSize.Leave
        Try
            TakeFontSize(objEditor, CType(sender, ComboBox).Text)
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("89:" & ex.Message)
        End Try
    End Sub

    Private Sub ddlFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlFontSize.SelectedIndexChanged, ddlTextFormatFontSize.SelectedIndexChanged
        Try
            ' CInt throws on text that is not a number, which is caught and reported with prefix
            ' 90, so the size stays unchanged.
            objEditor.ComplexFontSize = CInt(CType(sender, ComboBox).Text)
            objEditor.isComplexFontSize = True
            ReflectChangesOnDocument()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("90:" & ex.Message)
        End Try
    End Sub

#End Region

End Class
