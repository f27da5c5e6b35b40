''' <summary>
''' Represents a single note as a tile whose label, lblNote, carries the note's ID in its Tag and
''' shows selection by its background colour. A single click on the label toggles selection:
''' selecting first clears the label background of every tile of this type in the main form's
''' message panel, then highlights this one and stores its ID in the shared intNoteID. A double
''' click on the tile or its label sets the shared strEditCase to "Edit", copies the Tag into
''' intNoteID and shows frmNotes, which can then read both values.
''' </summary>
Public Class UserControlHomeNoteDetailsButton_En
    Public NoteDate As String
    Dim objEx As New UnhandledExceptionRegister.cls_Exception()
    Private Sub UserControlHomeNoteDetailsButton_En_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Transparent is the unselected state that SelectNote tests for, so the tile starts
        ' deselected.
        lblNote.BackColor = Color.Transparent
    End Sub

    Private Sub UserControlHomeNoteDetailsButton_En_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        properties()
    End Sub
    Private Sub lblNote_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNote.DoubleClick
        properties()
    End Sub
    Private Sub lblNote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblNote.Click
        SelectNote()
    End Sub
    ''' <summary>
    ''' Both globals are set before frmNotes.Show so the form sees edit mode and the chosen note; a
    ''' failure, such as a Tag that cannot convert to an integer, is reported with the prefix "1:".
    ''' </summary>
    Private Sub properties()
        Try
            strEditCase = "Edit"

            intNoteID = lblNote.Tag
            frmNotes.Show()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only two colours are handled: CornflowerBlue deselects and returns without touching
    ''' intNoteID, Transparent selects, and any other background leaves the click with no effect.
    ''' </summary>
    Private Sub SelectNote()
        If lblNote.BackColor = Color.CornflowerBlue Then
            lblNote.BackColor = Color.Transparent
            Return
        End If
        If lblNote.BackColor = Color.Transparent Then
            ' The language only decides which main form's panel holds the tiles; both branches
            ' walk panel, TableLayoutPanel, this tile type, its inner TableLayoutPanel, then
            ' Label.
            If objGlobalCandidate.CAN_Language = Language.Arabic Then
                For Each ctl In frmOutLookMainSimulator.pnlListViewMessages.Controls
                    If TypeOf ctl Is TableLayoutPanel Then
                        For Each cct In ctl.controls
                            If TypeOf cct Is UserControlHomeNoteDetailsButton_En Then
                                For Each cru In cct.controls
                                    If TypeOf cru Is TableLayoutPanel Then
                                        For Each t In cru.controls
                                            If TypeOf t Is Label Then
                                                ' This clears this tile's own label too, which is
                                                ' why the highlight is applied only after the loop,
                                                ' so at most one tile stays highlighted.
                                                t.BackColor = Color.Transparent
                                            End If
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            Else
                For Each ctl In frmOutLookMainSimulator_En.pnlListViewMessages.Controls
                    If TypeOf ctl Is TableLayoutPanel Then
                        For Each cct In ctl.controls
                            If TypeOf cct Is UserControlHomeNoteDetailsButton_En Then
                                For Each cru In cct.controls
                                    If TypeOf cru Is TableLayoutPanel Then
                                        For Each t In cru.controls
                                            If TypeOf t Is Label Then
                                                t.BackColor = Color.Transparent
                                            End If
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
            lblNote.BackColor = Color.CornflowerBlue
            ' intNoteID changes only on selection, so deselecting keeps the last selected ID.
            intNoteID = lblNote.Tag
        End If

    End Sub
End Class
