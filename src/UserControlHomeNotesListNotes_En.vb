''' <summary>
''' Shows notes in a list view and opens the selected one for editing. On load the columns are
''' rebuilt and fillNotes loads either all notes sorted by date ascending or, when OrderedByDate is
''' set, the notes returned by getNotesByOneWeek for the past week. Each row's Tag holds its
''' Note_ID, which selection and double-click copy into the shared intNoteID before properties shows
''' frmNotes. OrderedByDate is cleared after every fill, so it affects one call only.
''' </summary>
Public Class UserControlHomeNotesListNotes_En

    Public NoteDate As Date
    Public OrderedByDate As Boolean
    Dim objEx As New UnhandledExceptionRegister.cls_Exception


    Private Sub UserControlHomeNotesListNotes_En_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lstvNotes.Items.Clear()
        lstvNotes.Columns.Clear()
        ' fillNotes takes the data column names from the Tag of columns 1 and 2, so Note_Text and
        ' Note_StrDate must stay in those positions.
        lstvNotes.Columns.AddRange(New ColumnHeader() {ColumnHeader1, Note_Text, Note_StrDate, ColumnHeader4})
        fillNotes(lstvNotes)

    End Sub
    Private Sub lstvNotes_DoubleClick(sender As Object, e As EventArgs) Handles lstvNotes.DoubleClick
        Try
            ' With nothing selected SelectedItems(0) throws and the empty Catch ignores it, so
            ' double-clicking empty space does nothing.
            If lstvNotes.SelectedItems(0).Tag > 0 Then

                properties()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lstvNotes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstvNotes.SelectedIndexChanged
        Try
            ' This event also fires when the selection clears; the resulting exception is ignored
            ' and intNoteID keeps its last value.
            If lstvNotes.SelectedItems(0).Tag > 0 Then
                intNoteID = lstvNotes.SelectedItems(0).Tag()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub fillNotes(lstView As ListView)
        Try
            Dim i As Integer
            Dim oOutlookDB As New OutlookDB
            lstView.Items.Clear()
            Dim dtAllNotes As New DataTable
            Dim dtNotes As New DataTable
            Dim dt As New DataTable
            dtAllNotes = OutlookDB.GetAllNotes
            Dim dv As DataView = dtAllNotes.DefaultView
            If Not OrderedByDate Then
                dv.Sort = "Note_Date ASC "
            Else
                dv.Sort = "Note_Date desc "
            End If
            dt = dv.ToTable
            Dim DateOneWeekBefore As Date = Date.Today.AddDays(-7)
            If OrderedByDate Then
                Dim aAll() As DataRow
                ' DataTable.Select needs #MM/dd/yyyy# literals in the invariant culture; the
                ' window covers the last seven days including today but excludes the day exactly
                ' seven days back.
                aAll = dt.Select("Note_Date > #" & DateOneWeekBefore.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and Note_Date <= #" & Date.Today.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#")
                ' This check only decides whether the list is empty; the rows shown come from
                ' getNotesByOneWeek, not from the sorted table.
                If (aAll.Length = 0) Then
                    dtNotes = Nothing
                Else
                    dtNotes = OutlookDB.getNotesByOneWeek(DateOneWeekBefore)
                End If
            Else
                dtNotes = dt
            End If
            If Not dtNotes Is Nothing Then
                For i = 0 To dtNotes.Rows.Count - 1 Step 1
                    lstView.Items.Add("", 1)
                    Dim idx As Integer = lstView.Items.Count - 1
                    ' Reads the data column name for this cell from the column header's Tag.
                    Dim colNoteText As String = lstView.Columns(1).Tag
                    Dim colNoteStrDate As String = lstView.Columns(2).Tag
                    lstView.Items(idx).SubItems.Add("" & dtNotes.Rows(i)(colNoteText))
                    lstView.Items(idx).SubItems.Add("" & dtNotes.Rows(i)(colNoteStrDate))
                    lstView.Items(idx).SubItems.Add("")
                    ' The third cell stays blank and the fourth shows the note ID.
                    lstView.Items(idx).SubItems.Add(dtNotes.Rows(i)("Note_ID"))
                    lstView.Items(idx).ImageIndex = 0
                    lstView.Items(idx).StateImageIndex = 0
                    lstView.Items(idx).Tag = dtNotes.Rows(i)("Note_ID")
                Next
            End If
            If (lstView.Items.Count > 0) Then
                ' Selecting the first row raises SelectedIndexChanged, which sets intNoteID to
                ' that row's ID.
                lstView.Items(0).Selected = True
            End If
            OrderedByDate = False
        Catch ex As Exception
            objEx.DoMyExceptionEvent(ex.Message)
        End Try
    End Sub
    Private Sub properties()
        Try
            strEditCase = "Edit" 'to appear the note details in the form frmNote
            ' Rereads the ID so the form opens the row just double-clicked.
            intNoteID = lstvNotes.SelectedItems(0).Tag()
            frmNotes.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub
End Class
