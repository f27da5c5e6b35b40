' Shows one stored message in a read-only window. The constructor loads the folder's messages,
' finds the requested one, and fills the header, attachment list and body from the message
' database. It then shows the window, or brings forward an open form that already carries the same
' message ID in its Tag. A dockable navigator switches between a collapsed command strip and a
' full-height File page, whose content area is swapped between info, print and account
' sub-controls. Reply, forward, delete and follow-up actions hand work to the create-message form
' and to the main window, which is refreshed after reads and deletions.
Imports ComponentFactory.Krypton
Imports ComponentFactory.Krypton.Docking
Imports System.Threading.Thread
Imports System.Windows.Forms.LinkLabel
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class frmOpenMessageSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents ToolStripcmsHomeTagsFollowUp7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripcmsHomeTagsFollowUp10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListVQuickSteps As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnMessage As System.Windows.Forms.Button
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
    Friend WithEvents imgQuikSteps As System.Windows.Forms.ImageList

    Private WithEvents tabCtrlMainMenu As Krypton.Docking.KryptonDockableNavigator
    Private WithEvents tabFile As Krypton.Navigator.KryptonPage
    Friend WithEvents pnlHeaderMessage As System.Windows.Forms.Panel
    Friend WithEvents tlpMainPage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbMessageBody As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents lstViewAttachments As System.Windows.Forms.ListView
    Friend WithEvents cmsHomeTagsFollowUp As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Shared error reporter; each handler passes a distinct numeric prefix such as "3:" so a
    ''' logged message shows which handler failed.
    ''' </summary>
    Private objEx As New UnhandledExceptionRegister.cls_Exception
    ''' <summary>
    ''' Single-row table for the message currently displayed; Reply, Reply All and Forward read
    ''' sender and subject from it, so FillMessage must run first.
    ''' </summary>
    Private DTmsg As DataTable
    ''' <summary>
    ''' All messages of the open folder; intPosition is the row index of the displayed message
    ''' within it.
    ''' </summary>
    Private DTALlMessages As DataTable
    Private intPosition As Integer
    Private intFolderID As Integer
    Private intCurrentMessageID As Integer

    ''' <summary>
    ''' The order matters: the designer controls must exist before FillMessage writes to them, and
    ''' the Tag must be set before ShowMe compares it with the Tag of every open form.
    ''' </summary>
    Public Sub New(ByVal FolderID As Integer, ByVal MessageID As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        intFolderID = FolderID
        intCurrentMessageID = MessageID
        Me.Tag = MessageID
        ' Add any initialization after the InitializeComponent() call.
        DTALlMessages = OutlookDB.getMessages(intFolderID)
        ' A linear scan where the last matching row wins; if no row matches, intPosition stays 0
        ' and the next line switches to the folder's first message.
        For i As Integer = 0 To DTALlMessages.Rows.Count - 1
            If DTALlMessages.Rows(i)("msgID") = intCurrentMessageID Then
                intPosition = i
            End If
        Next
        ' Re-reads the ID from the located row. With requested ID 42 found at row 3, this keeps
        ' 42; with no match, it becomes the ID in row 0.
        intCurrentMessageID = DTALlMessages.Rows(intPosition)("msgID")
        FillMessage()
        ShowMe()
    End Sub

    Private Sub frmOpenMessageSimulator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Starting on index 1 fires the Selected handler, which collapses the navigator to its
            ' 116-pixel strip height.
            tabCtrlMainMenu.SelectedIndex = 1
            SetSizeOfMe()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    Private Sub tabCtrlMainMenu_Selected(sender As Object, e As Krypton.Navigator.KryptonPageEventArgs) Handles tabCtrlMainMenu.Selected
        Try
            Dim obj As Docking.KryptonDockableNavigator = sender
            ' A page with a blank name falls back to the first page, which raises Selected again.
            If obj.SelectedPage.Name.Trim = "" Then
                tabCtrlMainMenu.SelectedIndex = 0
            End If
            ' The File page expands to nearly the full form height, clears the other check buttons
            ' and then runs the Info handler, so the info sub-control is always what the page
            ' shows first.
            If obj.SelectedPage.Name = "tabFile" Then
                obj.Height = Me.Height - 40
                btnClose.Checked = False
                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
                btnInfo_Click(sender, e)
            Else
                obj.Height = 116
            End If
            obj.Refresh()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub


    Private Sub FillMessage()
        Try
            ' Marks the message as read and redraws the main window's list for this folder, so its
            ' read state updates there before the content is shown here.
            OutlookDB.ReadMsg(intCurrentMessageID)
            frmOutLookMainSimulator.FillMessages(intFolderID, 0)

            txtFrom.Text = ""
            txtTo.Text = ""
            txtSubject.Text = ""
            Me.Text = ""
            DTmsg = OutlookDB.GetOneMessage(intCurrentMessageID)
            ' Each field gets a leading space; the subject test trims it off, so an empty or
            ' whitespace-only subject shows "No Subject" in both the caption and the text box.
            txtFrom.Text = " " & DTmsg.Rows(0)("msgFrom")
            txtTo.Text = " " & DTmsg.Rows(0)("msgTo")
            Dim str As String = " " & DTmsg.Rows(0)("msgSubject")
            If str.Trim = "" Then
                Me.Text = "No Subject"
                txtSubject.Text = "No Subject"
            Else
                Me.Text = str
                txtSubject.Text = str
            End If
            If Not DTmsg.Rows(0)("msgAttachment") Is DBNull.Value Then
                Dim Splitter As String = CStr(DTmsg.Rows(0)("msgAttachment"))
                ' The trailing separator is dropped first so Split yields no empty last entry. For
                ' example, "C:\a\b.txt;D:\c.pdf;" becomes the items "b.txt" and "c.pdf".
                If Splitter.EndsWith(";") Then
                    Splitter = CStr(Splitter).Remove(Splitter.Length - 1, 1)
                End If
                Dim stringSplit() As String = Splitter.Split(";")
                For i As Integer = 0 To stringSplit.Length - 1
                    ' Only the text after the last backslash is listed; a value without a
                    ' backslash is listed whole.
                    Dim tmpSplit() As String = stringSplit(i).Split("\")
                    lstViewAttachments.Items.Add(tmpSplit(tmpSplit.Length - 1)).ImageIndex = 0
                Next
                Splitter += ";"
                ' The header is made taller when there are attachments, 137 pixels against 110, to
                ' give the attachment list room.
                pnlHeaderMessage.Height = 137
            Else
                pnlHeaderMessage.Height = 110
            End If
            ' A null body leaves whatever text the rich text box already holds.
            If Not DTmsg.Rows(0)("msgBody") Is DBNull.Value Then
                rtbMessageBody.Text = DTmsg.Rows(0)("msgBody")
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try
    End Sub

    Private Sub ShowMe()
        Try
            ' This form is not shown yet, so it cannot match itself. A match means the message is
            ' already open in another window, which is activated instead, and this instance is
            ' never shown.
            For Each frm As Form In Application.OpenForms
                If Me.Tag = frm.Tag Then
                    frm.Activate()
                    Exit Sub
                End If
            Next
            ' Passing the main window as owner keeps this window above it.
            Me.Show(frmOutLookMainSimulator)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("4:" & ex.Message)

        End Try
    End Sub

    Private Sub btnReply_Click(sender As Object, e As EventArgs) Handles btnReply.Click
        Try
            Dim objCreateMessage As New frmCreateMessageSimulator(eMessageState.Reply)
            ' The reply is addressed only to the original sender, with "Re: " prefixed to the
            ' original subject; bolIsHide is set before the compose form appears.
            objCreateMessage.txtTo.Text &= "" & DTmsg.Rows(0)("msgFrom")
            objCreateMessage.txtSubject.Text = "Re: " & DTmsg.Rows(0)("msgSubject")
            bolIsHide = True
            objCreateMessage.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("5:" & ex.Message)
        End Try
    End Sub

    Private Sub btnReplyAll_Click(sender As Object, e As EventArgs) Handles btnReplyAll.Click
        Try
            Dim objCreateMessage As New frmCreateMessageSimulator(eMessageState.Reply)
            ' Pre-fills exactly as the Reply handler does: the sender in To and "Re: " before the
            ' subject.
            objCreateMessage.txtTo.Text &= "" & DTmsg.Rows(0)("msgFrom")
            objCreateMessage.txtSubject.Text = "Re: " & DTmsg.Rows(0)("msgSubject")
            bolIsHide = True
            objCreateMessage.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" & ex.Message)
        End Try
    End Sub

    Private Sub btnForward_Click(sender As Object, e As EventArgs) Handles btnForward.Click
        Try

            Dim objCreateMessage As New frmCreateMessageSimulator(eMessageState.Forwared)
            ' The forward gets the "Fw: " subject but no recipients.
            objCreateMessage.txtSubject.Text = "Fw: " & DTmsg.Rows(0)("msgSubject")
            bolIsHide = True
            objCreateMessage.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" & ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Asks for confirmation using text from global key 41. The form closes whether the
            ' answer is Yes or No.
            Dim rBut As System.Windows.Forms.DialogResult = EVVENIXMessage.Show(GlobalDeclarations.objGlobalKeys.GetKey(41, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message")
            If rBut = Windows.Forms.DialogResult.Yes Then
                ' Folder 7 passes True to DeleteMsg and every other folder passes False; the main
                ' list is then refreshed for this folder.
                If intFolderID = 7 Then
                    OutlookDB.DeleteMsg(intCurrentMessageID, True)
                Else
                    OutlookDB.DeleteMsg(intCurrentMessageID, False)
                End If
                frmOutLookMainSimulator.FillMessages(intFolderID, 0)
            End If
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("8:" & ex.Message)
        End Try
    End Sub


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("9:" & ex.Message)
        End Try
    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        Try
            ' Info, Print and Account act as a radio group: clicking the checked button toggles it
            ' off, and the Else branch re-checks it, so one of the three always stays selected.
            If btnInfo.Checked = True Then
                btnPrint.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnInfo.Checked = True
            End If
            tlpMainPage.Dock = DockStyle.Fill
            Dim obj As New UserControlInfo_SubForm
            ' Clears the content area except the control at index 0, then adds a fresh
            ' sub-control; a new instance is created on each click.
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1

                    Dim otherObj As New Control
                    otherObj = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(otherObj)
                Next
            End If
            tlpMainPage.Controls.Add(obj)
            ' Only the Info handler docks the content panel and its sub-control to fill; Print and
            ' Account add theirs with default docking.
            obj.Dock = DockStyle.Fill

        Catch ex As Exception
            objEx.DoMyExceptionEvent("10:" & ex.Message)
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            If btnPrint.Checked = True Then
                btnInfo.Checked = False
                btnOfficeAccount.Checked = False
            Else
                btnPrint.Checked = True
            End If

            Dim obj As New UserControlPrint_SubForm
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim otherObj As New Control
                    otherObj = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(otherObj)
                Next
            End If
            tlpMainPage.Controls.Add(obj)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub

    Private Sub btnOfficeAccount_Click(sender As Object, e As EventArgs) Handles btnOfficeAccount.Click
        Try
            If btnOfficeAccount.Checked = True Then
                btnInfo.Checked = False
                btnPrint.Checked = False
            Else
                btnOfficeAccount.Checked = True
            End If

            Dim obj As New UserControlInstructions_SubForm
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim otherObj As New Control
                    otherObj = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(otherObj)
                Next
            End If
            tlpMainPage.Controls.Add(obj)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("12:" & ex.Message)
        End Try
    End Sub

    Private Sub cmsHomeTagsFollowUp_Click(sender As Object, e As EventArgs) Handles cmsHomeTagsFollowUp.Click
        Try
            ' Reads whichever item is highlighted when the menu is clicked. Items 6 to 8 have no
            ' branch; Today, Without Date and Special all pass code 6, and This Week and Next Week
            ' both pass 8.
            If cmsHomeTagsFollowUp.Items(0).Selected Then
                intFollowUp = FollowUpMessage.FollowUpToday
                frmOutLookMainSimulator.FollowUpStatus(6, 0)
            ElseIf cmsHomeTagsFollowUp.Items(1).Selected Then
                intFollowUp = FollowUpMessage.FollowUpTomorow
                frmOutLookMainSimulator.FollowUpStatus(7, 0)
            ElseIf cmsHomeTagsFollowUp.Items(2).Selected Then
                intFollowUp = FollowUpMessage.FollowUpThisWeek
                frmOutLookMainSimulator.FollowUpStatus(8, 0)
            ElseIf cmsHomeTagsFollowUp.Items(3).Selected Then
                intFollowUp = FollowUpMessage.FollowUpNextWeek
                frmOutLookMainSimulator.FollowUpStatus(8, 0)
            ElseIf cmsHomeTagsFollowUp.Items(4).Selected Then
                intFollowUp = FollowUpMessage.FollowUpWithoutDate
                frmOutLookMainSimulator.FollowUpStatus(6, 0)
            ElseIf cmsHomeTagsFollowUp.Items(5).Selected Then
                intFollowUp = FollowUpMessage.FollowUpSpecial
                frmOutLookMainSimulator.FollowUpStatus(6, 0)
            ElseIf cmsHomeTagsFollowUp.Items(9).Selected Then
                intFollowUp = FollowUpMessage.FollowUpClear
                frmOutLookMainSimulator.FollowUpStatus(3, 0)
            End If
            ' Runs even when no branch matched, so the main window's buttons are rebuilt on every
            ' click of the menu.
            frmOutLookMainSimulator.CreateToolsCalendarEmailsButtons()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("13:" & ex.Message)
        End Try
    End Sub

    Private Sub cmsHomeTagsFollowUp_Opened(sender As Object, e As EventArgs) Handles cmsHomeTagsFollowUp.Opened
        Try
            ' A zero ID is treated as no message, and the menu opens without any preselection.
            If intCurrentMessageID = 0 Then
                Return
            End If

            Dim dt As DataTable = OutlookDB.GetOneMessage(intCurrentMessageID)
            ' Highlights the item that matches the stored follow-up status so the menu opens on
            ' the current choice. A Clear status or a null value leaves nothing highlighted.
            If Not dt.Rows(0)("msgfollowup_ID") Is DBNull.Value Then
                Dim status As Object = dt.Rows(0)("msgfollowup_ID")
                If status = FollowUpMessage.FollowUpClear Then
                ElseIf status = FollowUpMessage.FollowUpToday Then
                    cmsHomeTagsFollowUp.Items(0).Select()
                ElseIf status = FollowUpMessage.FollowUpTomorow Then
                    cmsHomeTagsFollowUp.Items(1).Select()
                ElseIf status = FollowUpMessage.FollowUpThisWeek Then
                    cmsHomeTagsFollowUp.Items(2).Select()
                ElseIf status = FollowUpMessage.FollowUpNextWeek Then
                    cmsHomeTagsFollowUp.Items(3).Select()
                ElseIf status = FollowUpMessage.FollowUpWithoutDate Then
                    cmsHomeTagsFollowUp.Items(4).Select()
                ElseIf status = FollowUpMessage.FollowUpSpecial Then
                    cmsHomeTagsFollowUp.Items(5).Select()
                End If
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("14:" & ex.Message)
        End Try
    End Sub

    Private Sub SetSizeOfMe()
        Try
            ' Centers the form horizontally. The "/" division yields a Double that is rounded to
            ' even on assignment: a 1366-pixel screen with a 1001-pixel form gives 182.5, which
            ' becomes 182.
            Dim intX As Integer = (My.Computer.Screen.Bounds.Width - Me.Width) / 2
            Me.Location = New Point(intX, 0)
            ' The form starts at the top of the screen and its height leaves room for the frmExams
            ' window plus a 30-pixel margin.
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
        Catch ex As Exception
            objEx.DoMyExceptionEvent("15:" & ex.Message)
        End Try
    End Sub
End Class
