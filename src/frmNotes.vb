''' <summary>
''' Edits a single note, saves it when the form closes, and then redraws the notes area of the main
''' window. On load, strEditCase decides whether the form starts blank with a fresh date label
''' ("New") or shows the note whose ID is in intNoteID ("Edit"). On closing, SaveNote inserts or
''' updates the note on the same basis, and the helpers clear the main form's pnlListViewMessages
''' panel and rebuild it. The rebuilt panel is either a grid of note buttons or a list control,
''' chosen by the stored opt_Notes_View option. objGlobalCandidate.CAN_Language decides whether the
''' Arabic or English main form is targeted, and strEditCase and intNoteID must be set before the
''' form loads.
''' </summary>
Public Class frmNotes
    Private Sub frmNotes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Blank or whitespace-only text skips saving and redrawing entirely, so an empty new note
        ' is never stored.
        If txtNoteText.Text.Trim() <> "" Then
            ' The order matters: the note is saved first, then the old panel contents are
            ' disposed, so the reload below reads the saved text from the store.
            SaveNote()
            DeleteUserControlHomeNoteDetailButtons()

            ' The view option comes from the first row of GetGeneralOptions(0). A Nothing result
            ' leaves -1, which falls back to the card grid; 0 selects the grid, 1 the unordered
            ' list, and any other value the list ordered by date.
            Dim dtSettings As DataTable = OutlookDB.GetGeneralOptions(0)
            Dim intSetting As Integer = -1
            If Not dtSettings Is Nothing Then
                intSetting = dtSettings.Rows(0)("opt_Notes_View")
            End If

            ' Both language branches choose the same view; the loader methods themselves pick
            ' which main form to fill.
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                If intSetting <> -1 Then
                    If intSetting = 0 Then
                        LoadNotes(True, "")
                    ElseIf intSetting = 1 Then
                        LoadNotesList(False)
                    Else
                        LoadNotesList(True)
                    End If
                Else
                    intSetting = 0
                    LoadNotes(True, "")
                End If
            Else
                If intSetting <> -1 Then
                    If intSetting = 0 Then
                        LoadNotes(True, "")
                    ElseIf intSetting = 1 Then
                        LoadNotesList(False)
                    Else
                        LoadNotesList(True)
                    End If
                Else
                    intSetting = 0
                    LoadNotes(True, "")
                End If
            End If
        End If
    End Sub

    Private Sub frmNotes_Load(sender As Object, e As EventArgs) Handles Me.Load
        If strEditCase = "New" Then
            txtNoteText.Text = ""
            ' The label takes the first three letters of today's weekday name, followed by the
            ' day/month/year and the time formatted with "H:mm tt".
            lblNoteDate.Text = System.DateTime.Today.DayOfWeek.ToString().Substring(0, 3) & " " & Format(DateTime.Now(), "dd/MM/yyyy H:mm tt")
        ElseIf strEditCase = "Edit" Then
            LoadNotesByID(intNoteID)
        End If
    End Sub

    Private Sub LoadNotesByID(NoteID As Integer)
        ' Only the first returned row is read; its stored display string becomes the date label
        ' rather than a freshly formatted one.
        Dim dtNotes As DataTable = OutlookDB.getNoteByNoteID(NoteID)
        If Not dtNotes Is Nothing Then
            txtNoteText.Text = dtNotes.Rows(0)("Note_Text")
            lblNoteDate.Text = dtNotes.Rows(0)("Note_StrDate")
        End If
    End Sub

    ''' <summary>
    ''' Builds a TableLayoutPanel named "tlpControls", the name
    ''' DeleteUserControlHomeNoteDetailButtons searches for. When bolGetAll is False, notes are
    ''' filtered by the trimmed search box text of whichever main form matches the language.
    ''' </summary>
    Private Sub LoadNotes(bolGetAll As Boolean, Optional Note As String = "")
        Try
            Dim dtRecords As DataTable
            Dim tlpControls As New TableLayoutPanel
            If bolGetAll = True Then
                dtRecords = OutlookDB.GetAllNotes()
            Else
                Dim strSearchText As String
                If objGlobalCandidate.CAN_Language = Language.Arabic Then
                    strSearchText = frmOutLookMainSimulator.txtSearch.Text.Trim()
                Else
                    strSearchText = frmOutLookMainSimulator_En.txtSearch.Text.Trim()
                End If

                dtRecords = OutlookDB.getNotesByText(strSearchText)

            End If

            'To fill tlpControls
            Dim intNumberOfRecords As Integer = dtRecords.Rows.Count

            ' The row count allows two notes per row, rounded up, so 5 notes give Ceiling(2.5) = 3
            ' rows and 0 notes give 0.
            Dim intNumberOfRows As Integer = Math.Ceiling(intNumberOfRecords / 2)
            tlpControls.ColumnCount = 5
            tlpControls.RowCount = intNumberOfRows
            tlpControls.Dock = DockStyle.Fill
            tlpControls.Name = "tlpControls"

            tlpControls.AutoScroll = True

            ' For Arabic the grid is mirrored right-to-left before being added to the panel.
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                tlpControls.RightToLeft = RightToLeft.Yes
                frmOutLookMainSimulator.pnlListViewMessages.Dock = DockStyle.Fill

                frmOutLookMainSimulator.pnlListViewMessages.Controls.Add(tlpControls)
            Else
                tlpControls.RightToLeft = RightToLeft.No
                frmOutLookMainSimulator_En.pnlListViewMessages.Dock = DockStyle.Fill
                frmOutLookMainSimulator_En.pnlListViewMessages.Controls.Add(tlpControls)
            End If

            Dim UserControlHomeNoteDetailsButton As New UserControlHomeNoteDetailsButton_En
            UserControlHomeNoteDetailsButton.Dock = DockStyle.Fill

            ' Each row gets a new button control. A DBNull date becomes an empty string and a
            ' DBNull ID becomes 0.
            For Each oneRow As DataRow In dtRecords.Rows

                Dim strNoteText As String = oneRow("Note_Text")
                Dim strNoteDate As String = IIf(Not IsDBNull(oneRow("Note_strDate")), oneRow("Note_strDate"), "")
                Dim intNoteID As Integer = IIf(Not IsDBNull(oneRow("Note_ID")), oneRow("Note_ID"), 0)

                UserControlHomeNoteDetailsButton = New UserControlHomeNoteDetailsButton_En()

                tlpControls.Controls.Add(UserControlHomeNoteDetailsButton)

                UserControlHomeNoteDetailsButton.lblNote.Text = strNoteText
                ' The note ID is kept in the label's Tag so the button can tell which note it
                ' shows.
                UserControlHomeNoteDetailsButton.lblNote.Tag = intNoteID
                UserControlHomeNoteDetailsButton.NoteDate = strNoteDate


            Next
        Catch ex As Exception
            ' Any failure is reported in a message box captioned with this form's title; buttons
            ' added before the failure stay in the grid.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Makes the search box visible and disposes the UserControls sitting directly in the panel. It
    ''' then docks a new list control for the current language, passing Ordered as OrderedByDate;
    ''' any exception is ignored.
    ''' </summary>
    Public Sub LoadNotesList(Ordered As Boolean)
        Try
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                frmOutLookMainSimulator.txtSearch.Visible = True
                For Each ctl In frmOutLookMainSimulator.pnlListViewMessages.Controls
                    If TypeOf (ctl) Is UserControl Then
                        ctl.dispose()
                    End If
                Next

                Dim UserControlHomeNotesListNotes As New UserControlHomeNotesListNotes_Ar
                UserControlHomeNotesListNotes.OrderedByDate = Ordered
                UserControlHomeNotesListNotes.Dock = DockStyle.Fill

                frmOutLookMainSimulator.pnlListViewMessages.Controls.Add(UserControlHomeNotesListNotes)
            Else
                frmOutLookMainSimulator_En.txtSearch.Visible = True
                For Each ctl In frmOutLookMainSimulator_En.pnlListViewMessages.Controls
                    If TypeOf (ctl) Is UserControl Then
                        ctl.dispose()
                    End If
                Next

                Dim UserControlHomeNotesListNotes As New UserControlHomeNotesListNotes_En
                UserControlHomeNotesListNotes.OrderedByDate = Ordered
                UserControlHomeNotesListNotes.Dock = DockStyle.Fill

                frmOutLookMainSimulator_En.pnlListViewMessages.Controls.Add(UserControlHomeNotesListNotes)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveNote()
        ' The display string and a DateTime value are both passed to the store, so the list keeps
        ' a readable label alongside the actual timestamp.
        Dim strNoteDate As String = System.DateTime.Today.DayOfWeek.ToString().Substring(0, 3) & " " & Format(DateTime.Now(), "dd/MM/yyyy H:mm tt")
        Dim dtCurrentDate As DateTime = Date.Now()

        ' Any other strEditCase value saves nothing.
        If strEditCase = "New" Then
            OutlookDB.insertNote(txtNoteText.Text, dtCurrentDate, strNoteDate)
        ElseIf strEditCase = "Edit" Then
            OutlookDB.UpdateNote(txtNoteText.Text, dtCurrentDate, strNoteDate, intNoteID)
        End If
    End Sub

    ''' <summary>
    ''' Runs two passes over the panel. The first disposes UserControls placed directly in it, such
    ''' as the list from LoadNotesList; the second finds the "tlpControls" grid from LoadNotes and
    ''' disposes its buttons and then the grid itself. Exceptions are ignored.
    ''' </summary>
    Private Sub DeleteUserControlHomeNoteDetailButtons()
        Try
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                For Each ctl In frmOutLookMainSimulator.pnlListViewMessages.Controls
                    If TypeOf (ctl) Is UserControl Then
                        ctl.dispose()
                    End If
                Next
                frmOutLookMainSimulator.txtSearch.Visible = True
                For Each ctl In frmOutLookMainSimulator.pnlListViewMessages.Controls
                    If TypeOf (ctl) Is TableLayoutPanel AndAlso ctl.Name = "tlpControls" Then
                        For Each tctl In ctl.Controls
                            If TypeOf (tctl) Is UserControl Then
                                tctl.Dispose()
                            End If
                        Next
                        ctl.Dispose()
                    End If
                Next
            Else
                ' The English main form is cleared in the same two passes as the Arabic one.
                For Each ctl In frmOutLookMainSimulator_En.pnlListViewMessages.Controls
                    If TypeOf (ctl) Is UserControl Then
                        ctl.dispose()
                    End If
                Next
                frmOutLookMainSimulator_En.txtSearch.Visible = True
                For Each ctl In frmOutLookMainSimulator_En.pnlListViewMessages.Controls
                    If TypeOf (ctl) Is TableLayoutPanel AndAlso ctl.Name = "tlpControls" Then
                        For Each tctl In ctl.Controls
                            If TypeOf (tctl) Is UserControl Then
                                tctl.Dispose()
                            End If
                        Next
                        ctl.Dispose()
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
