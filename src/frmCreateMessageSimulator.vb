' Drives a ribbon-style message composer that opens either empty, for editing an existing message,
' or pre-filled from another state, chosen by the eMessageState passed to the constructor. The
' constructor stores that state, Load clears or fills the body from it, and FormClosing uses it
' again to decide whether to offer saving. Selecting the File tab enlarges the ribbon navigator
' and swaps an info or print sub-form into tlpMainPage. Info and Print behave like a radio pair
' with the account button. Every handler routes exceptions to objEx with a numeric prefix that
' identifies the handler.
Partial Public Class frmCreateMessageSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Receives the caught exception messages from every handler; each handler prefixes its own
    ''' number ("1:" to "4:") so the source can be told apart.
    ''' </summary>
    Dim objEx As New UnhandledExceptionRegister.cls_Exception()
    ''' <summary>
    ''' Defaults to New, and the constructor overwrites it before Load runs, so Load and FormClosing
    ''' branch on the caller's state.
    ''' </summary>
    Dim TempMessageState As eMessageState = eMessageState.New
    Dim objEditor As New clsSimFont(Nothing, Nothing)

    ''' <summary>
    ''' Passed unchanged to UpdateMessage when the user saves on closing.
    ''' </summary>
    Dim strmsgTextColor As String = "Black"
    Private WithEvents btnTextFormatChangeStyle As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents glTextFormatStyle As ComponentFactory.Krypton.Ribbon.KryptonGallery
    Friend WithEvents imgListStyleBox As System.Windows.Forms.ImageList
    Friend WithEvents pnlTextFormatEdit As System.Windows.Forms.Panel
    Private WithEvents btnTextFormatEdit As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpReviewLanguage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpReviewAudit As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnReviewThesaurus As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewNumberOfWords As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewSpelling As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewResearch As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewLanguage As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnReviewTranslation As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatAlignCenter As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignRight As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignJustify As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatPargraphSpace As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatLtrDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatRtlDirection As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatShading As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatButtomBorder As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatSort As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatParagraphMark As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatAlignLeft As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnTextFormatIncreaseIndent As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnTextFormatBullets As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTextFormatDecreaseIndent As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents imgListIcons As System.Windows.Forms.ImageList
    Friend WithEvents tmrClipboard As System.Windows.Forms.Timer
    Friend WithEvents tlpFileLeftMenu As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnOfficeAccount As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnClose As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnOptions As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnPrint As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnInfo As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnSaveAs As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonSeparator1 As ComponentFactory.Krypton.Toolkit.KryptonSeparator
    Private WithEvents btnSave As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSaveAttachments As ComponentFactory.Krypton.Toolkit.KryptonButton

    Public Sub New(ByVal MessageState As eMessageState)
        InitializeComponent()
        TempMessageState = MessageState
        ' In the Update state the message is filled and the form shown here, which is why Load
        ' does nothing for that state.
        If TempMessageState = eMessageState.Update Then
            FillMessage()
            Me.Show()
        End If

    End Sub

    Private Sub frmCreateMessageSimulator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the Update state asks about saving; forms opened in any other state close without a
        ' prompt.
        If TempMessageState = eMessageState.Update Then
            Dim MyResult As MsgBoxResult
            ' The prompt text and title follow the candidate's language: Arabic if CAN_Language is
            ' Arabic, English otherwise.
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                MyResult = MsgBox("هل تريد الحفظ؟", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "تأكيد")
            Else
                MyResult = MsgBox("Do you want to save?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
            End If
            If MyResult = MsgBoxResult.Yes Then
                Dim strTo As String = txtTo.Text
                ' The folder ID is set to the fixed value 8 in the shared variable before
                ' UpdateMessage reads it.
                intFolderID = 8
                Dim strBody As String = rtbMessageBody.Text
                Dim strSubject As String = txtSubject.Text
                ' Writes back the current recipient, body and subject with the existing message ID
                ' and attachment value, the False flag and the text colour field.
                Call UpdateMessage(intMessageID, strTo, strAttachment, intFolderID, strBody, strSubject, False, strmsgTextColor)
            ElseIf MyResult = MsgBoxResult.No Then
                ' Answering No cancels the normal close and then disposes the form directly,
                ' without calling UpdateMessage.
                e.Cancel = True
                Me.Dispose()
            End If
        End If
    End Sub


    Private Sub frmCreateMessageSimulator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            intFollowUp = 1
            ' Opens on the second page of the navigator rather than the File page.
            tabCtrlMainMenu.SelectedIndex = 1
            Call SetSizeOfMe()
            ' Paste is disabled in both places when the clipboard holds no text.
            If My.Computer.Clipboard.GetText = "" Then
                btnPaste.Enabled = False
                btnTextFormatClipboardPaste.Enabled = False
            End If
            ' New clears the body. Update keeps what the constructor filled in. Any other state
            ' fills the message here instead.
            If TempMessageState = eMessageState.New Then
                rtbMessageBody.Text = ""
            ElseIf TempMessageState = eMessageState.Update Then
                'Do nothing
            Else
                FillMessage()
            End If
            ' Sets a fixed header height after the fields are loaded, overriding the designer
            ' value.
            grpFieldsHeaderMessage.Height = 100
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

#Region "Tab File"
    Private Sub tabCtrlMainMenu_Selected(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs) Handles tabCtrlMainMenu.Selected

        Try
            With CType(sender, ComponentFactory.Krypton.Docking.KryptonDockableNavigator)
                ' The File page is recognised by its Name "tabFile". Any other page shrinks the
                ' navigator back to the fixed ribbon height of 116.
                If CType(.SelectedPage, ComponentFactory.Krypton.Navigator.KryptonPage).Name = "tabFile" Then
                    ' The navigator grows almost to full form height, so the File view covers the
                    ' form; for a 700-pixel form it becomes 660.
                    .Height = Me.Height - 40
                    btnClose.Checked = False
                    btnPrint.Checked = False
                    btnOfficeAccount.Checked = False
                    ' Entering File always shows the info sub-form by calling the Info handler
                    ' directly with the page event arguments.
                    btnInfo_Click(sender, e)

                Else
                    .Height = 116
                End If
                .Refresh()
            End With
        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub

    Private Sub btnInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Try
            ' Clicking toggles the check state, so a click that unchecks Info is undone here,
            ' keeping exactly one of Info, Print and account checked.
            If btnInfo.Checked Then
                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnInfo.Checked = True
            End If
            Dim ICTUserControl1 As New UserControlInfo_SubForm
            ' Walks the controls from index 1 upward, removing and disposing them. The control at
            ' index 0 stays in place and the new sub-form is added after it.
            If tlpMainPage.Controls.Count > 1 Then
                For i = 1 To tlpMainPage.Controls.Count - 1
                    Dim con As New System.Windows.Forms.Control
                    con = tlpMainPage.Controls.Item(i)
                    tlpMainPage.Controls.Remove(con)
                    con.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(ICTUserControl1)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Same radio behaviour as Info: this button stays checked and the other two are
            ' cleared.
            If btnPrint.Checked Then
                btnInfo.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnPrint.Checked = True
            End If
            Dim ICTUserControl As New UserControlPrint_SubForm
            If tlpMainPage.Controls.Count > 1 Then
                For i = 1 To tlpMainPage.Controls.Count - 1
                    Dim con As New System.Windows.Forms.Control
                    con = tlpMainPage.Controls.Item(i)
                    tlpMainPage.Controls.Remove(con)
                    con.Dispose()
                Next
            End If
            tlpMainPage.Controls.Add(ICTUserControl)
            ' The print sub-form is shown with both of its print buttons disabled.
            ICTUserControl.btnUserControlPrint.Enabled = False
            ICTUserControl.btnUserControlPrintOption.Enabled = False
        Catch ex As Exception
            objEx.DoMyExceptionEvent("4:" & ex.Message)
        End Try
    End Sub
#End Region

End Class
