' Manages the form's mail folder tree and its message list. It rebuilds the folder tree from the
' folder table, deletes or moves folders and messages after asking the user, and fills the message
' list from the messages table. DeleteFolder refreshes through LoadFolders after each change, and
' DeleteFolderOrMessage redraws the current folder through FillMessages. FillMessages relies on
' getColHeder to turn each visible column heading into a data column name, so the on-screen column
' order decides the sub-item order. Folder IDs live in tree node Tags and message IDs in list item
' Tags, and the delete paths read them back from there.
Imports EVVENIXDLL
Imports System.Runtime.InteropServices

Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' DeleteFolderOrMessage compares this against the folder tree to choose between deleting a
    ''' folder and deleting messages.
    ''' </summary>
    Dim conActiveControl As Control
    ''' <summary>
    ''' FillMessages assigns this list as both the large and small image list, so the icon indices 3
    ''' to 8 used there refer to images in it.
    ''' </summary>
    Friend WithEvents imgListMessages As System.Windows.Forms.ImageList
    ''' <summary>
    ''' getColHeder returns these header objects alongside the data column name matched to a
    ''' heading's text.
    ''' </summary>
    Friend WithEvents colAttachment As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFlag As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRecevied As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAccounts As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSent As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWatchIgnore As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMsgId As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' FillMessages clears these three labels whenever the list is refilled, so they never show
    ''' details of a message from the previous folder.
    ''' </summary>
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label

    ''' <summary>
    ''' With bCheckEmpty False, the mail tree is always rebuilt. With True, the mail tree is rebuilt
    ''' only if it has a selected node, otherwise the contacts tree is rebuilt if it has one, and
    ''' otherwise nothing happens.
    ''' </summary>
    Public Sub LoadFolders(Optional ByRef bCheckEmpty As Boolean = True)
        If bCheckEmpty = False Then
            Try

                ' Clearing first lets each call build the tree from scratch, so deleted or moved
                ' folders disappear and nothing is added twice.
                treeViewMailFolders.Nodes.Clear()
                ' 
                ' Get Folders Of parent
                '  

                Dim dtFolders As DataTable = OutlookDB.GetOutFolders(0)
                Dim drFolderCurrent As DataRow
                Dim intFolderCount As Integer
                For intFolderCount = 0 To dtFolders.Rows.Count - 1
                    ' A parent ID of 0 marks a top-level folder, which is added directly to the
                    ' tree's root collection.
                    If dtFolders.Rows(intFolderCount)("fld_Parent") = 0 Then
                        Dim ndFolder As New TreeNode
                        drFolderCurrent = dtFolders.Rows(intFolderCount)
                        ' Nodes.Add returns the new node. Its Tag keeps the folder ID that
                        ' DeleteFolder later reads back, and the same fld_img index is used for
                        ' both states so the icon does not change on selection.
                        With treeViewMailFolders.Nodes.Add(drFolderCurrent.Item("fld_Name"))
                            .Tag = dtFolders.Rows(intFolderCount)("fld_ID")
                            .ImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                            .SelectedImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                        End With
                    Else
                        Dim ndSubFolder As New TreeNode
                        ' The parent is looked up in the tree built so far, so a sub-folder's
                        ' parent row is expected to come before it in the table. If no parent is
                        ' found, the Add below fails and the Catch reports it.
                        Dim TRParentNode As Windows.Forms.TreeNode = InternetDB.GetParentNode(dtFolders.Rows(intFolderCount)("fld_Parent"), treeViewMailFolders)
                        Dim ndSubFolderNode As New TreeNode
                        With TRParentNode.Nodes.Add(dtFolders.Rows(intFolderCount)("fld_Name"))
                            .Tag = dtFolders.Rows(intFolderCount)("fld_ID")
                            .ImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                            .SelectedImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                        End With
                    End If
                Next
                ' ExpandAll opens every level so nested folders are visible right after a rebuild.
                If treeViewMailFolders.Nodes IsNot Nothing Then
                    treeViewMailFolders.ExpandAll()
                End If


            Catch ex As Exception
                ' Each method here reports its caught exceptions with its own numeric prefix, and
                ' this one uses 19.
                objEx.DoMyExceptionEvent("19:" + ex.Message)
            End Try
        Else
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                Try
                    ' Same rebuild of the mail tree as the unconditional branch. It runs when the
                    ' refresh was requested while a mail folder was selected.
                    treeViewMailFolders.Nodes.Clear()
                    ' 
                    ' Get Folders Of parent
                    '  
                    Dim dtFolders As DataTable = OutlookDB.GetOutFolders(0)

                    Dim drFolderCurrent As DataRow
                    Dim intFolderCount As Integer
                    For intFolderCount = 0 To dtFolders.Rows.Count - 1
                        If dtFolders.Rows(intFolderCount)("fld_Parent") = 0 Then
                            Dim ndFolder As New TreeNode
                            drFolderCurrent = dtFolders.Rows(intFolderCount)
                            With treeViewMailFolders.Nodes.Add(drFolderCurrent.Item("fld_Name"))
                                .Tag = dtFolders.Rows(intFolderCount)("fld_ID")
                                .ImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                                .SelectedImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                            End With
                        Else
                            Dim ndSubFolder As New TreeNode
                            Dim TRParentNode As Windows.Forms.TreeNode = InternetDB.GetParentNode(dtFolders.Rows(intFolderCount)("fld_Parent"), treeViewMailFolders)
                            Dim ndSubFolderNode As New TreeNode
                            With TRParentNode.Nodes.Add(dtFolders.Rows(intFolderCount)("fld_Name"))
                                .Tag = dtFolders.Rows(intFolderCount)("fld_ID")
                                .ImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                                .SelectedImageIndex = dtFolders.Rows(intFolderCount)("fld_img")
                            End With
                        End If

                    Next
                    If treeViewMailFolders.Nodes IsNot Nothing Then
                        treeViewMailFolders.ExpandAll()
                    End If

                Catch ex As Exception
                    objEx.DoMyExceptionEvent("19:" + ex.Message)
                End Try
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                Try
                    ' The contacts tree is emptied here and LoadContactsFolders fills it again.
                    trContactsFolders.Nodes.Clear()
                    LoadContactsFolders()
                    If trContactsFolders.Nodes IsNot Nothing Then
                        trContactsFolders.ExpandAll()
                    End If

                Catch ex As Exception
                    objEx.DoMyExceptionEvent("19:" + ex.Message)
                End Try
            End If
        End If
    End Sub
    Private Sub DeleteFolder()
        Try

            ' Delete Folder And Sub Folder
            ' -------------------------------
            If treeViewMailFolders.SelectedNode IsNot Nothing Then
                Dim strFolderName As String = treeViewMailFolders.SelectedNode.Text
                ' The Tag holds the fld_ID that LoadFolders stored, converted back to an Integer.
                Dim intSelectedFolderID As Integer = treeViewMailFolders.SelectedNode.Tag

                ' Only folders with IDs above 9 can be deleted or moved. Selecting a folder with a
                ' lower ID does nothing.
                If intSelectedFolderID > 9 Then
                    ' Case Delete must delete with Sub Folders
                    If treeViewMailFolders.SelectedNode.Parent IsNot Nothing AndAlso treeViewMailFolders.SelectedNode.Parent.Tag = 7 Then
                        Dim arrText() As String
                        ' The prompt text is split at "@" and the folder name is put between the
                        ' first two pieces. For a text A@B the result is A, the name, then B.
                        ' Anything after a second "@" is dropped, and with no "@" the text is
                        ' shown without the name.
                        arrText = objGlobalKeys.GetKey(36, EVVENIXLanguage.[Nothing]).Split("@"c)
                        Dim DeleteText As String
                        If arrText.Length > 1 Then
                            DeleteText = arrText(0) & strFolderName & arrText(1)
                        Else
                            DeleteText = arrText(0)
                        End If
                        ' Any "###" in the prompt is turned into a line break.
                        DeleteText = DeleteText.Replace("###", vbCrLf)
                        If MessageBox.Show(DeleteText, "Microsoft Outlook 2013", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            OutlookDB.DeleteOutFolder(intSelectedFolderID)
                            ' The mail tree still has its selection here, so LoadFolders(True)
                            ' takes the mail branch and rebuilds the mail tree.
                            LoadFolders(True)
                        End If

                    Else
                        ' This prompt is filled differently: every "@@@" is replaced by the folder
                        ' name.
                        Dim DeleteText As String = objGlobalKeys.GetKey(37, EVVENIXLanguage.[Nothing]).Replace("@@@", strFolderName).Replace("###", vbCrLf)
                        If MessageBox.Show(DeleteText, "Microsoft Outlook 2013", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) _
                            = Windows.Forms.DialogResult.Yes Then
                            ' Moving the folder under folder 7 takes its sub-folders along in the
                            ' rebuilt tree, because they still point to it as their parent.
                            OutlookDB.MoveFolder(intSelectedFolderID, 7)
                            LoadFolders(True)
                        End If
                    End If
                End If
            ElseIf trContactsFolders.SelectedNode IsNot Nothing Then
                Dim strFolderName As String = trContactsFolders.SelectedNode.Text
                Dim intSelectedFolderID As Integer = trContactsFolders.SelectedNode.Tag
                ' Contact folders with IDs 1 and 2 are never offered for deletion.
                If intSelectedFolderID > 2 Then
                    Dim arrText() As String
                    arrText = objGlobalKeys.GetKey(36, EVVENIXLanguage.[Nothing]).Split("@"c)
                    Dim DeleteText As String
                    If arrText.Length > 1 Then
                        DeleteText = arrText(0) & strFolderName & arrText(1)
                    Else
                        DeleteText = arrText(0)
                    End If
                    DeleteText = DeleteText.Replace("###", vbCrLf)
                    If MessageBox.Show(DeleteText, "Microsoft Outlook 2013", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        OutlookDB.DeleteContactFolder(intSelectedFolderID)
                        ' This branch runs only when the mail tree has no selection, so
                        ' LoadFolders(True) falls through to rebuilding the contacts tree.
                        LoadFolders(True)
                    End If
                End If

            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("20:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rows are added in table order to a list that was just cleared, so each item's index equals
    ''' its row index. The code below relies on this when it uses Items.Item(intMsgIndex).
    ''' </summary>
    Public Sub FillMessages(ByVal intFolderID As Integer, Optional ByVal intSelectedItem As Integer = 0)
        Try
            lstViewMessages.Items.Clear()
            lblTo.Text = Nothing
            lblFrom.Text = Nothing
            lblSubject.Text = Nothing
            lstViewMessages.LargeImageList = imgListMessages
            lstViewMessages.SmallImageList = imgListMessages
            Dim dtMessages As DataTable = OutlookDB.getMessages(intFolderID)
            For intMsgIndex As Integer = 0 To dtMessages.Rows.Count - 1
                Dim lstItm As ListViewItem
                For intColIndex As Integer = 0 To lstViewMessages.Columns.Count - 1
                    Dim strColHeader As String = lstViewMessages.Columns.Item(intColIndex).Text
                    If intColIndex = 0 Then
                        ' The first column creates the item itself, and each later column adds a
                        ' sub-item. getColHeder(...)(1) is the data column name matching the
                        ' heading, and prefixing "" turns a null field into an empty string.
                        lstItm = (lstViewMessages.Items.Add("" & dtMessages.Rows(intMsgIndex).Item(getColHeder(strColHeader)(1))))
                        ' Read messages get icon 4 and unread ones get icon 5.
                        If dtMessages.Rows(intMsgIndex).Item("msgRead") Then lstItm.ImageIndex = 4 Else lstItm.ImageIndex = 5
                    ElseIf intColIndex = 2 Then
                        ' Besides its text, the third column carries the follow-up icon for the
                        ' message.
                        lstViewMessages.Items.Item(intMsgIndex).SubItems.Add("" & dtMessages.Rows(intMsgIndex).Item(getColHeder(strColHeader)(1)))
                        ' A follow-up value that CheckNull reports as 0 is written back into the
                        ' row as 1 before the comparisons below.
                        If CheckNull(dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID")) = 0 Then
                            dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = 1
                        End If
                        Dim intFollowUpIcon As Integer
                        ' Icon choice by follow-up kind: Clear gives 3, Tomorow gives 7, ThisWeek
                        ' and NextWeek give 8, and Today, WithoutDate and Special give 6. A value
                        ' matching none of these leaves the icon index at 0.
                        If dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpClear Then
                            intFollowUpIcon = 3
                        ElseIf dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpToday Then
                            intFollowUpIcon = 6
                        ElseIf dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpTomorow Then
                            intFollowUpIcon = 7
                        ElseIf dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpThisWeek Then
                            intFollowUpIcon = 8
                        ElseIf dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpNextWeek Then
                            intFollowUpIcon = 8
                        ElseIf dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpWithoutDate Then
                            intFollowUpIcon = 6
                        ElseIf dtMessages.Rows(intMsgIndex).Item("msgfollowup_ID") = FollowUpMessage.FollowUpSpecial Then
                            intFollowUpIcon = 6
                        End If
                        ' The sub-item icon is set through the list's window handle, at the row
                        ' just added and the column's own index.
                        ListView_SetSubItemImageIndex(Me.lstViewMessages.Handle, intMsgIndex, lstViewMessages.Columns.Item(intColIndex).Index, intFollowUpIcon)
                    Else
                        lstViewMessages.Items.Item(intMsgIndex).SubItems.Add("" & dtMessages.Rows(intMsgIndex).Item(getColHeder(strColHeader)(1)))
                    End If
                Next
                ' One extra sub-item after all visible columns holds the message ID. The Tag keeps
                ' the same ID for DeleteFolderOrMessage to pass to DeleteMsg.
                lstViewMessages.Items.Item(intMsgIndex).SubItems.Add("" & dtMessages.Rows(intMsgIndex).Item("msgID"))
                lstViewMessages.Items.Item(intMsgIndex).Tag = dtMessages.Rows(intMsgIndex).Item("msgID")
            Next
            ' The message at the requested position, or the last one if the list is now shorter, is selected after a fill.
            If lstViewMessages.Items.Count > 0 Then
                ' With 3 items and a request for 5, Min gives 2, so the last item is selected. A
                ' negative request is raised to 0 by Max.
                lstViewMessages.Items(Math.Max(0, Math.Min(intSelectedItem, lstViewMessages.Items.Count - 1))).Selected = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("21:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a two-element list: the matching ColumnHeader at index 0 and the data column name at
    ''' index 1. English and Arabic heading texts map to the same pair.
    ''' </summary>
    Public Function getColHeder(ByVal strColText As String) As ArrayList
        Try
            Dim columnHeader1 As New ColumnHeader()
            Dim strValueColumn As String = ""
            ' The "< " and "> " prefixes are removed before matching, so a heading carrying either
            ' marker still resolves to its column.
            strColText = strColText.Replace("< ", "")
            strColText = strColText.Replace("> ", "")
            Select Case strColText
                Case "Follow Up", "متابعة"
                    columnHeader1 = colPriority
                    strValueColumn = "msgProirity"
                Case "Attachment", "&"
                    columnHeader1 = colAttachment
                    strValueColumn = "msgAttachment"
                Case "Flag", "%"
                    columnHeader1 = colFlag
                    strValueColumn = "msfFalg"
                Case "From", "من"
                    columnHeader1 = colFrom
                    strValueColumn = "msgFrom"
                Case "Subject", "الموضوع"
                    columnHeader1 = colSubject
                    strValueColumn = "msgSubject"
                Case "Received", "إستلام"
                    columnHeader1 = colRecevied
                    strValueColumn = "msgRecieved"
                Case "Accounts", "حساب"
                    columnHeader1 = colAccounts
                    strValueColumn = "msgAccount"
                Case "Size", "حجم"
                    columnHeader1 = colSize
                    strValueColumn = "msgSize"
                Case "Sent", "تاريخ الارسال"
                    columnHeader1 = colSent
                    strValueColumn = "msgSent"
                Case "To", "إلى"
                    columnHeader1 = colTo
                    strValueColumn = "msgTo"
                Case "Watch/Ignore", "مراقبة و تجاهل"
                    columnHeader1 = colWatchIgnore
                    strValueColumn = "msgWatchIgnor"
                Case "msgID"
                    columnHeader1 = colMsgId
                    strValueColumn = "msgID"
            End Select
            Return New ArrayList From {columnHeader1, strValueColumn}
        Catch ex As Exception
            objEx.DoMyExceptionEvent("22:" + ex.Message)
            ' On an exception the caller receives Nothing instead of a list.
            Return Nothing
        End Try
    End Function

    Public Sub LoadContacts()

    End Sub

    Public Sub DeleteFolderOrMessage()
        Try
            If conActiveControl Is treeViewMailFolders Then
                DeleteFolder()
            Else
                ' Message deletion runs only after the user answers Yes to the confirmation
                ' message.
                If EVVENIXMessage.Show(objGlobalKeys.GetKey(41, EVVENIXLanguage.[Nothing]), MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then

                    ' Delete Selected Messages
                    ' ------------------------
                    Dim intSelectedMessage As Integer = lstViewMessages.SelectedItems.Item(0).Index
                    Dim MessageID As Integer = lstViewMessages.SelectedItems.Item(0).Tag
                    If intMessageFolder = 7 Then
                        ' Case Message Is in Delete Box delete Permanetly
                        For Each itmDelete As ListViewItem In lstViewMessages.SelectedItems
                            ' The Tag holds the msgID that FillMessages stored for each item.
                            ' Every selected item is processed, not just the first.
                            OutlookDB.DeleteMsg(itmDelete.Tag, True)
                        Next
                    Else
                        ' Move Message To Delete Box
                        For Each itmDelete As ListViewItem In lstViewMessages.SelectedItems
                            OutlookDB.DeleteMsg(itmDelete.Tag, False)
                        Next
                    End If
                    ' intMessageFolder is passed in as the folder to redraw, so the list is
                    ' refilled from the same folder and the remembered position is reselected.
                    FillMessages(intMessageFolder, intSelectedMessage)

                End If
            End If

        Catch ex As Exception
            ' Uses prefix 23, covering failures both in the confirmation and in the deletes.
            objEx.DoMyExceptionEvent("23:" + ex.Message)
        End Try


    End Sub

End Class
