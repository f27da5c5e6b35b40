''' <summary>
''' What the message windows of the two Outlook simulators (frmCreateMessageSimulator, frmCreateMessageSimulator_En)
''' share: Send, the address book, the attachments, the numbering of the body and the checks of the font boxes.
''' </summary>
Module mdlMessageWindows

    ''' <summary>
    ''' Stores the message in Sent Items (folder 6) with the attachments' paths; Cc follows To in msgTo. A reply or
    ''' forward marks its original (intMessageID), and an edited draft (Update) is moved. The open Outlook windows reload
    ''' the folder they show.
    ''' </summary>
    Public Sub SendOutlookMessage(ByVal MessageState As eMessageState, ByVal strTo As String, ByVal strCc As String, ByVal strAttachment As String, ByVal strBody As String, ByVal strSubject As String, ByVal strColor As String)
        strTo = strTo.Trim
        If strCc.Trim <> "" Then strTo = strTo.TrimEnd(";"c) & ";" & strCc.Trim
        If MessageState = eMessageState.Update Then
            OutlookDB.UpdateMessage(intMessageID, strTo, strAttachment, OutlookFolders.SentItems, strBody, strSubject, True, strColor)
        Else
            OutlookDB.ForwardMsg(If(MessageState = eMessageState.New, -1, intMessageID), strTo, strAttachment, OutlookFolders.SentItems, strBody, strSubject, True, strColor)
        End If
        For Each frmOutlook As Form In OutlookWindows()
            Dim tvwFolders As TreeView = frmOutlook.Controls.Find("treeViewMailFolders", True).FirstOrDefault
            If tvwFolders IsNot Nothing AndAlso tvwFolders.SelectedNode IsNot Nothing Then CallByName(frmOutlook, "FillMessages", CallType.Method, tvwFolders.SelectedNode.Tag, 0)
        Next
    End Sub

    ''' <summary>The address book (FrmTo) returns the chosen addresses in strMessageTo, which are added to the box.</summary>
    Public Sub AddAddressesFromBook(ByVal txtAddresses As TextBox)
        strMessageTo = Nothing
        FrmTo.ShowDialog()
        If Not strMessageTo = Nothing Then txtAddresses.Text &= strMessageTo & ";"
        FrmTo.Dispose()
    End Sub

    ''' <summary>Adds the file's full path to strAttachment and its name to the list, as FillMessage shows stored ones.</summary>
    Public Sub AttachFile(ByRef strAttachment As String, ByVal lstAttach As ListView, ByVal strFile As String)
        strAttachment &= strFile & ";"
        lstAttach.Items.Add(strFile.Split("\"c, "/"c).Last).ImageIndex = 0
    End Sub

    ''' <summary>
    ''' Attaches the files the candidate chooses, from the candidate's folder; a file of that folder is kept as the folder,
    ''' "\" and its name, the path the parts compare (the dialog gives "/" paths under Mono).
    ''' </summary>
    Public Sub ChooseAttachments(ByVal frmMessage As Form, ByRef strAttachment As String, ByVal lstAttach As ListView, ByVal strFolder As String)
        Using dlgOpen As New OpenFileDialog With {.Multiselect = True, .InitialDirectory = strFolder}
            If dlgOpen.ShowDialog(frmMessage) = DialogResult.OK Then
                For Each strFile As String In dlgOpen.FileNames
                    AttachFile(strAttachment, lstAttach, If(IO.Path.GetDirectoryName(strFile).ToLower = strFolder, strFolder & "\" & IO.Path.GetFileName(strFile), strFile))
                Next
            End If
        End Using
    End Sub

    ''' <summary>Removes the selected attachments; the list and strAttachment keep the same order.</summary>
    Public Sub RemoveSelectedAttachments(ByRef strAttachment As String, ByVal lstAttach As ListView)
        Dim lstPaths As New List(Of String)(("" & strAttachment).Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries))
        For Each objItem As ListViewItem In lstAttach.SelectedItems.Cast(Of ListViewItem).Reverse.ToList
            If objItem.Index < lstPaths.Count Then lstPaths.RemoveAt(objItem.Index)
            objItem.Remove()
        Next
        strAttachment = String.Concat(lstPaths.Select(Function(strPath) strPath & ";"))
    End Sub

    ''' <summary>
    ''' Numbers the selected lines "1. ", "2. "... (as ReflectSelectedTextToEditor detects them), or removes the numbers.
    ''' Bullets are turned off.
    ''' </summary>
    Public Sub NumberSelectedLines(ByVal rtbBody As RichTextBox, ByVal bolNumber As Boolean)
        Dim intPos As Integer = 0, intNumber As Integer = 1
        Dim intStart As Integer = rtbBody.SelectionStart, intEnd As Integer = intStart + rtbBody.SelectionLength
        rtbBody.SelectionBullet = False
        For Each strLine As String In rtbBody.Lines
            If intPos + strLine.Length >= intStart AndAlso intPos <= intEnd Then
                Dim objMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(strLine, "^[1-9][0-9]?\. ")
                rtbBody.Select(intPos, objMatch.Length)
                rtbBody.SelectedText = If(bolNumber, intNumber & ". ", "")
                ' The text after the line moves by the change in the number's length.
                Dim intShift As Integer = rtbBody.SelectionStart - intPos - objMatch.Length
                intPos += intShift
                intEnd += intShift
                intNumber += 1
            End If
            intPos += strLine.Length + 1
        Next
    End Sub

    ''' <summary>The font typed in a font box; a font the system lacks is taken only when the candidate says so.</summary>
    Public Sub TakeFontName(ByVal objEditor As clsSimFont, ByVal strFont As String)
        If FontFamily.Families.Any(Function(objFamily) objFamily.Name.ToLower = strFont.ToLower) OrElse MessageBox.Show("The font '" & strFont & "' is not available on your system. Do You want to use it any way?", "Microsoft", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            objEditor.ComplexFontName = strFont
        End If
        objEditor.isComplexFontName = True
    End Sub

    ''' <summary>The size typed in a size box: sizes above 0 and below 1639 are taken; other text is refused with a message.</summary>
    Public Sub TakeFontSize(ByVal objEditor As clsSimFont, ByVal strSize As String)
        Dim dblSize As Double
        If Not Double.TryParse(strSize, dblSize) Then
            MessageBox.Show("This is not a valid number", "Microsoft", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf dblSize > 0 And dblSize < 1639 Then
            objEditor.ComplexFontSize = CInt(dblSize)
        Else
            MessageBox.Show("The number must be between 1 and 1638", "Microsoft", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        objEditor.isComplexFontSize = True
    End Sub

End Module
