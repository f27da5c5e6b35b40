''' <summary>
''' Lists notes from OutlookDB.GetAllNotes in a ListView, sorted by Note_Date, with an optional mode
''' that shows only notes from the last seven days. Each row's Tag holds its Note_ID, which
''' selection copies into the shared intNoteID and double click uses to open frmNotes in edit mode.
''' OrderedByDate is a one-shot flag: fillNotes reads it to choose order and filtering, then always
''' resets it to False, so a caller must set it again before each call that needs the week view.
''' </summary>
Public Class UserControlHomeNotesListNotes_Ar
    Public NoteDate As Date
    Public OrderedByDate As Boolean
    Dim objEx As New UnhandledExceptionRegister.cls_Exception()
    Private Sub UserControlHomeNotesListNotes_Ar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstvNotes.Items.Clear()
        lstvNotes.Columns.Clear()
        ' Columns are rebuilt here because fillNotes reads the Tag of columns 1 and 2 as the
        ' DataTable field names to display.
        lstvNotes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.Note_Text, Note_StrDate, ColumnHeader4})

        'الملاحظات
        fillNotes(lstvNotes)
    End Sub
    Private Sub lstvNotes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvNotes.DoubleClick
        Try
            ' With nothing selected SelectedItems(0) throws, and the empty Catch turns that double
            ' click into a no-op.
            If lstvNotes.SelectedItems(0).Tag > 0 Then
                properties()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lstvNotes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstvNotes.SelectedIndexChanged
        Try
            If lstvNotes.SelectedItems(0).Tag > 0 Then
                ' Clearing the selection also raises this event; the exception is swallowed and
                ' intNoteID keeps its previous value.
                intNoteID = lstvNotes.SelectedItems(0).Tag
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub fillNotes(ByVal lstView As ListView)
        Try

            lstView.Items.Clear()
            Dim myDb As New OutlookDB
            Dim DtNotes As New DataTable
            Dim DtNotes1 As New DataTable
            DtNotes1 = OutlookDB.GetAllNotes()

            Dim Dv As DataView = DtNotes1.DefaultView
            If OrderedByDate = False Then
                Dv.Sort = "Note_Date ASC "
            Else
                Dv.Sort = "Note_Date desc "
            End If
            DtNotes1 = Dv.ToTable
            ' The filter below keeps Note_Date after dt and up to today, so a note dated exactly
            ' seven days ago falls outside the window.
            Dim dt As Date = Date.Today.AddDays(-7)

            If OrderedByDate = True Then

                ' Dates go into the filter as MM/dd/yyyy with the invariant culture inside #
                ' delimiters, the date literal form DataTable.Select expects, so the result does
                ' not depend on the machine's locale. An empty window sets DtNotes to Nothing and
                ' leaves the list empty; otherwise rows come from getNotesByOneWeek rather than
                ' from the sorted table.
                If DtNotes1.Select("Note_Date > #" & dt.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and Note_Date <= #" & Date.Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#").Length = 0 Then
                    DtNotes = Nothing
                Else
                    DtNotes = OutlookDB.getNotesByOneWeek(dt)
                End If
            Else
                DtNotes = DtNotes1
            End If

            If Not DtNotes Is Nothing Then
                ' Each row becomes an item with empty main text and subitems for the two tagged
                ' fields, an empty cell and Note_ID, with the ID also kept in Tag for the
                ' handlers.
                For i As Integer = 0 To DtNotes.Rows.Count - 1
                    lstView.Items.Add("", 1)
                    Dim n As Integer = lstView.Items.Count - 1

                    Dim strName1 As String = lstView.Columns(1).Tag
                    Dim strName2 As String = lstView.Columns(2).Tag
                    lstView.Items.Item(n).SubItems.Add("" & DtNotes.Rows(i).Item(strName1))
                    lstView.Items.Item(n).SubItems.Add("" & DtNotes.Rows(i).Item(strName2))
                    lstView.Items.Item(n).SubItems.Add("")
                    lstView.Items.Item(n).SubItems.Add(DtNotes.Rows(i).Item("Note_ID"))

                    lstView.Items.Item(n).ImageIndex = 0
                    lstView.Items.Item(n).StateImageIndex = 0
                    lstView.Items.Item(n).Tag = DtNotes.Rows(i).Item("Note_ID")
                Next

            End If
            If lstView.Items.Count > 0 Then
                ' Selecting the first item raises SelectedIndexChanged, which puts that note's ID
                ' into intNoteID.
                lstView.Items(0).Selected = True
            End If

            OrderedByDate = False
        Catch ex As Exception
            ' Reset in the error path too, so a failed week view does not carry over into the next
            ' fill.
            OrderedByDate = False
            objEx.DoMyExceptionEvent("fillNotes:" + ex.Message)
        End Try
    End Sub
    Private Sub properties()
        Try

            strEditCase = "Edit"
            intNoteID = lstvNotes.SelectedItems(0).Tag

            frmNotes.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" + ex.Message)
        End Try
    End Sub
End Class
