''' <summary>
''' Lets the user pick a destination folder from a tree and either moves a message there (when the
''' form's caption is "Move") or copies the message's fields into a new message in that folder. On
''' load, LoadFolders rebuilds the tree from folder rows. Each row that is not top-level is placed
''' under the node whose Tag matches its parent id, which getParentNode and getChiledNode find. The
''' New Folder button inserts a folder under the selected node, refreshes the main window's folder
''' list and this tree, and then reselects a node by Tag. OK stays disabled while the first root
''' node is selected, so it cannot be a target.
''' </summary>
Public Class frmEdit
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The caption decides the action: "Move" relocates the existing message, and any other
        ' caption copies it.
        If Me.Text = "Move" Then
            MoveMsg(intMsgId, Me.treeFolders.SelectedNode.Tag)
        Else
            Dim dtMoveOldMail As DataTable = GetOneMessage(intMsgId)
            ' Concatenating with "" turns a DBNull column into an empty string instead of failing
            ' the assignment.
            Dim strFrom As String = "" & dtMoveOldMail.Rows(0).Item("msgFrom")
            Dim strTo As String = "" & dtMoveOldMail.Rows(0).Item("msgTo")
            Dim strAttachment As String = "" & dtMoveOldMail.Rows(0).Item("msgAttachment")
            Dim intFolder As Integer = dtMoveOldMail.Rows(0).Item("msgFolder")
            ' The target folder id comes from the selected node's Tag, which LoadFolders sets to
            ' fld_ID.
            Dim intMove As Integer = CheckNullToZero(Me.treeFolders.SelectedNode.Tag)
            Dim strbody As String = "" & dtMoveOldMail.Rows(0).Item("msgBody")
            Dim strSubject As String = "" & dtMoveOldMail.Rows(0).Item("msgSubject")

            CopyMsg(strFrom, strTo, strAttachment, intMove, strbody, strSubject)
        End If
        Me.Close()
    End Sub

    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        Dim frm As New frmNewOutlookFolder
        Dim strFoldersName As String
        ' bolflag tells the new-folder dialog whether the current selection is the first root
        ' node.
        If Me.treeFolders.SelectedNode Is Me.treeFolders.Nodes.Item(0) Then
            frm.bolflag = False
        Else
            frm.bolflag = True
        End If
        frm.ShowDialog()
        strFoldersName = frm.strFolderName
        ' An empty name leaves both the tree and the database unchanged.
        If strFoldersName <> "" Then
            Dim chiledNode As New TreeNode
            With Me.treeFolders.SelectedNode
                .Nodes.Add(strFoldersName)
                .ImageIndex = 1
                .Expand()
                InsertOutlookFolder(strFoldersName, Me.treeFolders.SelectedNode.Tag, False)
                ' Refreshes whichever main window matches the candidate's language, so its folder
                ' list also shows the new folder.
                If objGlobalCandidate.CAN_Language = Language.English Then
                    frmOutLookMainSimulator_En.LoadFolders(True)
                Else
                    frmOutLookMainSimulator.LoadFolders(True)
                End If
                ' Reloading discards every node, so the selection is restored by looking up the
                ' old node's Tag in the rebuilt tree.
                Me.LoadFolders()
                Me.treeFolders.SelectedNode = getParentNode(.Tag, Me.treeFolders)
            End With

        End If
        Me.Focus()
    End Sub
    Private Sub treeFolders_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeFolders.AfterSelect
        If Me.treeFolders.SelectedNode Is Me.treeFolders.Nodes.Item(0) Then
            Me.btnOK.Enabled = False
        Else

            Me.btnOK.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadFolders()
    End Sub

    Private Sub LoadFolders()
        If Me.treeFolders.Nodes.Count > 0 Then Me.treeFolders.Nodes.Clear()
        Dim dtFolder As New DataTable
        dtFolder = GetOutFoldersSearch(False, 0)
        Dim i As Integer
        For i = 0 To (dtFolder.Rows.Count - 1)
            ' A fld_Parent of 0 marks a top-level folder. Other rows are attached through
            ' getParentNode, so a parent row must come before its children. For example, folder 5
            ' with parent 2 needs node 2 to exist already.
            If dtFolder.Rows(i).Item("fld_Parent") = 0 Then
                Dim chiledNode As New TreeNode
                With Me.treeFolders.Nodes.Add(dtFolder.Rows(i).Item("fld_Name"))
                    .Tag = dtFolder.Rows(i).Item("fld_ID")
                    .ImageIndex = dtFolder.Rows(i).Item("fld_img")
                    .SelectedImageIndex = dtFolder.Rows(i).Item("fld_img")
                End With
            Else
                Dim parentNode As New TreeNode
                parentNode = getParentNode(dtFolder.Rows(i).Item("fld_Parent"), Me.treeFolders)
                Dim chiledNode As New TreeNode

                With parentNode.Nodes.Add(dtFolder.Rows(i).Item("fld_Name"))
                    .Tag = dtFolder.Rows(i).Item("fld_ID")
                    .ImageIndex = dtFolder.Rows(i).Item("fld_img")
                    .SelectedImageIndex = dtFolder.Rows(i).Item("fld_img")
                End With

            End If

        Next
        If Me.treeFolders.Nodes.Count > 0 Then
            Me.treeFolders.Nodes.Item(0).ExpandAll()
        End If
    End Sub
    ''' <summary>
    ''' Checks each top-level node and descends into its subtree through getChiledNode until a Tag
    ''' equals intID. Returns Nothing when no node matches.
    ''' </summary>
    Public Function getParentNode(ByVal intID As Integer, ByVal Tree As TreeView) As TreeNode
        Dim selNode As TreeNode = Nothing
        Dim node As TreeNode
        For Each node In Tree.Nodes
            If node.GetNodeCount(True) > 0 Then
                If node.Tag = intID Then
                    selNode = node
                    Exit For
                Else
                    getChiledNode(node, intID, selNode)
                End If
            Else
                If node.Tag = intID Then
                    selNode = node
                    Exit For
                End If
            End If
        Next
        Return selNode
    End Function
    ''' <summary>
    ''' Walks the subtree depth-first and writes each match into reNode. The ByRef parameter carries
    ''' the result back to the caller, and a later match in the walk overwrites an earlier one.
    ''' </summary>
    Private Sub getChiledNode(ByVal Nodes As TreeNode, ByVal intID As Integer, ByRef reNode As TreeNode)
        Dim node As TreeNode
        For Each node In Nodes.Nodes
            If node.GetNodeCount(True) > 0 Then
                If node.Tag = intID Then
                    reNode = node
                End If
                getChiledNode(node, intID, reNode)
            Else
                If node.Tag = intID Then
                    reNode = node
                End If
            End If
        Next
    End Sub

End Class
