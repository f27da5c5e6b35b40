' Shows a form for creating or editing a meeting, stores it through OutlookDB and then sends it as
' a message. The constructor builds the controls and fills the time lists. When the shared
' strEditCase is "Edit" it loads the stored meeting; otherwise it preselects nextDate and default
' times. It then shows itself. The date pickers write "day name + date" into the date text boxes,
' and Send reads those boxes back with CDate. Both Send and Delete set the shared dateAppointment,
' ask frmOutLookMainSimulator to redraw its calendar, and clear strEditCase and the current ID.
Imports System.Runtime.InteropServices

Partial Public Class frmCreateNewMeeting
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents btnsaEndDate As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents chbAllDayEvent As System.Windows.Forms.CheckBox
    Friend WithEvents imgListStyleBox As System.Windows.Forms.ImageList
    Private WithEvents btnTextFormatChangeStyle As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents tlpTextFormatEdit As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnTextFormatEdit As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnSelect As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnReplace As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewThesaurus As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewNumberOfWords As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewSpelling As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewResearch As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnReviewLanguage As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnReviewTranslation As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnTo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents btnSendEmail As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tlpAppoActionsSub As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnForward As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Private WithEvents btnCalendar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnRoomFinder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnCheckNames As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnAddressBook As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnCancelInvitation As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnResponseOptions As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmsMeetingForward As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem33 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As ToolStripMenuItem
    Friend WithEvents chkbtnLowImportance As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents chkbtnHighImportance As ComponentFactory.Krypton.Toolkit.KryptonCheckButton

    ''' <summary>
    ''' Every handler that reports failures passes them here, each with its own numeric prefix such
    ''' as "3:" for Send, so the source of an error can be told apart.
    ''' </summary>
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    ''' <summary>
    ''' Selects which send branch btnSendEmail_Click runs, and is stored as an integer with a new
    ''' meeting.
    ''' </summary>
    Dim TempMeetingState As OutlookDB.eMeetingState = OutlookDB.eMeetingState.NewMeeting
    Private dtblMeeting As DataTable
    Private DTMeeting As DataTable
    Private intCurrentMeetingID As Integer
    ''' <summary>
    ''' Importance code saved with the meeting; FillMessage maps 1 to the high button, 2 to the low
    ''' button and any other value to neither.
    ''' </summary>
    Private intHighImportance As Integer = 0
    ''' <summary>
    ''' Public; passed unchanged as the attachment argument to every forwarding call in
    ''' btnSendEmail_Click.
    ''' </summary>
    Public strAttachment As String
    ''' <summary>
    ''' Colour name passed to ForwardMsg for the message text.
    ''' </summary>
    Private strmsgTextColor As String = "Black"
    ''' <summary>
    ''' The constructor calls Show, so this runs after its edit/new branch and replaces both date
    ''' texts with the current picker values.
    ''' </summary>
    Private Sub frmCreateNewMeeting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            tabCtrlMainMenu.SelectedIndex = 1
            SetSizeOfMe()
            ' The date part is turned into text by string concatenation, so its format follows the
            ' current culture.
            Me.txtStartDate.Text = Me.dtpStart.Value.DayOfWeek.ToString & " " & Me.dtpStart.Value.Date
            Me.txtEndDate.Text = Me.dtpEnd.Value.DayOfWeek.ToString & " " & Me.dtpEnd.Value.Date
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal MeetingID As Integer)

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' The two forward menu items are translated separately with ArabicOf.
            ShowInCandidateLanguage(Me)
            ToolStripMenuItem33.Text = ArabicOf(ToolStripMenuItem33.Text)
            ToolStripMenuItem34.Text = ArabicOf(ToolStripMenuItem34.Text)
            ' With half-hour steps, items 17 and 19 used below are one hour apart.
            AddHalfHourTimes(cmbStartTime, cmbEndTime)

            ' Add any initialization after the InitializeComponent() call.
            intCurrentMeetingID = MeetingID
            ' Tag carries the meeting ID on the form itself.
            Me.Tag = intCurrentMeetingID
            dtblMeeting = OutlookDB.getOneMeeting(intCurrentMeetingID)
            ' strEditCase is shared state set outside this form; "Edit" loads the existing row,
            ' and any other value prepares a new meeting.
            If strEditCase = "Edit" Then
                FillMessage()
                btnSendEmail.Text = ArabicOf("Resend")
            Else
                Me.txtStartDate.Text = nextDate
                Me.txtEndDate.Text = nextDate
                Me.cmbStartTime.Text = cmbStartTime.Items.Item(17)
                ' The end time is taken from the start list, two half-hour steps after the start,
                ' giving a one-hour default.
                Me.cmbEndTime.Text = cmbStartTime.Items.Item(19)
                btnSendEmail.Text = ArabicOf("Send")
            End If
            ' Shows the form modelessly from inside the constructor; the Load handler fires here.
            Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" & ex.Message)
        End Try
    End Sub

    Private Sub frmCreateNewMeeting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            intCurrentMeetingID = 0
        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the picker visible but behind the text box, then simulates a click on it so that only
    ''' its drop-down calendar appears.
    ''' </summary>
    Private Sub btnsaStartDate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            dtpStart.Visible = True
            dtpStart.SendToBack()
            DropDownCalendar(dtpStart)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnsaEndDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsaEndDate.Click
        Try
            dtpEnd.Visible = True
            dtpEnd.SendToBack()
            DropDownCalendar(dtpEnd)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtpStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStart.ValueChanged
        Try
            txtStartDate.Text = Me.dtpStart.Value.DayOfWeek.ToString & " " & Me.dtpStart.Value.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtpEnd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEnd.ValueChanged
        Try
            txtEndDate.Text = Me.dtpEnd.Value.DayOfWeek.ToString & " " & Me.dtpEnd.Value.Date
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets dateAppointment before the redraw so the main calendar redraws at this meeting's date,
    ''' then clears the edit state for the next form.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            OutlookDB.DeleteMeeting(intCurrentMeetingID)
            dateAppointment = Me.txtStartDate.Text
            frmOutLookMainSimulator.DrawCalender()
            strEditCase = ""
            intCurrentMeetingID = 0
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("4:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' strMessageTo is cleared first, so if it is still Nothing after the dialog, no recipients
    ''' were chosen. Each chosen name is appended with a trailing ";"; for example "a;b" adds "a;b;"
    ''' after any existing text.
    ''' </summary>
    Private Sub btnTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTo.Click
        Try
            strMessageTo = Nothing
            FrmTo.ShowDialog()
            If Not strMessageTo = Nothing Then
                For Each Recip As String In strMessageTo.Split(";")
                    Me.txtTo.Text += Recip & ";"
                Next
            End If
            ' Disposing the default instance means the next use of FrmTo creates a fresh dialog.
            FrmTo.Dispose()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("60:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the meeting first, as an update in edit mode or an insert otherwise, then sends it
    ''' according to TempMeetingState.
    ''' </summary>
    Private Sub btnSendEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click
        Try
            If strEditCase = "Edit" Then
                ' CDate parses the whole text box content, day name included; the times are stored
                ' as the combo text.
                OutlookDB.UpdateMeeting(intCurrentMeetingID, txtTo.Text, txtSubject.Text, txtLocation.Text, CDate(txtStartDate.Text), CDate(txtEndDate.Text), cmbStartTime.Text, cmbEndTime.Text, rtbMeetingDetail.Text, intHighImportance)
            Else
                OutlookDB.NewMeeting(txtTo.Text, txtSubject.Text, txtLocation.Text, CDate(txtStartDate.Text), CDate(txtEndDate.Text), cmbStartTime.Text, cmbEndTime.Text, rtbMeetingDetail.Text, CInt(TempMeetingState), intHighImportance)
            End If

            dateAppointment = Me.txtStartDate.Text
            Dim strRecipient As String = txtTo.Text
            Dim flgBodyType As Integer = 6
            Dim strBody As String = rtbMeetingDetail.Text
            Dim strSubject As String = txtSubject.Text
            Select Case TempMeetingState
                Case OutlookDB.eMeetingState.NewMeeting
                    ' A new meeting has no source message, so -1 is passed as the message ID; the
                    ' forward branches pass the shared intMessageID instead.
                    OutlookDB.ForwardMsg(-1, strRecipient, strAttachment, flgBodyType, strBody, strSubject, True, strmsgTextColor)
                    If Not frmOutLookMainSimulator.treeViewMailFolders.SelectedNode Is Nothing Then
                        ' The message list is refilled only when the selected folder node's Tag is
                        ' 6, the same value passed to FillMessages.
                        If frmOutLookMainSimulator.treeViewMailFolders.SelectedNode.Tag = 6 Then
                            Call frmOutLookMainSimulator.FillMessages(6, 0)
                        End If
                    End If
                Case OutlookDB.eMeetingState.ForwaredAsCalendar
                    OutlookDB.ForwardMsgAsICalendar(intMessageID, strRecipient, strAttachment, flgBodyType, strBody, strSubject, True)
                Case OutlookDB.eMeetingState.ForwaredEmail
                    OutlookDB.ForwardMsg(intMessageID, strRecipient, strAttachment, flgBodyType, strBody, strSubject, True, strmsgTextColor)
            End Select
            ' The main form's buttons and calendar are refreshed, the calendar using
            ' dateAppointment set above.
            frmOutLookMainSimulator.CreateToolsCalendarEmailsButtons()
            Me.Close()
            frmOutLookMainSimulator.DrawCalender()
            strEditCase = ""
            intCurrentMeetingID = 0
            Me.Close()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Centres the form horizontally at the top of the screen and leaves room for frmExams; for
    ''' example, a 1080-pixel screen and a 200-pixel frmExams give a height of 1080 - 200 - 30 =
    ''' 850.
    ''' </summary>
    Private Sub SetSizeOfMe()
        Try
            Me.Location = New Point((My.Computer.Screen.Bounds.Width - Me.Width) / 2, 0)
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
        Catch ex As Exception
            objEx.DoMyExceptionEvent("5:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the fields, then copies row 0 of the meeting into them. If the row is missing or a
    ''' text column is DBNull, the exception is reported with "6:" and the remaining fields stay as
    ''' they were.
    ''' </summary>
    Private Sub FillMessage()
        Try
            txtSubject.Text = ""
            txtLocation.Text = ""
            txtSubject.Text = ""
            Me.Text = ""
            dtpStart.Text = ""
            dtpEnd.Text = ""
            cmbStartTime.Text = ""
            cmbEndTime.Text = ""
            rtbMeetingDetail.Text = ""
            DTMeeting = OutlookDB.getOneMeeting(intCurrentMeetingID)
            txtTo.Text = DTMeeting.Rows(0).Item("meet_To")
            txtSubject.Text = DTMeeting.Rows(0).Item("meet_Subject")
            txtLocation.Text = DTMeeting.Rows(0).Item("meet_Location")
            Dim strSubject As String = DTMeeting.Rows(0).Item("meet_Subject")
            ' A blank subject shows "No Subject" in both the title and the field, so saving again
            ' stores that text.
            If strSubject.Trim = "" Then
                Me.Text = "No Subject"
                txtSubject.Text = "No Subject"
            Else
                Me.Text = strSubject
                txtSubject.Text = strSubject
            End If

            ' Setting the pickers raises their ValueChanged handlers; the next two lines then set
            ' the same texts explicitly.
            dtpStart.Value = DTMeeting.Rows(0).Item("meet_StartDate")
            dtpEnd.Value = DTMeeting.Rows(0).Item("meet_EndDate")

            txtStartDate.Text = Me.dtpStart.Value.DayOfWeek.ToString & " " & Me.dtpStart.Value.Date
            txtEndDate.Text = Me.dtpEnd.Value.DayOfWeek.ToString & " " & Me.dtpEnd.Value.Date

            cmbStartTime.Text = DTMeeting.Rows(0).Item("meet_StartTime")
            cmbEndTime.Text = DTMeeting.Rows(0).Item("meet_EndTime")
            rtbMeetingDetail.Text = DTMeeting.Rows(0).Item("meet_Message")

            ' Only importance is checked for DBNull; a null leaves intHighImportance and both
            ' buttons unchanged.
            If Not IsDBNull(DTMeeting.Rows(0).Item("meet_High_Importance")) Then
                intHighImportance = DTMeeting.Rows(0).Item("meet_High_Importance")
                If intHighImportance = 1 Then
                    chkbtnHighImportance.Checked = True
                    chkbtnLowImportance.Checked = False
                ElseIf intHighImportance = 2 Then
                    chkbtnHighImportance.Checked = False
                    chkbtnLowImportance.Checked = True
                Else
                    chkbtnHighImportance.Checked = False
                    chkbtnLowImportance.Checked = False
                End If
            End If

        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' ANSI Win32 SendMessage, used to post raw mouse messages to a control's window handle.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Int32
    Sub DropDownCalendar(ByVal dtpMonth As DateTimePicker)
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_LBUTTONUP As Integer = &H202

        ' The point is 10 pixels inside the right edge at mid-height, where the picker's drop-down
        ' button sits.
        Dim x = dtpMonth.Width - 10
        Dim y = CInt(dtpMonth.Height / 2)
        ' Packs the client coordinates as x in the low word and y in the high word; for example, a
        ' 200×20 picker gives x 190, y 10 and lParam 190 + 10×65536 = 655550.
        Dim lParam = x + y * 65536

        ' wParam 1 marks the left button as held; sending a down then an up message acts as a full
        ' click that opens the calendar.
        SendMessage(dtpMonth.Handle, WM_LBUTTONDOWN, CType(1, IntPtr), CType(lParam, IntPtr))
        SendMessage(dtpMonth.Handle, WM_LBUTTONUP, CType(1, IntPtr), CType(lParam, IntPtr))
    End Sub
End Class
