' Shows one stored message in its own window and lets the user reply, forward, delete, save, flag
' it for follow-up or open the File views. The constructor loads every message of the folder,
' finds the requested one, then calls FillMessage to read it into the header, attachment list and
' body, and ShowMe to display it. FillMessage stores the message row in DTmsg, and the reply,
' forward and save handlers read it from there, so they rely on FillMessage having run. Deleting
' and reading a message also refill the main form's list for the same folder.
Imports System.IO
Partial Public Class frmOpenMessageSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Every handler below reports through this object, prefixing the message with its own number
    ''' ("1:" to "17:") so the failing handler can be told apart.
    ''' </summary>
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    ''' <summary>
    ''' Single-row table for the message on screen, set by FillMessage and read later by the reply,
    ''' forward and save handlers.
    ''' </summary>
    Dim DTmsg As DataTable
    ''' <summary>
    ''' Every message of the folder; only used to find the opened message's row index.
    ''' </summary>
    Dim DTALlMessages As DataTable
    ''' <summary>
    ''' Row index of the opened message in DTALlMessages; it stays 0 when no row matches.
    ''' </summary>
    Dim intPosition As Integer

    ''' <summary>
    ''' Folder the message was opened from; used to refill the main list and to choose the DeleteMsg
    ''' flag.
    ''' </summary>
    Dim intFolderID As Integer
    Dim intCurrentMessageID As Integer
    ''' <summary>
    ''' Order matters: the IDs must be stored before FillMessage reads them, and Tag must be set
    ''' before ShowMe compares it with the open forms.
    ''' </summary>
    Public Sub New(ByVal FolderID As Integer, ByVal MessageID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intFolderID = FolderID
        intCurrentMessageID = MessageID
        ' ShowMe uses this Tag to find a window already showing the same message.
        Me.Tag = MessageID
        DTALlMessages = OutlookDB.getMessages(intFolderID)
        ' The loop does not stop at a match, so if the ID appears twice the last matching row
        ' wins.
        For i = 0 To DTALlMessages.Rows.Count - 1
            If DTALlMessages.Rows(i).Item("msgID") = intCurrentMessageID Then
                intPosition = i
            End If
        Next

        ' When no row matched, intPosition is 0, so this switches the form to the folder's first
        ' message; an empty folder makes Rows(0) throw here, inside the constructor.
        intCurrentMessageID = DTALlMessages.Rows(intPosition).Item("msgID")

        FillMessage()


        ShowMe()
    End Sub
    Private Sub frmOpenMessageSimulator_En_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Opens with the page at index 1 selected, not the File page.
            tabCtrlMainMenu.SelectedIndex = 1
            SetSizeOfMe()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try

    End Sub
    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Private WithEvents tabFile As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents pnlHeaderMessage As System.Windows.Forms.Panel
    Friend WithEvents tlpMainPage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbMessageBody As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents lstViewAttachments As System.Windows.Forms.ListView
    Friend WithEvents cmsHomeTagsFollowUp As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Opening the File page stretches the navigator to the form height minus 40, clears the three
    ''' check buttons and shows the Info view; any other page shrinks it back to 116 pixels.
    ''' </summary>
    Private Sub tabCtrlMainMenu_Selected(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs) Handles tabCtrlMainMenu.Selected
        Try
            Dim tabname As ComponentFactory.Krypton.Docking.KryptonDockableNavigator = CType(sender, ComponentFactory.Krypton.Docking.KryptonDockableNavigator)
            If tabname.SelectedPage.Name = "tabFile" Then
                tabname.Height = Me.Height - 40
                btnClose.Checked = False
                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
                ' Passes the navigator as sender; btnInfo_Click ignores both arguments.
                btnInfo_Click(sender, e)
            Else
                tabname.Height = 116

            End If
            tabname.Refresh()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub
    Private Sub FillMessage()
        Try
            ' Runs ReadMsg for this message first, and only then refills the main form's list for
            ' the same folder (second argument 0).
            OutlookDB.ReadMsg(intCurrentMessageID)
            frmOutLookMainSimulator_En.FillMessages(intFolderID, 0)
            Me.txtFrom.Text = ""
            Me.txtTo.Text = ""
            Me.txtSubject.Text = ""
            Me.Text = ""

            Dim strMsgSbubject As String

            DTmsg = OutlookDB.GetOneMessage(intCurrentMessageID)
            ' Header fields get a leading space before the database value.
            Me.txtFrom.Text = " " & DTmsg.Rows(0)("msgFrom")
            Me.txtTo.Text = " " & DTmsg.Rows(0)("msgTo")
            strMsgSbubject = " " & DTmsg.Rows(0)("msgSubject")
            ' Because of the added space, Trim is needed to detect an empty subject: "" becomes "
            ' ", trims to "" and shows "No Subject".
            If strMsgSbubject.Trim = "" Then
                Me.Text = "No Subject"
                Me.txtSubject.Text = "No Subject"
            Else
                Me.Text = strMsgSbubject
                Me.txtSubject.Text = strMsgSbubject
            End If


            ' The attachment field is a semicolon-separated list of paths. For example
            ' "C:\a\b.txt;D:\c.doc;" loses its trailing ";", splits into two paths and lists
            ' "b.txt" and "c.doc".
            If DTmsg.Rows(0)("msgAttachment") IsNot DBNull.Value Then
                Dim strMsgAttachment As String = DTmsg.Rows(0)("msgAttachment")
                If strMsgAttachment.EndsWith(";") Then
                    strMsgAttachment = strMsgAttachment.Remove(strMsgAttachment.Length - 1, 1)

                End If
                Dim lstAttachments() As String = strMsgAttachment.Split(CChar(";"))

                For index = 0 To lstAttachments.Length - 1
                    ' Only the text after the last backslash, the file name, is shown.
                    Dim s() As String = lstAttachments(index).Split(CChar("\"))
                    Me.lstViewAttachments.Items.Add(s(s.Length - 1)).ImageIndex = 0
                Next
                strMsgAttachment = strMsgAttachment & ";"
                ' The header is 137 pixels tall when attachments are listed and 110 without them.
                pnlHeaderMessage.Height = 137
            Else
                pnlHeaderMessage.Height = 110
            End If
            If DTmsg.Rows(0)("msgBody") IsNot DBNull.Value Then
                Me.rtbMessageBody.Text = DTmsg.Rows(0)("msgBody")
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' If another open form already has this message ID as its Tag, that window is activated and
    ''' this one is never shown. Otherwise the form is shown owned by the main form.
    ''' </summary>
    Private Sub ShowMe()
        Try
            For Each frm As Form In System.Windows.Forms.Application.OpenForms
                If Me.Tag = frm.Tag Then
                    frm.Activate()

                    Exit Sub
                End If
            Next
            Me.Show(frmOutLookMainSimulator_En)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("4:" & ex.Message)
        End Try

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnMessage As System.Windows.Forms.Button
    Friend WithEvents tlpFileLeftMenu As System.Windows.Forms.TableLayoutPanel
    Private Sub btnReply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReply.Click
        Try
            ' The reply is addressed to the original sender, and the subject gets a "Re: " prefix,
            ' so "Hello" becomes "Re: Hello".
            Dim frmMessage As New frmCreateMessageSimulator_En(eMessageState.Reply)
            With frmMessage
                .txtTo.Text = .txtTo.Text & "" & DTmsg.Rows(0)("msgFrom")
                .txtSubject.Text = "Re: " & DTmsg.Rows(0)("msgSubject")

                ' Sets bolIsHide to True before the new window is shown.
                bolIsHide = True
                .Show()
            End With

        Catch ex As Exception
            objEx.DoMyExceptionEvent("5:" & ex.Message)
        End Try
    End Sub
    Private Sub btnReplyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplyAll.Click
        Try
            ' Builds the same reply as btnReply_Click: only the original sender is filled in.
            Dim frmMessage As New frmCreateMessageSimulator_En(eMessageState.Reply)
            With frmMessage
                .txtTo.Text = .txtTo.Text & "" & DTmsg.Rows(0)("msgFrom")
                .txtSubject.Text = "Re: " & DTmsg.Rows(0)("msgSubject")

                bolIsHide = True
                .Show()
            End With

        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" & ex.Message)
        End Try

    End Sub
    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        Try
            ' A forward starts in the Forwared state with no recipient, and only the subject gets
            ' a "Fw: " prefix.
            Dim frmMessage As New frmCreateMessageSimulator_En(eMessageState.Forwared)
            With frmMessage
                .txtSubject.Text = "Fw: " & DTmsg.Rows(0)("msgSubject")
                bolIsHide = True
                .Show()
            End With

        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" & ex.Message)
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            ' The confirmation text comes from global key 41.
            If EVVENIXMessage.Show(objGlobalKeys.GetKey(41, EVVENIXLanguage.Nothing), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then
                ' Folder 7 passes True to DeleteMsg and every other folder passes False.
                If intFolderID = 7 Then
                    OutlookDB.DeleteMsg(intCurrentMessageID, True)
                Else
                    OutlookDB.DeleteMsg(intCurrentMessageID, False)
                End If
                frmOutLookMainSimulator_En.FillMessages(intFolderID, 0)

            End If
            ' The window closes whether or not deletion was confirmed.
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("8:" & ex.Message)
        End Try
    End Sub
    Private WithEvents btnOfficeAccount As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnClose As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnOptions As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("9:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The three File-page check buttons act as one group. If a click leaves this button checked,
    ''' the other two are cleared. If the click unchecked it, it is checked again, so a second click
    ''' cannot leave no view selected.
    ''' </summary>
    Private Sub btnInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Try
            If btnInfo.Checked Then

                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnInfo.Checked = True
            End If
            tlpMainPage.Dock = DockStyle.Fill
            Dim UserControlInfo_SubForm As New UserControlInfo_SubForm
            If tlpMainPage.Controls.Count > 1 Then
                ' The loop starts at index 1, so the control at index 0 of tlpMainPage is never
                ' removed.
                For index = 1 To tlpMainPage.Controls.Count - 1
                    Dim c As New Control
                    c = tlpMainPage.Controls.Item(index)

                    tlpMainPage.Controls.Remove(c)
                Next
            End If
            ' A new view instance is created on every click and added after the removal.
            tlpMainPage.Controls.Add(UserControlInfo_SubForm)

            UserControlInfo_SubForm.Dock = DockStyle.Fill
        Catch ex As Exception
            objEx.DoMyExceptionEvent("10:" & ex.Message)
        End Try
    End Sub
    Private WithEvents btnPrint As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    ''' <summary>
    ''' Keeps the same three-button grouping as btnInfo_Click, then puts a new print view into
    ''' tlpMainPage.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try

            If btnPrint.Checked Then

                btnInfo.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnPrint.Checked = True
            End If
            Dim UserControlPrint_SubForm As New UserControlPrint_SubForm_En
            If tlpMainPage.Controls.Count > 1 Then
                For index = 1 To tlpMainPage.Controls.Count - 1
                    Dim c As New Control
                    c = tlpMainPage.Controls.Item(index)

                    tlpMainPage.Controls.Remove(c)
                Next
            End If
            tlpMainPage.Controls.Add(UserControlPrint_SubForm)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the same three-button grouping, then puts a new instructions view into tlpMainPage.
    ''' </summary>
    Private Sub btnOfficeAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfficeAccount.Click
        Try
            If btnOfficeAccount.Checked Then

                btnInfo.Checked = False
                btnPrint.Checked = False
            Else
                btnOfficeAccount.Checked = True
            End If
            Dim UserControlInstructions_SubForm As New UserControlInstructions_SubForm_En
            If tlpMainPage.Controls.Count > 1 Then
                For index = 1 To tlpMainPage.Controls.Count - 1
                    Dim c As New Control
                    c = tlpMainPage.Controls.Item(index)

                    tlpMainPage.Controls.Remove(c)
                Next
            End If
            tlpMainPage.Controls.Add(UserControlInstructions_SubForm)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("12:" & ex.Message)
        End Try

    End Sub
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Only the first selected item, checked in order, is used. Items 0 to 5 and 9 map to a
    ''' FollowUpMessage value and a FollowUpStatus code: 0→6, 1→7, 2→8, 3→8, 4→6, 5→6 and 9→3
    ''' (clear). Items 6 to 8 change nothing.
    ''' </summary>
    Private Sub cmsHomeTagsFollowUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsHomeTagsFollowUp.Click
        Try
            If cmsHomeTagsFollowUp.Items(0).Selected Then
                intFollowUp = FollowUpMessage.FollowUpToday
                frmOutLookMainSimulator_En.FollowUpStatus(6, 0)

            ElseIf cmsHomeTagsFollowUp.Items(1).Selected Then
                intFollowUp = FollowUpMessage.FollowUpTomorow
                frmOutLookMainSimulator_En.FollowUpStatus(7, 0)

            ElseIf cmsHomeTagsFollowUp.Items(2).Selected Then
                intFollowUp = FollowUpMessage.FollowUpThisWeek
                frmOutLookMainSimulator_En.FollowUpStatus(8, 0)

            ElseIf cmsHomeTagsFollowUp.Items(3).Selected Then
                intFollowUp = FollowUpMessage.FollowUpNextWeek
                frmOutLookMainSimulator_En.FollowUpStatus(8, 0)

            ElseIf cmsHomeTagsFollowUp.Items(4).Selected Then
                intFollowUp = FollowUpMessage.FollowUpWithoutDate
                frmOutLookMainSimulator_En.FollowUpStatus(6, 0)

            ElseIf cmsHomeTagsFollowUp.Items(5).Selected Then
                intFollowUp = FollowUpMessage.FollowUpSpecial
                frmOutLookMainSimulator_En.FollowUpStatus(6, 0)

            ElseIf cmsHomeTagsFollowUp.Items(9).Selected Then
                intFollowUp = FollowUpMessage.FollowUpClear
                frmOutLookMainSimulator_En.FollowUpStatus(3, 0)

            End If
            ' The main form's buttons are rebuilt after every click, even when no item was
            ' selected.
            frmOutLookMainSimulator_En.CreateToolsCalendarEmailsButtons()

        Catch ex As Exception
            objEx.DoMyExceptionEvent("13:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Highlights the menu item that matches the message's stored follow-up value. The check for ID
    ''' 0 avoids a lookup when no message is set.
    ''' </summary>
    Private Sub cmsHomeTagsFollowUp_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsHomeTagsFollowUp.Opened
        Try
            If intCurrentMessageID = 0 Then Exit Sub
            Dim DT As DataTable = OutlookDB.GetOneMessage(intCurrentMessageID)
            If DT.Rows(0)("msgfollowup_ID") IsNot DBNull.Value Then
                Select Case DT.Rows(0)("msgfollowup_ID")

                    ' A cleared follow-up, like a null value, leaves no item selected.
                    Case FollowUpMessage.FollowUpClear

                    Case FollowUpMessage.FollowUpToday
                        cmsHomeTagsFollowUp.Items(0).Select()

                    Case FollowUpMessage.FollowUpTomorow
                        cmsHomeTagsFollowUp.Items(1).Select()

                    Case FollowUpMessage.FollowUpThisWeek
                        cmsHomeTagsFollowUp.Items(2).Select()

                    Case FollowUpMessage.FollowUpNextWeek
                        cmsHomeTagsFollowUp.Items(3).Select()

                    Case FollowUpMessage.FollowUpWithoutDate
                        cmsHomeTagsFollowUp.Items(4).Select()

                    Case FollowUpMessage.FollowUpSpecial
                        cmsHomeTagsFollowUp.Items(5).Select()

                End Select

            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("14:" & ex.Message)
        End Try
    End Sub
    Private Sub SetSizeOfMe()
        Try
            ' Centres the form horizontally at the top of the screen. For a 1920-pixel screen and
            ' a 1000-pixel form, x is (1920 − 1000) / 2 = 460. The "/" gives a Double that is
            ' rounded when stored in an Integer.
            Dim localX As Integer = (My.Computer.Screen.Bounds.Width - Me.Width) / 2
            Me.Location = New Point(localX, 0)
            ' The height leaves room for frmExams plus a 30-pixel margin.
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30

        Catch ex As Exception
            objEx.DoMyExceptionEvent("15:" & ex.Message)
        End Try
    End Sub
    Private WithEvents btnInfo As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnSaveAs As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' Nothing happens if the dialog is cancelled. On OK, PrintMsg runs for the message first, and
    ''' then the body is saved as text.
    ''' </summary>
    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click
        Try


            Dim saveFileDialog1 As New SaveFileDialog()
            saveFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            saveFileDialog1.FilterIndex = 1
            saveFileDialog1.RestoreDirectory = True
            Dim fs As Stream

            If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                OutlookDB.PrintMsg(intCurrentMessageID)

                ' OpenFile creates or truncates the chosen file; the message's text is written to it.
                fs = saveFileDialog1.OpenFile()

                If Not fs Is Nothing Then
                    ' The stream is closed first so WriteAllText can open the same file. Passing
                    ' False overwrites it with the body instead of appending.
                    fs.Close()
                    My.Computer.FileSystem.WriteAllText(saveFileDialog1.FileName, "" & DTmsg.Rows(0)("msgBody"), False)
                End If
            End If


        Catch ex As Exception
            objEx.DoMyExceptionEvent("16:" & ex.Message)
        End Try
    End Sub
    Private WithEvents btnSaveAttachments As ComponentFactory.Krypton.Toolkit.KryptonButton

    Private Sub lstViewAttachments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewAttachments.DoubleClick

        Try
            ' The suggested file name is that of the double-clicked attachment.
            If lstViewAttachments.SelectedItems.Count > 0 Then

                Dim SavedAttachment As Stream
                Dim saveFileDialog2 As New SaveFileDialog()

                saveFileDialog2.Title = "This Dialog is to save specifc file"

                saveFileDialog2.Filter = "All files|*.*"
                saveFileDialog2.FileName = lstViewAttachments.SelectedItems(0).Text


                If saveFileDialog2.ShowDialog = DialogResult.OK Then
                    ' Attachments are read from strArabicFolderPath when the candidate's language
                    ' is Arabic, otherwise from strEnglishFolderPath, joined with "\" and the
                    ' displayed file name.
                    Dim strSourcePath As String = If(objGlobalCandidate.CAN_Language = Language.Arabic, strArabicFolderPath, strEnglishFolderPath) & "\" & lstViewAttachments.SelectedItems(0).Text
                    ' The source is read completely before the destination is opened. A missing
                    ' source file therefore raises an exception reported as "17:", and the chosen
                    ' destination is not created.
                    Dim bytAttachment() As Byte = File.ReadAllBytes(strSourcePath)
                    SavedAttachment = saveFileDialog2.OpenFile()
                    If SavedAttachment IsNot Nothing Then
                        ' The saved file holds the attachment's contents.
                        SavedAttachment.Write(bytAttachment, 0, bytAttachment.Length)
                        SavedAttachment.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("17:" & ex.Message)
        End Try

    End Sub
    Friend WithEvents KryptonSeparator1 As ComponentFactory.Krypton.Toolkit.KryptonSeparator
    Private WithEvents btnSave As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
