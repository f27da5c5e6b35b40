' Partial form code that builds the mail-folder and contacts-folder trees from OutlookDB, lists
' the messages of one folder, and deletes folders or messages. LoadFolders rebuilds a tree from
' folder rows, storing each folder ID in the node's Tag; DeleteFolder reads that Tag back and
' calls LoadFolders(True) to redraw the tree it changed. FillMessages turns each message row into
' a list item, using getColHeder to map each visible column header to a data field name, and
' stores msgID in the item's Tag. DeleteFolderOrMessage uses conActiveControl to choose between
' deleting a folder and deleting the selected messages, then refills the current folder,
' intMessageFolder, keeping the selection near where it was. Every handler reports failures to
' objEx with a numeric prefix from 19 to 23 that identifies the routine.
Partial Public Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Read by DeleteFolderOrMessage: when it is the mail-folder tree, the delete acts on a folder,
    ''' otherwise on the selected messages.
    ''' </summary>
    Dim conActiveControl As Control

    ''' <summary>
    ''' getColHeder returns these headers as the first element of its result, each paired with the
    ''' name of the message field shown in that column.
    ''' </summary>
    Friend WithEvents colPriority As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAttachment As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFlag As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFrom As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSubject As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRecevied As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAccounts As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSent As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWatchIgnore As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMsgId As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Cleared at the start of every FillMessages call, so no preview text from the previous folder
    ''' is left showing.
    ''' </summary>
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    ''' <summary>
    ''' FillMessages attaches this list as both the large and small image list; read/unread and
    ''' follow-up icons are indexes into it.
    ''' </summary>
    Friend WithEvents imgListMessages As System.Windows.Forms.ImageList

    ''' <summary>
    ''' With bCheckEmpty False the mail tree is always rebuilt; with True only the tree that
    ''' currently has a selected node is rebuilt (mail first, then contacts), and nothing happens if
    ''' neither has one.
    ''' </summary>
    Sub LoadFolders(Optional ByRef bCheckEmpty As Boolean = True)

        If bCheckEmpty = False Then
            Try
                treeViewMailFolders.Nodes.Clear()
                ' Rows with fld_Parent 0 become root nodes; every other row is hung under an
                ' existing node, so a child is placed only after its parent's row has already been
                ' added.
                Dim dt As DataTable = OutlookDB.GetOutFolders(0)

                For i As Integer = 0 To dt.Rows.Count - 1

                    If dt.Rows(i).Item("fld_Parent") = 0 Then
                        Dim tv As New TreeNode
                        tv = treeViewMailFolders.Nodes.Add(dt.Rows(i).Item("fld_Name"))
                        ' The folder ID kept in Tag is what DeleteFolder reads to decide whether
                        ' the folder may be deleted.
                        tv.Tag = dt.Rows(i).Item("fld_ID")
                        tv.ImageIndex = dt.Rows(i).Item("fld_img")
                        ' Setting both indexes to fld_img keeps the same icon when the node is
                        ' selected.
                        tv.SelectedImageIndex = dt.Rows(i).Item("fld_img")
                    Else

                        Dim tv As New TreeNode
                        ' The parent lookup searches the tree built so far, so it can only find
                        ' nodes added by earlier rows of this table.
                        tv = InternetDB.GetParentNode(dt.Rows(i).Item("fld_Parent"), treeViewMailFolders)
                        Dim tvChild As New TreeNode
                        tvChild = tv.Nodes.Add(CStr(dt.Rows(i).Item("fld_Name")))
                        tvChild.Tag = dt.Rows(i).Item("fld_ID")
                        tvChild.ImageIndex = dt.Rows(i).Item("fld_img")
                        tvChild.SelectedImageIndex = dt.Rows(i).Item("fld_img")


                    End If
                Next

                If treeViewMailFolders.Nodes IsNot Nothing Then
                    ' Opens every level so that nested folders are visible straight after a
                    ' rebuild.
                    treeViewMailFolders.ExpandAll()
                End If


            Catch ex As Exception
                objEx.DoMyExceptionEvent("19:" & ex.Message)
            End Try
        Else
            ' This branch repeats the unconditional rebuild above, but only runs when a mail
            ' folder is selected, which is the case right after DeleteFolder changes a mail
            ' folder.
            If treeViewMailFolders.SelectedNode IsNot Nothing Then

                Try
                    treeViewMailFolders.Nodes.Clear()
                    Dim dt As DataTable = OutlookDB.GetOutFolders(0)

                    For i As Integer = 0 To dt.Rows.Count - 1

                        If dt.Rows(i).Item("fld_Parent") = 0 Then
                            Dim tv As New TreeNode
                            tv = treeViewMailFolders.Nodes.Add(dt.Rows(i).Item("fld_Name"))
                            tv.Tag = dt.Rows(i).Item("fld_ID")
                            tv.ImageIndex = dt.Rows(i).Item("fld_img")
                            tv.SelectedImageIndex = dt.Rows(i).Item("fld_img")
                        Else

                            Dim tv As New TreeNode
                            tv = InternetDB.GetParentNode(dt.Rows(i).Item("fld_Parent"), treeViewMailFolders)
                            Dim tvChild As New TreeNode
                            tvChild = tv.Nodes.Add(CStr(dt.Rows(i).Item("fld_Name")))
                            tvChild.Tag = dt.Rows(i).Item("fld_ID")
                            tvChild.ImageIndex = dt.Rows(i).Item("fld_img")
                            tvChild.SelectedImageIndex = dt.Rows(i).Item("fld_img")


                        End If
                    Next

                    If treeViewMailFolders.Nodes IsNot Nothing Then
                        treeViewMailFolders.ExpandAll()
                    End If


                Catch ex As Exception
                    objEx.DoMyExceptionEvent("19:" & ex.Message)
                End Try
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                Try
                    trContactsFolders.Nodes.Clear()
                    ' The contacts tree is filled by LoadContactsFolders rather than from the
                    ' folder rows used for mail.
                    LoadContactsFolders()
                    If trContactsFolders.Nodes IsNot Nothing Then
                        trContactsFolders.ExpandAll()
                    End If

                Catch ex As Exception
                    objEx.DoMyExceptionEvent("19:" & ex.Message)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' If both trees have a selected node, the mail tree takes priority.
    ''' </summary>
    Private Sub DeleteFolder()
        Try


            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                Dim strFolderName As String = treeViewMailFolders.SelectedNode.Text
                Dim intFolderID As Integer = treeViewMailFolders.SelectedNode.Tag
                ' Mail folders with IDs 0 to 9 can never be deleted or moved by this method.
                If intFolderID > 9 Then
                    ' A folder directly under folder 7 is deleted permanently; any other folder is
                    ' only moved under folder 7.
                    If treeViewMailFolders.SelectedNode.Parent.Tag = 7 Then

                        ' Text for key 36 is split at "@" and the folder name goes between the
                        ' first two pieces, e.g. "Delete @?" with folder "Work" gives "Delete
                        ' Work?"; any pieces after the second are dropped.
                        Dim strMsgSplit() As String = objGlobalKeys.GetKey(36, EVVENIXLanguage.[Nothing]).Split("@")
                        Dim strMsg As String = ""
                        If strMsgSplit.Length > 1 Then
                            strMsg = strMsgSplit(0) & strFolderName & strMsgSplit(1)
                        Else
                            strMsg = strMsgSplit(0)
                        End If
                        ' "###" in the message text marks a line break.
                        strMsg = strMsg.Replace("###", Environment.NewLine)
                        If MessageBox.Show(strMsg, "Microsoft Outlook 2013", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

                            OutlookDB.DeleteOutFolder(intFolderID)
                            ' Passing True rebuilds the mail tree, because its node is still
                            ' selected at this point.
                            LoadFolders(True)
                        End If

                    Else
                        ' Key 37 marks the folder name with "@@@" rather than the single "@" used
                        ' with key 36.
                        If MessageBox.Show(objGlobalKeys.GetKey(37, EVVENIXLanguage.[Nothing]).Replace("@@@", strFolderName).Replace("###", Environment.NewLine), "Microsoft Outlook 2013", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                            OutlookDB.MoveFolder(intFolderID, 7)
                            LoadFolders(True)
                        End If

                    End If
                End If

            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then

                Dim strFolderName As String = trContactsFolders.SelectedNode.Text
                Dim intFolderID As Integer = trContactsFolders.SelectedNode.Tag
                ' Contacts folders with IDs 0 to 2 can never be deleted; others are deleted
                ' permanently, with no move step.
                If intFolderID > 2 Then

                    Dim strMsgSplit() As String = objGlobalKeys.GetKey(36, EVVENIXLanguage.[Nothing]).Split("@")
                    Dim strMsg As String = ""
                    If strMsgSplit.Length > 1 Then
                        strMsg = strMsgSplit(0) & strFolderName & strMsgSplit(1)
                    Else
                        strMsg = strMsgSplit(0)
                    End If
                    strMsg = strMsg.Replace("###", Environment.NewLine)
                    If MessageBox.Show(strMsg, "Microsoft Outlook 2013", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

                        OutlookDB.DeleteContactFolder(intFolderID)
                        LoadFolders(True)
                    End If
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("20:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' intSelectedItem is the index to reselect after the refill; out-of-range values are clamped
    ''' below.
    ''' </summary>
    Sub FillMessages(ByVal intFolderID As Integer, Optional ByVal intSelectedItem As Integer = 0)
        Try

            lstViewMessages.Items.Clear()
            lblTo.Text = Nothing
            lblFrom.Text = Nothing
            lblSubject.Text = Nothing
            lstViewMessages.LargeImageList = imgListMessages
            lstViewMessages.SmallImageList = imgListMessages

            Dim dtMessages As DataTable = OutlookDB.getMessages(intFolderID)
            ' Item indexes match row indexes because the list was cleared above and exactly one
            ' item is added per row, in order, so Items(intRowsCount) is always the item created
            ' at column 0 of this row.
            For intRowsCount As Integer = 0 To dtMessages.Rows.Count - 1

                'Input columns
                For colCounter As Integer = 0 To lstViewMessages.Columns.Count - 1
                    ' The header text selects the data field through getColHeder; an unrecognised
                    ' header yields an empty field name, the row lookup then fails, and the
                    ' handler stops the whole fill.
                    Dim col As String = lstViewMessages.Columns.Item(colCounter).Text


                    ' Column 0 creates the item; every later column only adds a subitem to it, so
                    ' column 0 must be processed first.
                    If colCounter = 0 Then
                        Dim itmX As ListViewItem = lstViewMessages.Items.Add("" & dtMessages.Rows(intRowsCount).Item(getColHeder(col).Item(1)))
                        If dtMessages.Rows(intRowsCount).Item("msgRead") Then
                            itmX.ImageIndex = MessageImages.imgRead
                        Else
                            itmX.ImageIndex = MessageImages.imgUnRead
                        End If
                    ElseIf colCounter = 2 Then
                        lstViewMessages.Items(intRowsCount).SubItems.Add("" & dtMessages.Rows(intRowsCount).Item(getColHeder(col).Item(1)))
                        ' A null or zero follow-up ID is changed to 1 in this in-memory row so
                        ' that an image case can be chosen below.
                        If CheckNull(dtMessages.Rows(intRowsCount).Item("msgfollowup_ID")) = 0 Then

                            dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = 1

                        End If
                        Dim intimg As Int32
                        ' FollowUpThisWeek shares the next-week image, and FollowUpWithoutDate and
                        ' FollowUpSpecial share the today image; any other value leaves intimg at
                        ' 0.
                        If dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpClear Then
                            intimg = MessageImages.imgFollowupClear
                        ElseIf dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpToday Then
                            intimg = MessageImages.imgFollowupToday
                        ElseIf dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpTomorow Then
                            intimg = MessageImages.imgFollowupTomorrow
                        ElseIf dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpThisWeek Then
                            intimg = MessageImages.imgFollowupNextWeek
                        ElseIf dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpNextWeek Then
                            intimg = MessageImages.imgFollowupNextWeek
                        ElseIf dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpWithoutDate Then
                            intimg = MessageImages.imgFollowupToday
                        ElseIf dtMessages.Rows(intRowsCount).Item("msgfollowup_ID") = FollowUpMessage.FollowUpSpecial Then
                            intimg = MessageImages.imgFollowupToday
                        End If

                        ' The icon is set on the subitem of column 2 through the list's window
                        ' handle, using the row index and that column's index.
                        Call ListView_SetSubItemImageIndex(lstViewMessages.Handle, intRowsCount, lstViewMessages.Columns.Item(colCounter).Index, intimg)

                    Else
                        lstViewMessages.Items(intRowsCount).SubItems.Add("" & dtMessages.Rows(intRowsCount).Item(getColHeder(col).Item(1)))
                    End If
                Next colCounter
                'Add an additional unseen, but tracable MessageID column for code references
                lstViewMessages.Items(intRowsCount).SubItems.Add("" & dtMessages.Rows(intRowsCount).Item("msgID"))
                ' The Tag holds msgID, which DeleteFolderOrMessage passes to OutlookDB.DeleteMsg
                ' for each selected item.
                lstViewMessages.Items(intRowsCount).Tag = dtMessages.Rows(intRowsCount).Item("msgID")
            Next intRowsCount

            If lstViewMessages.Items.Count > 0 Then
                ' Selects the message at the requested index, kept within the list, so a list that has items starts with one selected.
                lstViewMessages.Items(Math.Max(0, Math.Min(intSelectedItem, lstViewMessages.Items.Count - 1))).Selected = True
            End If


        Catch ex As Exception
            objEx.DoMyExceptionEvent("21:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a two-element list: index 0 the matching ColumnHeader and index 1 the message field
    ''' name; FillMessages uses only index 1. An unmatched header gives a new empty ColumnHeader and
    ''' an empty field name, and an error gives Nothing.
    ''' </summary>
    Function getColHeder(ByVal strColText As String) As ArrayList
        Try
            Dim conOutlookMsgCol As New ColumnHeader
            Dim strField As String = ""
            ' Removes "< " and "> " wherever they occur, so a header shown as "< Subject" still
            ' matches "Subject".
            strColText = strColText.Replace("< ", "")
            strColText = strColText.Replace("> ", "")
            Select Case strColText

                ' Each case accepts the English header, an Arabic header or, for attachment and
                ' flag, a single symbol.
                Case "Follow Up", "متابعة"

                    conOutlookMsgCol = colPriority
                    strField = "msgProirity"
                Case "Attachment", "&"

                    conOutlookMsgCol = colAttachment
                    strField = "msgAttachment"
                Case "Flag", "%"

                    conOutlookMsgCol = colFlag
                    strField = "msfFalg"
                Case "From", "من"

                    conOutlookMsgCol = colFrom
                    strField = "msgFrom"
                Case "Subject", "الموضوع"

                    conOutlookMsgCol = colSubject
                    strField = "msgSubject"
                Case "Received", "إستلام"

                    conOutlookMsgCol = colRecevied
                    strField = "msgRecieved"

                Case "Accounts", "حساب"

                    conOutlookMsgCol = colAccounts
                    strField = "msgAccount"
                Case "Size", "حجم"

                    conOutlookMsgCol = colSize
                    strField = "msgSize"
                Case "Sent", "تاريخ الارسال"

                    conOutlookMsgCol = colSent
                    strField = "msgSent"
                Case "To", "إلى"

                    conOutlookMsgCol = colTo
                    strField = "msgTo"
                Case "Watch/Ignore", "مراقبة و تجاهل"

                    conOutlookMsgCol = colWatchIgnore
                    strField = "msgWatchIgnor"
                Case "msgID"

                    conOutlookMsgCol = colMsgId
                    strField = "msgID"
            End Select

            Return New ArrayList From {conOutlookMsgCol, strField}
        Catch ex As Exception
            objEx.DoMyExceptionEvent("22:" & ex.Message)
            Return Nothing
        End Try
    End Function
    Sub LoadContacts()

    End Sub

    ''' <summary>
    ''' The message branch needs at least one selected item, since the first selected item's index
    ''' and Tag are read directly.
    ''' </summary>
    Sub DeleteFolderOrMessage()
        Try
            If conActiveControl Is treeViewMailFolders Then
                DeleteFolder()
            Else
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(41, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = DialogResult.Yes Then
                    ' The index of the first selected item is kept so that the refill can reselect
                    ' near it; e.g. deleting the last of 5 messages (index 4) leaves 4 items, and
                    ' FillMessages clamps the selection to index 3.
                    Dim intSelectedItem As Integer = lstViewMessages.SelectedItems.Item(0).Index
                    Dim intMessageID As Integer = lstViewMessages.SelectedItems.Item(0).Tag
                    ' In folder 7, the folder that deleted folders are moved into, messages are
                    ' deleted with True; in any other folder with False.
                    If intMessageFolder = 7 Then
                        For Each itmX As ListViewItem In lstViewMessages.SelectedItems
                            OutlookDB.DeleteMsg(itmX.Tag, True)
                        Next
                    Else
                        For Each itmX As ListViewItem In lstViewMessages.SelectedItems
                            OutlookDB.DeleteMsg(itmX.Tag, False)
                        Next
                    End If
                    ' Refills the same folder so the deleted messages disappear and the selection
                    ' lands on the neighbouring item.
                    FillMessages(intMessageFolder, intSelectedItem)
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("23:" & ex.Message)
        End Try
    End Sub
End Class
