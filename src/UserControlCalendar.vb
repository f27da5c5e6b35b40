' Draws a one-day calendar in a grid. Rows 0 and 1 show the weekday name and the day number, rows
' 2 to 49 are half-hour slots labelled by hour, and two hidden columns carry each entry's ID and
' kind. On load the control sets its layout and direction for the user's language, writes the hour
' labels, then calls NextPrev2 to show the starting day. The Next and Previous buttons call
' NextPrev2 with codes 1 and 2. NextPrev2 steps the date held as text in lblDate, clears the grid
' and refills it from getAppointments and getMeeting by matching start hours against the labels
' that Load wrote, so Load must run before any fill. Double-clicking a filled slot reads the
' hidden ID and kind and creates the matching edit form.
Imports System.Globalization

Public Class UserControlCalendar
    ''' <summary>
    ''' Midnight of the day currently shown. NextPrev and NextPrev2 rebuild it from lblDate and pass
    ''' it to getAppointments and getMeeting.
    ''' </summary>
    Dim dateToday As DateTime


    ''' <summary>
    ''' Builds the grid once: direction and button images by language, four columns with two hidden,
    ''' and 50 rows with hour labels, then fills the starting day. The empty Catch absorbs any
    ''' exception, so a failure part-way leaves the grid half built with no message.
    ''' </summary>
    Private Sub UserControlCalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Arabic mirrors the whole control, so the time column sits on the right.
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            Else
                Me.RightToLeft = Windows.Forms.RightToLeft.No
            End If

            ' lblDate is the only store of the shown date, and NextPrev2 parses it back with CDate
            ' in the current culture to step from it.
            lblDate.Text = Today

            ' Column 0 holds the hour label, column 1 the entry text, column 2 the entry ID and
            ' column 3 its kind (appointment or meeting); NextPrev2 writes columns 1 to 3.
            kryDGVCalendar.ColumnCount = 4
            kryDGVCalendar.Columns.Item(0).Width = 50

            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                ' Column 1 takes the main form's left panel width less 70 pixels, which leaves
                ' room for the 50-pixel label column. The panel is read from the Arabic or English
                ' main form to match the language.
                kryDGVCalendar.Columns.Item(1).Width = frmOutLookMainSimulator.SplitContainerToolsInboxMessage.Panel1.Width - 70
                ' The two arrow images are swapped between the buttons in Arabic so that they fit
                ' the mirrored layout.
                Me.btnPreviousDate.Values.Image = My.Resources.Outlook_Home_New_Appointment_Right
                Me.btnNextDate.Values.Image = My.Resources.Outlook_Home_New_Appointment_Left
            Else
                kryDGVCalendar.Columns.Item(1).Width = frmOutLookMainSimulator_En.SplitContainerToolsInboxMessage.Panel1.Width - 70
                Me.btnPreviousDate.Values.Image = My.Resources.Outlook_Home_New_Appointment_Left
                Me.btnNextDate.Values.Image = My.Resources.Outlook_Home_New_Appointment_Right
            End If

            ' ID and kind stay hidden; kryDGVCalendar_CellDoubleClick reads them to choose and
            ' build the edit form.
            kryDGVCalendar.Columns.Item(2).Visible = False
            kryDGVCalendar.Columns.Item(3).Visible = False

            ' Two header rows plus 48 half-hour slots make up 24 hours; row 0 is made tall for the
            ' weekday name.
            kryDGVCalendar.RowCount = 50
            kryDGVCalendar.ColumnHeadersVisible = False
            kryDGVCalendar.RowHeadersVisible = False
            kryDGVCalendar.Rows.Item(0).Height = 60


            ' intCount numbers the morning hours and reaches 1 once the 12 AM row is written;
            ' arIntCounter numbers the afternoon hours from 1.
            Dim intCount As Integer = 0
            Dim arIntCounter As Integer = 1
            ' This first day number is overwritten when NextPrev2 runs at the end of Load.
            Dim mytime As Integer = Microsoft.VisualBasic.Day(Now)

            ' The weekday name comes from the current culture, so its language follows the system
            ' settings, not CAN_Language.
            Dim ci As CultureInfo = CultureInfo.CurrentCulture
            Dim d As DateTime = DateTime.Today
            Dim dow As DayOfWeek = ci.Calendar.GetDayOfWeek(d)
            Dim dn As String = ci.DateTimeFormat.GetDayName(dow)

            kryDGVCalendar.Rows.Item(0).Cells(1).Value = dn
            kryDGVCalendar.Rows.Item(1).Cells(1).Value = mytime

            ' Only even rows get a label, so each hour takes two rows and the odd row below it
            ' keeps a Nothing label. Trace: row 2 is 12 with the morning mark, rows 4, 6 … 24 are
            ' 1 … 11, row 26 is 12 with the afternoon mark, rows 28 … 48 are 1 … 11, and row 49 is
            ' blank. Only the two 12 labels carry a mark; 1 to 11 are plain integers.
            For i As Integer = 2 To kryDGVCalendar.RowCount - 1
                If (i = 2) Then
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        kryDGVCalendar.Rows.Item(i).Cells(0).Value = CStr(12) & "ص"
                    Else
                        kryDGVCalendar.Rows.Item(i).Cells(0).Value = CStr(12) & "AM"
                    End If
                    intCount += 1

                ElseIf (i = 26) Then

                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        kryDGVCalendar.Rows.Item(i).Cells(0).Value = CStr(12) & "م"
                    Else
                        kryDGVCalendar.Rows.Item(i).Cells(0).Value = CStr(12) & "PM"
                    End If

                    intCount = 1
                ElseIf (i >= 27) Then

                    If i Mod 2 = 0 Then
                        kryDGVCalendar.Rows.Item(i).Cells(0).Value = arIntCounter
                        arIntCounter += 1
                    End If
                Else
                    If i Mod 2 = 0 Then
                        kryDGVCalendar.Rows.Item(i).Cells(0).Value = intCount
                        intCount += 1
                    End If
                End If
            Next


            ' Operation 3 jumps straight to dateAppointment (today until a day is picked) instead of
            ' stepping from the label.
            NextPrev2(3, If(dateAppointment, CStr(Today)))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Code 1 moves one day forward from the date in lblDate.
    ''' </summary>
    Private Sub btnNextDate_Click(sender As Object, e As EventArgs) Handles btnNextDate.Click
        NextPrev2(1)
    End Sub

    ''' <summary>
    ''' Code 2 moves one day back from the date in lblDate.
    ''' </summary>
    Private Sub btnPreviousDate_Click(sender As Object, e As EventArgs) Handles btnPreviousDate.Click
        NextPrev2(2)
    End Sub

    Private Sub kryDGVCalendar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles kryDGVCalendar.CellContentClick

    End Sub

    Private Sub kryDGVCalendar_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles kryDGVCalendar.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' Opens the entry in the double-clicked slot for editing. Rows 0 and 1 (weekday and day
    ''' number) are skipped, and the empty Catch absorbs every error, including a failed CInt on the
    ''' hidden cells.
    ''' </summary>
    Private Sub kryDGVCalendar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles kryDGVCalendar.CellDoubleClick
        Try

            If kryDGVCalendar.Rows.Item(e.RowIndex).Index >= 2 Then

                ' strEditCase is set before the checks below, so it stays Edit even when they exit
                ' without creating a form.
                strEditCase = "Edit"

                If kryDGVCalendar.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Selected = True Then
                    Dim clickCellValue = kryDGVCalendar.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value
                    ' Columns 2 and 3 hold the ID and kind written by NextPrev2, and the kind
                    ' picks which form is built below.
                    Dim clickCellID = CInt(kryDGVCalendar.Rows.Item(e.RowIndex).Cells(2).Value)
                    Dim clickCellOperatorType = CInt(kryDGVCalendar.Rows.Item(e.RowIndex).Cells(3).Value)

                    ' Only a DBNull value triggers the prompt. The cells that NextPrev2 clears are
                    ' set to strings, not DBNull.
                    If IsDBNull(clickCellValue) = True Then
                        If objGlobalCandidate.CAN_Language = Language.Arabic Then
                            MsgBox("الرجاء إختيار سجل.")
                        Else
                            MsgBox("Please choose one Record.")
                        End If
                        Exit Sub
                    Else
                        kryDGVCalendar.Focus()
                        ' An appointment opens the appointment form and any other kind the meeting
                        ' form, each in the user's language.
                        If clickCellOperatorType = OutlookDB.OperatorType.AppointmentOper Then
                            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                                Dim frm As New frmCreateNewAppointment(clickCellID)
                            Else
                                Dim frm As New frmCreateNewAppointment_En(clickCellID)
                            End If

                        Else
                            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                                Dim frm As New frmCreateNewMeeting(clickCellID)
                            Else
                                Dim frm As New frmCreateNewMeeting_En(clickCellID)
                            End If

                        End If
                    End If

                End If
            End If


        Catch ex As Exception

        End Try

    End Sub



    ''' <summary>
    ''' Fills appointments only. It clears rows 2 to 25, moves the date as NextPrev2 does, and
    ''' searches morning labels in rows 2 to 14 and afternoon labels in rows 15 to 25. It writes no
    ''' kind into column 3 and reads no meetings.
    ''' </summary>
    Private Sub NextPrev(AppointmentOper As Integer, Optional dateAppointment As String = "1-1-1900")
        ' 1: Next 
        '2: Previous
        '3: create new Appointment 
        For i As Integer = 2 To 25
            kryDGVCalendar.Rows.Item(i).Cells(1).Value = ""
            kryDGVCalendar.Rows.Item(i).Cells(2).Value = ""
        Next
        ' The date being left is read back from the lblDate text. Codes 1 and 2 step from it by
        ' one day and code 3 replaces it with dateAppointment.
        Dim currentDate As DateTime = CDate(lblDate.Text)

        If AppointmentOper = 1 Then
            nextDate = currentDate.AddDays(1)
        ElseIf AppointmentOper = 2 Then
            nextDate = currentDate.AddDays(-1)
        ElseIf AppointmentOper = 3 Then
            nextDate = CDate(dateAppointment)
        End If


        lblDate.Text = nextDate

        Dim ci As CultureInfo = CultureInfo.CurrentCulture
        Dim dow As DayOfWeek = ci.Calendar.GetDayOfWeek(CDate(lblDate.Text))
        Dim dn As String = ci.DateTimeFormat.GetDayName(dow)
        kryDGVCalendar.Rows.Item(0).Cells(1).Value = dn

        Dim mytime As Integer = Microsoft.VisualBasic.Day(CDate(lblDate.Text))
        kryDGVCalendar.Rows.Item(1).Cells(1).Value = mytime

        ' Formatting to dd-MMM-yyyy and parsing back drops any time of day, so the query receives
        ' midnight of the shown day.
        dateToday = CDate(Format(CDate(lblDate.Text), "dd-MMM-yyyy"))

        Dim dt As DataTable = getAppointments(kryDGVCalendar, dateToday)
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            For Each dr As DataRow In dt.Rows


                ' The text mark in the start time decides the half of the day. The hour is the
                ' text before the first colon, and the slot text joins columns 1 and 2 of the row
                ' with a space.
                If dr.Item(5).ToString.Contains("ص") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 2 To 14
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("ص", "") = arrTimeStringFrom(0) Then
                            kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                            kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                        End If
                    Next
                ElseIf dr.Item(5).ToString.Contains("م") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 15 To 25
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("م", "") = arrTimeStringFrom(0) Then
                            kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                            kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                        End If
                    Next
                End If


            Next
        Else
            For Each dr As DataRow In dt.Rows


                If dr.Item(5).ToString.Contains("AM") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 2 To 14
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("AM", "") = arrTimeStringFrom(0) Then
                            kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                            kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                        End If
                    Next
                ElseIf dr.Item(5).ToString.Contains("PM") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 15 To 25
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("PM", "") = arrTimeStringFrom(0) Then
                            kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                            kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                        End If
                    Next
                End If


            Next
        End If

    End Sub
    ''' <summary>
    ''' Main fill, used by Load and both buttons. It clears every slot, works out the new date from
    ''' the code, updates the two header rows, writes appointments on the hour row, then writes
    ''' meetings on the half row under it. Codes: 1 next day, 2 previous day, 3 jump to
    ''' dateAppointment; the default date is used only when a caller passes none.
    ''' </summary>
    Private Sub NextPrev2(AppointmentOper As Integer, Optional dateAppointment As String = "1-1-1900")
        ' 1: Next 
        '2: Previous
        '3: create new Appointment 
        For i As Integer = 2 To 49
            ' All three data columns are cleared so that a slot empty on the new day keeps no
            ' text, ID or kind from the previous day.
            kryDGVCalendar.Rows.Item(i).Cells(1).Value = ""
            kryDGVCalendar.Rows.Item(i).Cells(2).Value = ""
            kryDGVCalendar.Rows.Item(i).Cells(3).Value = ""
        Next
        ' CDate parses in the current culture, the same culture used when the Date was last turned
        ' into the label text, so the round trip keeps the day.
        Dim currentDate As DateTime = CDate(lblDate.Text)

        ' Any code other than 1, 2 or 3 leaves the shared nextDate unchanged, so the grid redraws
        ' whichever date it last held.
        If AppointmentOper = 1 Then
            nextDate = currentDate.AddDays(1)
        ElseIf AppointmentOper = 2 Then
            nextDate = currentDate.AddDays(-1)
        ElseIf AppointmentOper = 3 Then
            nextDate = CDate(dateAppointment)
        End If


        ' The new date is stored back as text, and the next button press steps from it.
        lblDate.Text = nextDate

        Dim ci As CultureInfo = CultureInfo.CurrentCulture
        Dim dow As DayOfWeek = ci.Calendar.GetDayOfWeek(CDate(lblDate.Text))
        Dim dn As String = ci.DateTimeFormat.GetDayName(dow)
        kryDGVCalendar.Rows.Item(0).Cells(1).Value = dn

        Dim mytime As Integer = Microsoft.VisualBasic.Day(CDate(lblDate.Text))
        kryDGVCalendar.Rows.Item(1).Cells(1).Value = mytime

        ' dateToday becomes the shown day at midnight, and both queries below receive it.
        dateToday = CDate(Format(CDate(lblDate.Text), "dd-MMM-yyyy"))

        ' In appointment rows, column 0 is the ID, columns 1 and 2 are the text shown, and column
        ' 5 is the start time, whose mark picks the half of the day.
        Dim dt As DataTable = getAppointments(kryDGVCalendar, dateToday)
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            For Each dr As DataRow In dt.Rows

                If dr.Item(5).ToString.Contains("ص") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 2 To 25
                        ' Odd rows have no label and are skipped; without this check ToString on
                        ' Nothing would throw.
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            ' The morning mark is stripped so that the 12 label compares as 12;
                            ' labels 1 to 11 have no mark to strip.
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("ص", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i).Cells(3).Value = OutlookDB.OperatorType.AppointmentOper
                            End If
                        End If
                    Next
                ElseIf dr.Item(5).ToString.Contains("م") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    ' The afternoon search covers rows 26 to 49, starting with the 12 PM row.
                    For i As Integer = 26 To 49
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("م", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i).Cells(3).Value = OutlookDB.OperatorType.AppointmentOper
                            End If
                        End If
                    Next
                End If


            Next
        Else
            For Each dr As DataRow In dt.Rows

                If dr.Item(5).ToString.Contains("AM") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 2 To 25
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("AM", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i).Cells(3).Value = OutlookDB.OperatorType.AppointmentOper
                            End If
                        End If
                    Next
                ElseIf dr.Item(5).ToString.Contains("PM") Then
                    Dim arrTimeStringFrom = dr.Item(5).ToString.Split(":")
                    For i As Integer = 26 To 49
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            ' The comparison is exact text. Example: 3:15 PM gives 3, which equals
                            ' the label of row 32, so the appointment lands there. An hour written
                            ' differently from the label, such as 03, matches nothing, and a later
                            ' row with the same hour overwrites an earlier one.
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("PM", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i).Cells(3).Value = OutlookDB.OperatorType.AppointmentOper
                            End If
                        End If
                    Next
                End If


            Next
        End If

        'now get Meetings
        Dim dtMeeting As DataTable = getMeeting(kryDGVCalendar, dateToday)
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            For Each dr As DataRow In dtMeeting.Rows
                ' Meetings read their start time from column 6 instead of column 5.
                If dr.Item(6).ToString.Contains("ص") Then
                    Dim arrTimeStringFrom = dr.Item(6).ToString.Split(":")
                    For i As Integer = 2 To 25
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("ص", "") = arrTimeStringFrom(0) Then
                                ' A meeting goes one row below its matching hour, on the
                                ' unlabelled half row, so an appointment and a meeting at the same
                                ' hour both stay visible. Row 48 is the last labelled row, so i +
                                ' 1 never passes row 49.
                                kryDGVCalendar.Rows.Item(i + 1).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(3).Value = OutlookDB.OperatorType.MeetingOper
                            End If
                        End If
                    Next
                ElseIf dr.Item(6).ToString.Contains("م") Then
                    Dim arrTimeStringFrom = dr.Item(6).ToString.Split(":")
                    For i As Integer = 26 To 49
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("م", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i + 1).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(3).Value = OutlookDB.OperatorType.MeetingOper

                            End If
                        End If
                    Next
                End If


            Next
        Else
            For Each dr As DataRow In dtMeeting.Rows
                If dr.Item(6).ToString.Contains("AM") Then
                    Dim arrTimeStringFrom = dr.Item(6).ToString.Split(":")
                    For i As Integer = 2 To 25
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("AM", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i + 1).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(3).Value = OutlookDB.OperatorType.MeetingOper
                            End If
                        End If
                    Next
                ElseIf dr.Item(6).ToString.Contains("PM") Then
                    Dim arrTimeStringFrom = dr.Item(6).ToString.Split(":")
                    For i As Integer = 26 To 49
                        If kryDGVCalendar.Rows.Item(i).Cells(0).Value IsNot Nothing Then
                            ' Example: 11:00 PM gives 11, which matches row 48, so the meeting
                            ' lands in row 49.
                            If kryDGVCalendar.Rows.Item(i).Cells(0).Value.ToString.Replace("PM", "") = arrTimeStringFrom(0) Then
                                kryDGVCalendar.Rows.Item(i + 1).Cells(1).Value = dr.Item(1) & " " & dr.Item(2)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(2).Value = dr.Item(0)
                                kryDGVCalendar.Rows.Item(i + 1).Cells(3).Value = OutlookDB.OperatorType.MeetingOper
                            End If
                        End If
                    Next
                End If


            Next
        End If
    End Sub

End Class
