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
    Private strAttachment As String
    Private TempMessageState As eMessageState

    Private objEditor As clsSimFont

    ''' <summary>
    ''' With CopyFormat on, a selection change applies the copied format to the selection, and the
    ''' Cut and Copy buttons keep their state. Otherwise they are enabled only while text is
    ''' selected.
    ''' </summary>
    Private Sub rtbMessageBody_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMessageBody.SelectionChanged
        Try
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
            ' Centers the form across the screen width. The division gives a Double that is
            ' rounded into the Integer. For example, a 1920 wide screen and a 1000 wide form give
            ' 460.
            intx = (My.Computer.Screen.Bounds.Width - Me.Width) / 2
            Me.Location = New Point(intx, 0)
            ' Leaves room below for frmExams plus 30 pixels. For example, a 1080 high screen and a
            ' 200 high frmExams give 850.
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
        Catch ex As Exception
            objEx.DoMyExceptionEvent("76:" & ex.Message)
        End Try
    End Sub

    Private Sub btnReviewSpelling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReviewSpelling.Click
        ' A blank or whitespace-only body never starts Word.
        If String.IsNullOrEmpty(rtbMessageBody.Text) Or (rtbMessageBody.Text.Trim = "") Then
            MsgBox("لا يوجد محتوى للتدقيق")
            Exit Sub
        End If

        Call SpellDicWord()
    End Sub

    Public Sub SpellDicWord()
        ' Any failing Word call is skipped and the next statement runs, so no exception leaves
        ' this method.
        On Error Resume Next
        Dim wordApp, wordDoc As Object
        wordApp = CreateObject("Word.Application")

        wordApp.Visible = False 'Keeps Word from being Visible
        wordDoc = wordApp.Documents.Add

        wordDoc.Range.Text = rtbMessageBody.Text

        wordDoc.Activate()
        wordDoc.CheckSpelling()

        Dim TrimChars As Char() = {Chr(13), Chr(10)} 'equals ControlChars.CrLf
        Dim rtfText As String = rtbMessageBody.Text
        ' Trimming CR and LF from both ends drops the paragraph mark that Word's range text ends
        ' with.
        Me.rtbMessageBody.Text = wordDoc.Range.Text.Trim(TrimChars)
        wordDoc.Close(SaveChanges:=False)
        wordApp.Quit()
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            MessageBox.Show(".تم الإنتهاء من التدقيق", "التدقيق الإملائي", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("The spelling check is complete.", "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    Public Sub FillMessage()
        If TempMessageState = eMessageState.Update Then
            Dim dTable As DataTable = GetOneMessage(intMessageID)
            If dTable.Rows(0)("msgAttachment") Is DBNull.Value = False Then
                strAttachment = dTable.Rows(0)("msgAttachment")
                If strAttachment.EndsWith(";") Then strAttachment = strAttachment.Remove(strAttachment.Length - 1, 1)
                Dim strAttach() As String = strAttachment.Split(";")
                For i As Integer = 0 To strAttach.Length - 1
                    ' Only the part after the last "\" is shown.
                    Dim str() As String = strAttach(i).Split("\")
                    lstViewAttach.Items.Add(str(str.Length - 1)).ImageIndex = 0
                Next
                strAttachment = strAttachment + ";"
            End If

            If dTable.Rows(0)("msgBody") Is DBNull.Value = False Then

                txtTo.Text = CheckNullToStr(dTable.Rows(0)("msgTo"))
                txtSubject.Text = CheckNullToStr(dTable.Rows(0)("msgSubject"))
                rtbMessageBody.Text = CheckNullToStr(vbCrLf & dTable.Rows(0)("msgBody"))


            End If
        Else
            ' With no message ID, the form stays empty for a new message.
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
                    ' The English header has three CRs before it. The Arabic header replaces it
                    ' and ends with CrLf.
                    Dim str As String = vbCr + vbCr + vbCr + " --Original Message --"
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        str = "-- الرسالة الأصلية  --" + vbCrLf
                    End If
                    rtbMessageBody.Text = str & dTable.Rows(0)("msgBody")
                End If
            End If
        End If

    End Sub
End Class
