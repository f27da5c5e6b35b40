''' <summary>
''' Shows contacts and groups as cards in a two-column table, with a row of character buttons that
''' highlight a card by its header text. On Load, LoadContacts picks a data source from flags on
''' frmOutLookMainSimulator_En, builds one UserControlHomeContactDetailButtons2_En card per row into
''' the shared objtTLPDainamic, and, in folder view, calls LoadGroups to append group cards to the
''' same table. Load then fills the two character arrays. A button click looks up its string in the
''' array for the candidate's language and passes it to SearchContact, which scans the cards in that
''' table. The arrays are filled only in Load, so clicks depend on Load having run first.
''' </summary>
Public Class UserControlHomeContactDetailButtons_En
    ''' <summary>
    ''' Shared error reporter. Each method tags its message with its own prefix ("1:" SearchContact,
    ''' "2:" Load, "3:" LoadContacts and LoadGroups), so a logged message shows which method failed.
    ''' </summary>
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    ''' <summary>
    ''' One table created per instance and reused. LoadContacts adds it to
    ''' tlpUserControlHomeContactDetailButtons_Sub, LoadContacts and LoadGroups put cards into it,
    ''' and SearchContact finds it again by scanning that parent for TableLayoutPanel children.
    ''' </summary>
    Dim objtTLPDainamic As New TableLayoutPanel
    ''' <summary>
    ''' Dim with upper bound 19 gives 20 slots, indexes 0 to 19.
    ''' </summary>
    Dim strCharArbic(19) As String
    Dim strCharEnglish(19) As String


    ''' <summary>
    ''' The button index matches the array index. The language is read at click time; Load fills the
    ''' arrays of both languages. Index 19 is never filled, and btnChar19 has no handler.
    ''' </summary>
    Private Sub btnChar0_Click(sender As Object, e As EventArgs) Handles btnChar0.Click
        ' Any language value other than Language.Arabic uses the English set.
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(0))
        Else
            SearchContact(strCharEnglish(0))
        End If
    End Sub

    Private Sub btnChar0_MouseHover(sender As Object, e As EventArgs) Handles btnChar0.MouseHover
        ' Every hover handler in this class assigns this same resource image to its button's
        ' StateTracking background, whatever the current language.
        btnChar0.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar1_Click(sender As Object, e As EventArgs) Handles btnChar1.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(1))
        Else
            SearchContact(strCharEnglish(1))
        End If
    End Sub

    Private Sub btnChar1_MouseHover(sender As Object, e As EventArgs) Handles btnChar1.MouseHover
        btnChar1.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar2_Click(sender As Object, e As EventArgs) Handles btnChar2.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(2))
        Else
            SearchContact(strCharEnglish(2))
        End If
    End Sub

    Private Sub btnChar2_MouseHover(sender As Object, e As EventArgs) Handles btnChar2.MouseHover
        btnChar2.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar3_Click(sender As Object, e As EventArgs) Handles btnChar3.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(3))
        Else
            SearchContact(strCharEnglish(3))
        End If
    End Sub

    Private Sub btnChar3_MouseHover(sender As Object, e As EventArgs) Handles btnChar3.MouseHover
        btnChar3.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar4_Click(sender As Object, e As EventArgs) Handles btnChar4.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(4))
        Else
            SearchContact(strCharEnglish(4))
        End If
    End Sub

    Private Sub btnChar4_MouseHover(sender As Object, e As EventArgs) Handles btnChar4.MouseHover
        btnChar4.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar5_Click(sender As Object, e As EventArgs) Handles btnChar5.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(5))
        Else
            SearchContact(strCharEnglish(5))
        End If
    End Sub

    Private Sub btnChar5_MouseHover(sender As Object, e As EventArgs) Handles btnChar5.MouseHover
        btnChar5.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar6_Click(sender As Object, e As EventArgs) Handles btnChar6.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(6))
        Else
            SearchContact(strCharEnglish(6))
        End If
    End Sub

    Private Sub btnChar6_MouseHover(sender As Object, e As EventArgs) Handles btnChar6.MouseHover
        btnChar6.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar7_Click(sender As Object, e As EventArgs) Handles btnChar7.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(7))
        Else
            SearchContact(strCharEnglish(7))
        End If
    End Sub

    Private Sub btnChar7_MouseHover(sender As Object, e As EventArgs) Handles btnChar7.MouseHover
        btnChar7.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub
    Private Sub btnChar8_Click(sender As Object, e As EventArgs) Handles btnChar8.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(8))
        Else
            SearchContact(strCharEnglish(8))
        End If
    End Sub

    Private Sub btnChar8_MouseHover(sender As Object, e As EventArgs) Handles btnChar8.MouseHover
        btnChar8.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar9_Click(sender As Object, e As EventArgs) Handles btnChar9.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(9))
        Else
            SearchContact(strCharEnglish(9))
        End If
    End Sub

    Private Sub btnChar9_MouseHover(sender As Object, e As EventArgs) Handles btnChar9.MouseHover
        btnChar9.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar10_Click(sender As Object, e As EventArgs) Handles btnChar10.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(10))
        Else
            SearchContact(strCharEnglish(10))
        End If
    End Sub

    Private Sub btnChar10_MouseHover(sender As Object, e As EventArgs) Handles btnChar10.MouseHover
        btnChar10.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar11_Click(sender As Object, e As EventArgs) Handles btnChar11.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(11))
        Else
            SearchContact(strCharEnglish(11))
        End If
    End Sub

    Private Sub btnChar11_MouseHover(sender As Object, e As EventArgs) Handles btnChar11.MouseHover
        btnChar11.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar12_Click(sender As Object, e As EventArgs) Handles btnChar12.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(12))
        Else
            SearchContact(strCharEnglish(12))
        End If
    End Sub

    Private Sub btnChar12_MouseHover(sender As Object, e As EventArgs) Handles btnChar12.MouseHover
        btnChar12.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar13_Click(sender As Object, e As EventArgs) Handles btnChar13.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(13))
        Else
            SearchContact(strCharEnglish(13))
        End If
    End Sub

    Private Sub btnChar13_MouseHover(sender As Object, e As EventArgs) Handles btnChar13.MouseHover
        btnChar13.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar14_Click(sender As Object, e As EventArgs) Handles btnChar14.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(14))
        Else
            SearchContact(strCharEnglish(14))
        End If
    End Sub

    Private Sub btnChar14_MouseHover(sender As Object, e As EventArgs) Handles btnChar14.MouseHover
        btnChar14.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar15_Click(sender As Object, e As EventArgs) Handles btnChar15.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(15))
        Else
            SearchContact(strCharEnglish(15))
        End If
    End Sub

    Private Sub btnChar15_MouseHover(sender As Object, e As EventArgs) Handles btnChar15.MouseHover
        btnChar15.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar16_Click(sender As Object, e As EventArgs) Handles btnChar16.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(16))
        Else
            SearchContact(strCharEnglish(16))
        End If
    End Sub

    Private Sub btnChar16_MouseHover(sender As Object, e As EventArgs) Handles btnChar16.MouseHover
        btnChar16.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar17_Click(sender As Object, e As EventArgs) Handles btnChar17.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(17))
        Else
            SearchContact(strCharEnglish(17))
        End If
    End Sub

    Private Sub btnChar17_MouseHover(sender As Object, e As EventArgs) Handles btnChar17.MouseHover
        btnChar17.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub btnChar18_Click(sender As Object, e As EventArgs) Handles btnChar18.Click
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            SearchContact(strCharArbic(18))
        Else
            SearchContact(strCharEnglish(18))
        End If
    End Sub

    Private Sub btnChar18_MouseHover(sender As Object, e As EventArgs) Handles btnChar18.MouseHover
        btnChar18.StateTracking.Back.Image = My.Resources.outlook_home_Contacts_Filter_Select_ar
    End Sub

    Private Sub SearchContact(strChar As String)
        Dim strTempo As String

        ' strChar must not be Nothing, because its Length is read here, outside the Try, so a null
        ' would throw out of the click handler instead of being logged. An empty string gives Dim
        ' intChar(-1), a zero-length array, so no card matches.
        Dim intChar(strChar.Length - 1) As String
        Try
            ' Splits the string into one-character lowercase strings. For example "ab" becomes
            ' {"a", "b"} and "0123456789" becomes ten digit strings, so a card matches if it
            ' contains any one of them.
            If strChar.Length > 0 Then
                For i As Integer = 0 To strChar.Length - 1

                    intChar(i) = strChar.Chars(i).ToString.ToLower
                Next
            End If

            ' Only TableLayoutPanel children are scanned; in the code shown, that is
            ' objtTLPDainamic. The For Each below casts every child of that panel to
            ' UserControlHomeContactDetailButtons2_En. LoadContacts and LoadGroups add only that
            ' type, so any other control there would throw and be logged with "1:".
            For Each ctl As Object In tlpUserControlHomeContactDetailButtons_Sub.Controls
                If TypeOf ctl Is TableLayoutPanel Then
                    ' First pass: clears the highlight on every card in this panel, so the
                    ' highlight from the previous click does not remain.
                    For Each objContactButton As UserControlHomeContactDetailButtons2_En In ctl.Controls
                        objContactButton.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                    Next

                    For Each objContactButton As UserControlHomeContactDetailButtons2_En In ctl.Controls

                        ' Both sides are lowercased, so the match ignores case. The header holds
                        ' the full name or group name.
                        strTempo = objContactButton.lblHome_Contacts_Details_Info_Header.Text.ToString.ToLower
                        For j As Integer = 0 To intChar.Length - 1
                            ' Contains checks every position, not only the first letter. For
                            ' example, with "ab", a header "sam lee" matches on its "a".
                            If strTempo.Trim().Contains(intChar(j)) Then
                                objContactButton.lblHome_Contacts_Details_Info_Header.BackColor = Color.Orange
                                ' Leaves at the first card that matches, so cards after it are
                                ' neither checked nor changed.
                                Exit Sub
                            End If

                        Next
                    Next
                End If
            Next

        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" + ex.Message)
        End Try

    End Sub

    Private Sub UserControlHomeContactDetailButtons_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' LoadContacts catches and logs its own exceptions, so a failed load still lets the
            ' character arrays below be filled.
            LoadContacts(bolGetAllContact)
            ' Both sets are filled, so a language changed later still finds its set.
            strCharArbic(0) = "0123456789"
            ' Each entry holds the characters for the button with the same index. An entry may
            ' hold one, two or ten characters, and any of them counts as a match in SearchContact.
            strCharArbic(1) = "اب"
            strCharArbic(2) = "تث"
            strCharArbic(3) = "جح"
            strCharArbic(4) = "خد"
            strCharArbic(5) = "ذر"
            strCharArbic(6) = "زس"
            strCharArbic(7) = "شص"
            strCharArbic(8) = "ضط"
            strCharArbic(9) = "ظغ"
            strCharArbic(10) = "ع"
            strCharArbic(11) = "ق"
            strCharArbic(12) = "ف"
            strCharArbic(13) = "ك"
            strCharArbic(14) = "لم"
            strCharArbic(15) = "ن"
            strCharArbic(16) = "ه"
            strCharArbic(17) = "و"
            strCharArbic(18) = "ي"

            ' Index 0 is shared by both languages: it holds all ten digits, so it matches any
            ' header that contains a digit.
            strCharEnglish(0) = "0123456789"
            ' Letters are paired where a button covers two. The pairs skip no letter: "uv" is one
            ' button, and "w", "x", "y" and "z" each have their own button.
            strCharEnglish(1) = "ab"
            strCharEnglish(2) = "cd"
            strCharEnglish(3) = "ef"
            strCharEnglish(4) = "gh"
            strCharEnglish(5) = "ij"
            strCharEnglish(6) = "kl"
            strCharEnglish(7) = "m"
            strCharEnglish(8) = "n"
            strCharEnglish(9) = "op"
            strCharEnglish(10) = "q"
            strCharEnglish(11) = "r"
            strCharEnglish(12) = "s"
            strCharEnglish(13) = "t"
            strCharEnglish(14) = "uv"
            strCharEnglish(15) = "w"
            strCharEnglish(16) = "x"
            strCharEnglish(17) = "y"
            strCharEnglish(18) = "z"
        Catch exx As Exception
            ' Reports failures in Load with the "2:" prefix.
            objEx.DoMyExceptionEvent("2:" + exx.Message)
        End Try

    End Sub

    Sub LoadContacts(bolGetAll As Boolean, Optional ContactFName As String = "", Optional ContactMName As String = "", Optional ContactLName As String = "")
        Dim ds As DataTable
        Dim intDevided As Integer = 0

        Try

            ' Picks the source in priority order: all contacts when bolGetAll is True; otherwise,
            ' if frmOutLookMainSimulator_En.bolSearhFolders is set, the current group or folder;
            ' otherwise a name search built from the search box.
            If bolGetAll = True Then
                ds = OutlookDB.GetAllContacts()
            ElseIf frmOutLookMainSimulator_En.bolSearhFolders = True Then
                ' A nonzero intCurrentContactsGroup selects that group's contacts. Zero means the
                ' folder view, which loads the folder's contacts.
                If frmOutLookMainSimulator_En.intCurrentContactsGroup <> 0 _
                    Then
                    ds = OutlookDB.GetByGroup(frmOutLookMainSimulator_En.intCurrentContactsGroup)

                Else
                    ds = OutlookDB.GetByFolder(frmOutLookMainSimulator_En.intCurrentContactsFolder)

                End If

                ' Runs for both group and folder views, but LoadGroups adds cards only when the
                ' group id is 0. Those cards go into the same table after the contact cards are
                ' added below? No: it runs before the rows are added, so group cards come first in
                ' the table.
                LoadGroups(frmOutLookMainSimulator_En.intCurrentContactsGroup, frmOutLookMainSimulator_En.intCurrentContactsFolder)

            Else


                ' The search box text replaces any value passed in the optional name parameters,
                ' and the same trimmed text is used for first, middle and last name.
                ContactFName = frmOutLookMainSimulator_En.txtSearch.Text.Trim()
                ContactMName = frmOutLookMainSimulator_En.txtSearch.Text.Trim()
                ContactLName = frmOutLookMainSimulator_En.txtSearch.Text.Trim()

                ds = OutlookDB.GetContactsByName(ContactFName, ContactMName, ContactLName)


            End If
            Dim numofMails As Integer = ds.Rows.Count()

            ' Two cards per row, rounded up. For example, 5 contacts give Math.Ceiling(2.5) = 3
            ' rows, and 0 contacts give 0 rows.
            intDevided = CInt(Math.Ceiling(numofMails / 2))

            objtTLPDainamic.ColumnCount = 2
            ' RowCount counts only contact rows. Extra cards, such as group cards from LoadGroups,
            ' make the panel add rows, because its GrowStyle keeps the TableLayoutPanel default of
            ' adding rows.
            objtTLPDainamic.RowCount = intDevided
            objtTLPDainamic.Dock = DockStyle.Fill
            objtTLPDainamic.AutoScroll = True

            ' Left-to-right is fixed for this table, whatever the language setting.
            objtTLPDainamic.RightToLeft = RightToLeft.No

            frmOutLookMainSimulator_En.pnlListViewMessages.Dock = DockStyle.Fill
            ' The same field instance is added to the parent each time this method runs.
            tlpUserControlHomeContactDetailButtons_Sub.Controls.Add(objtTLPDainamic)

            Dim UserControlHomeContactDetailButtons As New UserControlHomeContactDetailButtons2_En

            UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
            UserControlHomeContactDetailButtons.Dock = DockStyle.Fill


            For Each dr As DataRow In ds.Rows

                ' The three name parts are joined with single spaces. An empty middle name
                ' therefore leaves two spaces inside the name. SearchContact trims only the ends,
                ' so the inner spaces stay.
                Dim varContactName As String = dr.Item("cnt_FirstName") & " " & dr.Item("cnt_middleName") & " " & dr.Item("cnt_LastName")
                ' A null column becomes "". A null cnt_id becomes 0.
                Dim varTitle As String = IIf(Not IsDBNull(dr.Item("cnt_Title")), dr.Item("cnt_Title"), "")
                Dim varMobileNo As String = IIf(Not IsDBNull(dr.Item("cnt_HomeMobile")), dr.Item("cnt_HomeMobile"), "")
                Dim varHomePhone As String = IIf(Not IsDBNull(dr.Item("cnt_HomePhon")), dr.Item("cnt_HomePhon"), "")
                Dim varHomeFax As String = IIf(Not IsDBNull(dr.Item("cnt_homeFax")), dr.Item("cnt_homeFax"), "")
                Dim varcnt_Id As Integer = IIf(Not IsDBNull(dr.Item("cnt_id")), dr.Item("cnt_id"), 0)


                UserControlHomeContactDetailButtons = New UserControlHomeContactDetailButtons2_En
                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                ' Cards are added in row order, so the TableLayoutPanel places them left to right,
                ' two per row.
                objtTLPDainamic.Controls.Add(UserControlHomeContactDetailButtons)

                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.Text = IIf(Not IsDBNull(dr.Item("cnt_FirstName")), dr.Item("cnt_FirstName"), "")

                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.Text = varContactName

                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info1.Text = varContactName
                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info2.Text = varTitle
                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info3.Text = varMobileNo
                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info4.Text = varHomePhone
                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info5.Text = varHomeFax
                ' Info6 holds the contact id. Group cards use the same label for a negated group
                ' id.
                UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info6.Text = varcnt_Id
            Next

        Catch ex As Exception
            ' Reports failures in LoadContacts, including failures in LoadGroups, with the "3:"
            ' prefix.
            objEx.DoMyExceptionEvent("3:" + ex.Message)
        End Try
    End Sub

    Private Sub LoadGroups(GroupID As Integer, FolderID As Integer)
        ' Group cards are added only when no group is selected, which is the folder view. A
        ' nonzero GroupID adds nothing.
        If GroupID = 0 Then
            Dim dsGroups As DataTable = OutlookDB.getGroups()


            For Each dr As DataRow In dsGroups.Rows
                ' Keeps only groups whose grp_fld_id equals the current folder id.
                If dr.Item("grp_fld_id") = FolderID Then


                    Dim varGroup As String = dr.Item("grp_name")
                    Dim varSectionID As String = "Group"
                    ' The group id is stored negated. For example, grp_id 4 becomes -4, so group
                    ' cards carry a negative value in the same Info6 label where contact cards
                    ' hold cnt_id.
                    Dim varGroupID As Integer = CInt(dr.Item("grp_id")) * -1

                    Dim UserControlHomeContactDetailButtons As New UserControlHomeContactDetailButtons2_En
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                    UserControlHomeContactDetailButtons.Dock = DockStyle.Fill


                    UserControlHomeContactDetailButtons = New UserControlHomeContactDetailButtons2_En
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.BackColor = Color.Transparent
                    objtTLPDainamic.Controls.Add(UserControlHomeContactDetailButtons)
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info_Header.Text = varGroup
                    ' Info1 holds the literal "Group" where a contact card holds its full name.
                    ' The other detail labels are blanked.
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info1.Text = varSectionID
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info2.Text = ""
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info3.Text = ""
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info4.Text = ""
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info5.Text = ""
                    UserControlHomeContactDetailButtons.lblHome_Contacts_Details_Info6.Text = varGroupID


                End If

            Next

        End If


    End Sub

End Class
