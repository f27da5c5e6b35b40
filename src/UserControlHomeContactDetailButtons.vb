' Shows contacts, and for a plain folder also its groups, as cards in a two-column grid, and lets
' the user highlight a card by clicking one of nineteen letter buttons. On Load, LoadContacts
' picks a DataTable from OutlookDB according to state read from frmOutLookMainSimulator and adds
' one UserControlHomeContactDetailButtons2 per row to the grid; Load then fills the letter-set
' arrays. Each button click passes the set for the current language to SearchContact, which walks
' the cards back out of the grid and colors one matching header. The grid panel objtTLPDainamic is
' the state shared by all three paths. Every caught error goes to cls_Exception with a prefix
' naming its method.
Imports System.Data.SqlServerCe
Imports AgcaFile2
Imports AlbeTia.UnhandledExceptionRegister

Public Class UserControlHomeContactDetailButtons

    ''' <summary>
    ''' All Try blocks report through this object with a prefix: "1:" for SearchContact, "2:" for
    ''' Load and "3:" for LoadContacts, which also covers errors thrown inside LoadGroups.
    ''' </summary>
    Dim objEx As New cls_Exception
    ''' <summary>
    ''' One grid per control instance: LoadContacts and LoadGroups add every card to it, and
    ''' SearchContact finds it again as the TableLayoutPanel child of the sub panel.
    ''' </summary>
    Dim objtTLPDainamic As New TableLayoutPanel
    ''' <summary>
    ''' Dim with 19 gives 20 slots, 0 to 19; Load assigns 0 to 18, where each index matches the
    ''' number in a btnCharN name.
    ''' </summary>
    Dim strCharArbic(19) As String
    Dim strCharEnglish(19) As String
    ''' <summary>
    ''' The language is read again at click time; Load fills the arrays of both languages.
    ''' </summary>
    Private Sub btnChar0_Click(sender As System.Object, e As System.EventArgs) Handles btnChar0.Click

        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(0))
        Else
            SearchContact(strCharEnglish(0))
        End If

    End Sub

    ''' <summary>
    ''' Every btnCharN hover handler sets this same resource as the tracked back image, whatever the
    ''' current language.
    ''' </summary>
    Private Sub btnChar0_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar0.MouseHover
        btnChar0.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    ''' <summary>
    ''' Same pattern as btnChar0, with index 1; in English this searches for "ab".
    ''' </summary>
    Private Sub btnChar1_Click(sender As System.Object, e As System.EventArgs) Handles btnChar1.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(1))
        Else
            SearchContact(strCharEnglish(1))
        End If
    End Sub

    Private Sub btnChar1_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar1.MouseHover
        btnChar1.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar2_Click(sender As System.Object, e As System.EventArgs) Handles btnChar2.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(2))
        Else
            SearchContact(strCharEnglish(2))
        End If
    End Sub

    Private Sub btnChar2_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar2.MouseHover
        btnChar2.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar3_Click(sender As System.Object, e As System.EventArgs) Handles btnChar3.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(3))
        Else
            SearchContact(strCharEnglish(3))
        End If
    End Sub

    Private Sub btnChar3_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar3.MouseHover
        btnChar3.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar4_Click(sender As System.Object, e As System.EventArgs) Handles btnChar4.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(4))
        Else
            SearchContact(strCharEnglish(4))
        End If
    End Sub

    Private Sub btnChar4_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar4.MouseHover
        btnChar4.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar5_Click(sender As System.Object, e As System.EventArgs) Handles btnChar5.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(5))
        Else
            SearchContact(strCharEnglish(5))
        End If
    End Sub

    Private Sub btnChar5_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar5.MouseHover
        btnChar5.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar6_Click(sender As System.Object, e As System.EventArgs) Handles btnChar6.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(6))
        Else
            SearchContact(strCharEnglish(6))
        End If
    End Sub

    Private Sub btnChar6_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar6.MouseHover
        btnChar6.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar7_Click(sender As System.Object, e As System.EventArgs) Handles btnChar7.Click

        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(7))
        Else
            SearchContact(strCharEnglish(7))
        End If
    End Sub

    Private Sub btnChar7_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar7.MouseHover
        btnChar7.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar8_Click(sender As System.Object, e As System.EventArgs) Handles btnChar8.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(8))
        Else
            SearchContact(strCharEnglish(8))
        End If
    End Sub

    Private Sub btnChar8_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar8.MouseHover
        btnChar8.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub



    Private Sub btnChar9_Click(sender As System.Object, e As System.EventArgs) Handles btnChar9.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(9))
        Else
            SearchContact(strCharEnglish(9))
        End If
    End Sub

    Private Sub btnChar9_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar9.MouseHover
        btnChar9.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    ''' <summary>
    ''' Index 10 holds a single letter in both arrays, so in English only "r" is searched.
    ''' </summary>
    Private Sub btnChar10_Click(sender As System.Object, e As System.EventArgs) Handles btnChar10.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(10))
        Else
            SearchContact(strCharEnglish(10))
        End If
    End Sub

    Private Sub btnChar10_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar10.MouseHover
        btnChar10.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar11_Click(sender As System.Object, e As System.EventArgs) Handles btnChar11.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(11))
        Else
            SearchContact(strCharEnglish(11))
        End If
    End Sub

    Private Sub btnChar11_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar11.MouseHover
        btnChar11.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    Private Sub btnChar12_Click(sender As System.Object, e As System.EventArgs) Handles btnChar12.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(12))
        Else
            SearchContact(strCharEnglish(12))
        End If
    End Sub

    Private Sub btnChar12_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar12.MouseHover
        btnChar12.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    Private Sub btnChar13_Click(sender As System.Object, e As System.EventArgs) Handles btnChar13.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(13))
        Else
            SearchContact(strCharEnglish(13))
        End If
    End Sub

    Private Sub btnChar13_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar13.MouseHover
        btnChar13.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub
    Private Sub btnChar14_Click(sender As System.Object, e As System.EventArgs) Handles btnChar14.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(14))
        Else
            SearchContact(strCharEnglish(14))
        End If
    End Sub

    Private Sub btnChar14_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar14.MouseHover
        btnChar14.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    Private Sub btnChar15_Click(sender As System.Object, e As System.EventArgs) Handles btnChar15.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(15))
        Else
            SearchContact(strCharEnglish(15))
        End If
    End Sub

    Private Sub btnChar15_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar15.MouseHover
        btnChar15.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    Private Sub btnChar16_Click(sender As System.Object, e As System.EventArgs) Handles btnChar16.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(16))
        Else
            SearchContact(strCharEnglish(16))
        End If
    End Sub

    Private Sub btnChar16_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar16.MouseHover
        btnChar16.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    Private Sub btnChar17_Click(sender As System.Object, e As System.EventArgs) Handles btnChar17.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(17))
        Else
            SearchContact(strCharEnglish(17))
        End If
    End Sub

    Private Sub btnChar17_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar17.MouseHover
        btnChar17.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub


    ''' <summary>
    ''' Index 18 is the last slot Load fills; in English it is "z".
    ''' </summary>
    Private Sub btnChar18_Click(sender As System.Object, e As System.EventArgs) Handles btnChar18.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(18))
        Else
            SearchContact(strCharEnglish(18))
        End If
    End Sub

    Private Sub btnChar18_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnChar18.MouseHover
        btnChar18.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    ''' <summary>
    ''' Splits the button's letter set into single lowercase letters, clears every card's highlight,
    ''' then colors the header of the first card whose name contains any of those letters.
    ''' </summary>
    Private Sub SearchContact(strChar As String)
        ' The array has one slot per character, so an empty set gives a zero-length array: all
        ' headers are still reset but none is colored. This line sits before the Try, so an
        ' exception here reaches the caller instead of objEx.
        Dim Words(strChar.Length - 1) As String
        Dim strCharTMP As String
        Try
            If strChar.Length > 0 Then
                For i = 0 To strChar.Length - 1
                    ' Each character becomes its own lowercase string, so "ab" gives {"a","b"} and
                    ' the digit set gives ten one-digit strings.
                    Words(i) = strChar(i).ToString.ToLower
                Next
            End If

            ' Only TableLayoutPanel children are examined, which in practice is the grid that
            ' LoadContacts added.
            For Each ListRow As Object In Me.tlpUserControlHomeContactDetailButtons_Sub.Controls
                If TypeOf (ListRow) Is System.Windows.Forms.TableLayoutPanel Then
                    ' ListRow is typed Object, so Controls is read late-bound and each child is
                    ' cast to UserControlHomeContactDetailButtons2; a child of another type would
                    ' throw InvalidCastException, reported with "1:".
                    For Each UC As UserControlHomeContactDetailButtons2 In ListRow.Controls
                        ' This first full pass removes the previous click's highlight from every
                        ' card before any match is tried, so at most one card is orange
                        ' afterwards.
                        UC.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                    Next
                    For Each UC As UserControlHomeContactDetailButtons2 In ListRow.Controls
                        strCharTMP = UC.lblHome_Contacts_Details_Info_Header.Text.ToString.ToLower

                        ' Contains matches the letter anywhere in the name, not only at its start:
                        ' for {"a","b"}, "John Baker" lowercases to "john baker", which contains
                        ' "a", so that card is colored.
                        For i = 0 To Words.Length - 1
                            If strCharTMP.Trim.Contains(Words(i)) Then
                                UC.lblHome_Contacts_Details_Info_Header.BackColor = Color.Orange
                                ' Return leaves the whole method, not just the inner loop, so only
                                ' the first matching card in grid order is highlighted. Later
                                ' matches stay transparent.
                                Return
                            End If
                        Next
                    Next
                End If
            Next

        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Contacts are loaded before the arrays are filled. LoadContacts catches its own exceptions,
    ''' so the arrays are filled even when loading contacts fails.
    ''' </summary>
    Private Sub UserControlHomeContactDetailButtons_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadContacts(bolGetAllContact)
            ' Both arrays are filled, so a language changed later still finds its set.
            ' Indices 0 to 18 pair with btnChar0 to btnChar18 by position.
            strCharArbic(0) = "0123456789" 'arbic
            strCharArbic(1) = "اب" 'arbic
            strCharArbic(2) = "تث" 'arbic
            strCharArbic(3) = "جح" 'arbic
            strCharArbic(4) = "خد" 'arbic
            strCharArbic(5) = "ذر" 'arbic
            strCharArbic(6) = "زس" 'arbic
            strCharArbic(7) = "شص" 'arbic
            strCharArbic(8) = "ضط" 'arbic
            strCharArbic(9) = "ظغ" 'arbic
            strCharArbic(10) = "ع" 'arbic
            strCharArbic(11) = "ق" 'arbic
            strCharArbic(12) = "ف" 'arbic
            strCharArbic(13) = "ك" 'arbic
            strCharArbic(14) = "لم" 'arbic
            strCharArbic(15) = "ن" 'arbic
            strCharArbic(16) = "ه" 'arbic
            strCharArbic(17) = "و" 'arbic
            strCharArbic(18) = "ي" 'arbic
            ' Index 0 holds the digits in both languages. In English, indices 1 to 8 take letter
            ' pairs a to p and indices 9 to 18 take single letters q to z, so the nineteen slots
            ' cover all 26 letters.
            strCharEnglish(0) = "0123456789"
            strCharEnglish(1) = "ab"
            strCharEnglish(2) = "cd"
            strCharEnglish(3) = "ef"
            strCharEnglish(4) = "gh"
            strCharEnglish(5) = "ij"
            strCharEnglish(6) = "kl"
            strCharEnglish(7) = "mn"
            strCharEnglish(8) = "op"
            strCharEnglish(9) = "q"
            strCharEnglish(10) = "r"
            strCharEnglish(11) = "s"
            strCharEnglish(12) = "t"
            strCharEnglish(13) = "u"
            strCharEnglish(14) = "v"
            strCharEnglish(15) = "w"
            strCharEnglish(16) = "x"
            strCharEnglish(17) = "y"
            strCharEnglish(18) = "z"
        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a source table, sizes the grid at two columns, adds the grid to the sub panel and
    ''' appends one card per row. The optional name parameters are replaced in the name-search
    ''' branch and not read in the others.
    ''' </summary>
    Sub LoadContacts(bolGetAll As Boolean, Optional ByVal ContactFName As String = "", Optional ByVal ContactMName As String = "", Optional ByVal ContactLName As String = "")
        Try
            Dim dt As DataTable
            ' There are three sources: every contact, the current folder or group when a folder
            ' search is active, or a name search built from the main form's search box.
            If bolGetAll = True Then
                dt = OutlookDB.GetAllContacts
            Else
                If frmOutLookMainSimulator.bolSearhFolders = True Then
                    ' A group number of 0 marks a normal folder; any other value is passed to
                    ' GetByGroup.
                    If frmOutLookMainSimulator.intCurrentContactsGroup = 0 Then 'Normal Folder
                        dt = OutlookDB.GetByFolder((frmOutLookMainSimulator.intCurrentContactsFolder))
                    Else 'Group 
                        dt = OutlookDB.GetByGroup(CInt(frmOutLookMainSimulator.intCurrentContactsGroup))
                    End If
                    ' LoadGroups runs before the contact loop, so in a plain folder the group
                    ' cards take the first grid cells ahead of the contacts. For a nonzero group
                    ' it adds nothing.
                    LoadGroups(CInt(frmOutLookMainSimulator.intCurrentContactsGroup), (frmOutLookMainSimulator.intCurrentContactsFolder))
                Else
                    ' All three name parts come from the same trimmed search text, so the
                    ' passed-in names are always overwritten here.
                    ContactFName = frmOutLookMainSimulator.txtSearch.Text.Trim
                    ContactMName = frmOutLookMainSimulator.txtSearch.Text.Trim
                    ContactLName = frmOutLookMainSimulator.txtSearch.Text.Trim
                    dt = OutlookDB.GetContactsByName(ContactFName, ContactMName, ContactLName)
                End If
            End If


            Dim N As Integer = 0
            N = dt.Rows.Count
            Dim X As Integer = 0
            Dim Counter As Integer = 0

            ' N / 2 is floating division and Ceiling rounds it up: 5 rows give 3 grid rows, 4 give
            ' 2 and 0 gives 0. RowCount counts contacts only, so group cards added earlier extend
            ' the grid through the panel's default row growth.
            Counter = Math.Ceiling(N / 2)
            With objtTLPDainamic
                .ColumnCount = 2
                .RowCount = Counter
                .Dock = DockStyle.Fill
                .AutoScroll = True
                .RightToLeft = RightToLeft.No
            End With


            frmOutLookMainSimulator.pnlListViewMessages.Dock = DockStyle.Fill
            ' Adding the grid here is what lets SearchContact find it. Nothing clears earlier
            ' cards, so another call appends to what the grid already holds.
            tlpUserControlHomeContactDetailButtons_Sub.Controls.Add(objtTLPDainamic)
            Dim objHomeInst As New UserControlHomeContactDetailButtons2
            objHomeInst.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
            objHomeInst.Dock = DockStyle.Fill

            ''----------For Contacts--------------------
            For Each row As DataRow In dt.Rows
                ' The parts are joined with single spaces, so an empty middle name yields a double
                ' space, as in "Ann  Lee". SearchContact only trims the ends.
                Dim FullName As String = row("cnt_FirstName") & " " & row("cnt_middleName") & " " & row("cnt_LastName")
                Dim cnt_Title = CStr(IIf(IsDBNull(row("cnt_Title")) = False, row("cnt_Title"), ""))
                Dim cnt_HomePhon = CStr(IIf(IsDBNull(row("cnt_HomeMobile")) = False, row("cnt_HomeMobile"), ""))
                Dim cnt_HomeMobile = CStr(IIf(IsDBNull(row("cnt_HomePhon")) = False, row("cnt_HomePhon"), ""))
                Dim cnt_homeFax = CStr(IIf(IsDBNull(row("cnt_homeFax")) = False, row("cnt_homeFax"), ""))
                Dim cnt_id As Integer = CInt(IIf(IsDBNull(row("cnt_id")) = False, row("cnt_id"), 0))
                objHomeInst = New UserControlHomeContactDetailButtons2
                objHomeInst.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                ' The card is added before its labels are set. With two columns, successive cards
                ' fill a row left to right and then continue on the next row.
                objtTLPDainamic.Controls.Add(objHomeInst)
                objHomeInst.lblHome_Contacts_Details_Info_Header.Text = CStr(IIf(IsDBNull(row("cnt_FirstName")) = False, row("cnt_FirstName"), "")) 'first Name 
                ' The header ends up holding the full name, which is the text SearchContact
                ' lowercases and searches.
                objHomeInst.lblHome_Contacts_Details_Info_Header.Text = FullName ' create Full Name
                objHomeInst.lblHome_Contacts_Details_Info1.Text = FullName ' Full Name
                objHomeInst.lblHome_Contacts_Details_Info2.Text = cnt_Title 'Title
                objHomeInst.lblHome_Contacts_Details_Info3.Text = cnt_HomePhon
                objHomeInst.lblHome_Contacts_Details_Info4.Text = cnt_HomeMobile ' Phones
                objHomeInst.lblHome_Contacts_Details_Info5.Text = cnt_homeFax
                ' The id is converted implicitly to text. Contacts store cnt_id here as it is,
                ' while group cards store a negated grp_id.
                objHomeInst.lblHome_Contacts_Details_Info6.Text = cnt_id
            Next
        Catch ex As Exception
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a group card for each group whose folder matches FolderID, but only when GroupID is 0.
    ''' It has no Try of its own, so its errors are caught by LoadContacts and reported with "3:".
    ''' </summary>
    Private Sub LoadGroups(ByVal GroupID As Integer, ByVal FolderID As Integer)
        Dim dt As DataTable
        If GroupID = 0 Then
            dt = OutlookDB.getGroups
            For Each row As DataRow In dt.Rows
                ' The column value is compared late-bound against FolderID, so the comparison
                ' holds for any numeric column type that converts.
                If row("grp_fld_id") = FolderID Then
                    Dim strGroupName = CStr(row("grp_name"))
                    Dim strGroupType = "Group"
                    ' The group id is negated: grp_id 7 becomes -7 in Info6, which keeps group ids
                    ' apart from the contact ids stored there.
                    Dim intGroupID = CInt(row("grp_id")) * -1
                    Dim objGroupInst As New UserControlHomeContactDetailButtons2
                    objGroupInst.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                    objGroupInst.Dock = DockStyle.Fill
                    objGroupInst = New UserControlHomeContactDetailButtons2
                    objGroupInst.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                    objtTLPDainamic.Controls.Add(objGroupInst)
                    objGroupInst.lblHome_Contacts_Details_Info_Header.Text = strGroupName   'Group Name 
                    ' Group cards put the word "Group" where contacts show their full name and
                    ' leave Info2 to Info5 blank. The header holds the group name, so
                    ' SearchContact can highlight a group too.
                    objGroupInst.lblHome_Contacts_Details_Info1.Text = strGroupType
                    objGroupInst.lblHome_Contacts_Details_Info2.Text = ""
                    objGroupInst.lblHome_Contacts_Details_Info3.Text = ""
                    objGroupInst.lblHome_Contacts_Details_Info4.Text = ""
                    objGroupInst.lblHome_Contacts_Details_Info5.Text = ""
                    objGroupInst.lblHome_Contacts_Details_Info6.Text = intGroupID
                End If
            Next
        End If
    End Sub

End Class
