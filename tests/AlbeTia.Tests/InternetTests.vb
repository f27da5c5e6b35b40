Imports AlbeTia.TORVATEC.DataAccessLayer

Public Class InternetTests

    ''' <summary>Builds the Internet part's database from src/DB/Internet.sql where StartPart looks for it, an Arabic candidate's browser reads its options; then strWork runs on it.</summary>
    Private Sub MakeDb(strWork As String)
        Dim strPath As String = IO.Path.GetTempPath() & "04000101.accdb"
        MakeDbFromScripts(strPath, "Internet.sql")
        strGlobalInternetDNS = strProvider & strPath
        objGlobalCandidate = New Candidate() With {.CAN_Language = Language.Arabic}
        Assert.IsTrue(InternetDB.GetOptions())
        For Each s In strWork.Split({";" & vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.IsTrue(DBClass.ExecuteNoneQuery(s, strGlobalInternetDNS))
        Next
        InternetDB.LastAction = eURLAction.NoAction
    End Sub

    Private Shared Function Row(strSQL As String) As Object()
        Return DBClass.ExecuteSelect(strSQL, strGlobalInternetDNS).Rows(0).ItemArray
    End Function

    <Test>
    Public Sub AnAddressShownIsRecordedInHistoryAndAgainAsARefresh()
        MakeDb("")
        Dim frm As New InternetMain11
        frm.NavigateWeb("www.society.example/solneren")
        Assert.AreEqual({"solneren_ar_true.htm", 1L, 0L}, Row("select hisHeader, hisVisited, hisRefresh from History where hisURL = 'http://www.society.example/solneren/default_ar_true'"))
        Assert.AreEqual("http://www.society.example/solneren/default_ar_true", frm.cmbAddress.Text)
        frm.NavigateWeb("www.society.example/solneren")
        Assert.AreEqual({1L, 2L, 1L}, Row("select count(*), max(hisVisited), max(hisRefresh) from History"))
        Assert.AreEqual({CLng(eURLAction.NoAction), CLng(eURLAction.Refresh)}, DBClass.ExecuteSelect("select pac_action from URLAction order by pac_id", strGlobalInternetDNS).Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToArray())
        frm.Dispose()
    End Sub

    <Test>
    Public Sub TheAddFavoriteDialogStoresThePageAtTheTopOfFavorites()
        MakeDb("")
        strFavoriteName = "Society"
        strFavoriteURL = "http://www.society.example/default_ar_true"
        Dim frm As New frmAddFavorite
        frm.Show()
        frm.btnOK.PerformClick()
        Assert.AreEqual({"Society", "http://www.society.example/default_ar_true", 0L}, Row("select favHeader, favURL, favParentFolder from favorites where favID = 3"))
        Assert.IsFalse(frm.Visible)
    End Sub

    <Test>
    Public Sub AfterANewFolderTheAddFavoriteDialogStillOffersTheTopOfFavorites()
        MakeDb("")
        strFavoriteName = "Society"
        strFavoriteURL = "http://www.society.example/default_ar_true"
        Dim frm As New frmAddFavorite
        frm.Show()
        Dim tmrWait As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler tmrWait.Tick, Sub()
                                     Dim frmFolder As frmCreateNewFolder = Application.OpenForms.OfType(Of frmCreateNewFolder).SingleOrDefault
                                     If frmFolder Is Nothing OrElse Not frmFolder.Visible Then Exit Sub
                                     tmrWait.Dispose()
                                     frmFolder.txtName.Text = "News"
                                     frmFolder.btnOK.PerformClick()
                                 End Sub
        frm.btnNewFolder.PerformClick()
        Assert.AreEqual({"Favorites", "Links", "News"}, frm.treeFolders.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        frm.treeFolders.SelectedNode = frm.treeFolders.Nodes(0)
        frm.btnOK.PerformClick()
        Assert.AreEqual({"Society", 0L}, Row("select favHeader, favParentFolder from favorites where favID = 3"))
    End Sub

    <Test>
    Public Sub TheStatusBarItemAndInternetOptionsSaveTheirOptions()
        MakeDb("")
        Dim frm As New InternetMain11
        frm.mnStatusBar.PerformClick()
        Assert.AreEqual({False, False}, {frm.mnStatusBar.Checked, objOptions.ShowStatusBar})
        Assert.AreEqual(False, Row("select optStatusBar from InternetOptions where optID = 1")(0))
        Dim frmOptions As New frmInternetOptions
        frmOptions.Show()
        frmOptions.txtHomePage.Text = "http://www.society.example/"
        frmOptions.btnOK.PerformClick()
        Assert.AreEqual({"http://www.society.example/", False}, Row("select optHomePage, optStatusBar from InternetOptions where optID = 1"))
        frmOptions.Dispose()
        frm.Dispose()
    End Sub

    <Test>
    Public Sub TheHistorySettingsShowTheStoredOptionsAndKeepTheDiskSpace()
        MakeDb("")
        Dim frm As New frmTemporaryInternetFilesAndHistorySettings
        frm.Show()
        Assert.AreEqual({20D, 250D}, {frm.nudHistPagDays.Value, frm.nudDiskSpace.Value})
        frm.nudHistPagDays.Value = 30
        frm.btnOk.PerformClick()
        Assert.AreEqual({30L, 250L}, Row("select nudHistoryPageDays, nudHistoryDiskSpace from InternetOptions where optID = 1"))
    End Sub

    <Test>
    Public Sub Part42MarksTheBrowsingRecordedInItsDatabase()
        MakeDb("INSERT INTO History(hisHeader, hisURL, hisLastDate, hisVisited) VALUES ('solneren_ar_true.htm', 'http://www.society.example/solneren/default_ar_true', '1/1/2025', 1), ('akms_ar_true.htm', 'http://www.akms.example/default_ar_true', '1/1/2025', 1);" & vbLf &
            "INSERT INTO favorites(favHeader, favURL, favParentFolder) VALUES ('Society', 'http://www.society.example/default_ar_true', 0);" & vbLf &
            "UPDATE InternetOptions SET optHomePage = 'http://www.society.example/', optStatusBar = 0;" & vbLf)
        Assert.AreEqual({513L, 514L, 515L, 516L, 517L}, Correct())
        Assert.AreEqual(100.0, objGlobalCandidate.Can_Mark)
        MakeDb("")
        Assert.AreEqual(Array.Empty(Of Long), Correct())
    End Sub

    <Test>
    Public Sub TheHistoryPaneExpandsAFolderAndDeletesItWithItsPagesThenAPage()
        MakeDb("")
        Dim frm As New InternetMain11
        frm.Show()
        frm.mnHistory.PerformClick()
        Assert.AreEqual({False, True}, {frm.SplitContainer1.Panel1Collapsed, frm.tabExplBar.SelectedTab Is frm.tabHistory})
        Dim nodLastWeek As TreeNode = frm.trHistory.Nodes(0)
        nodLastWeek.Collapse()
        frm.trHistory.SelectedNode = nodLastWeek
        frm.cmnuItemExpandArchive.PerformClick()
        Assert.IsTrue(nodLastWeek.IsExpanded)
        frm.cmnuItemDeleteArchive.PerformClick()
        Assert.AreEqual({1L, 2L}, Row("select count(*), max(fldID) from ArchFolders"))
        frm.trHistory.SelectedNode = frm.trHistory.Nodes(0).Nodes(0)
        frm.cmnuItemDeleteArchive.PerformClick()
        Assert.AreEqual({1L, 4L}, Row("select count(*), max(archID) from Archives"))
        Assert.AreEqual({"Today", "أكمس"}, {frm.trHistory.Nodes.Cast(Of TreeNode).Single().Text, frm.trHistory.Nodes(0).Nodes.Cast(Of TreeNode).Single().Text})
        frm.Dispose()
    End Sub

    <Test>
    Public Sub CopyOnAnEmptyPageLeavesTheClipboardEmpty()
        MakeDb("")
        Dim frm As New InternetMain11
        frm.Show()
        Clipboard.SetText("old")
        frm.mnCopy.PerformClick()
        Assert.IsFalse(Clipboard.ContainsText())
        frm.Dispose()
    End Sub

    <Test>
    Public Sub PrintOnThePrinterRecordsThePageInPrintedPages()
        MakeDb("")
        Dim frm As New InternetMain11
        frm.Show()
        Dim tmrOK As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler tmrOK.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.DialogResult = DialogResult.OK)
        frm.mnPrint.PerformClick()
        tmrOK.Dispose()
        Assert.AreEqual({"http://www.home.example/default_ar_true", 1L}, Row("select prtHeader, hisID from PrintedPages"))
        frm.Dispose()
    End Sub

    <Test>
    Public Sub OpenInNewTabRecordsTheFavoriteAndShowsItAndClosingTheTabGoesHome()
        MakeDb("INSERT INTO favorites(favHeader, favURL, favParentFolder) VALUES ('Society', 'http://www.society.example/default_ar_true', 0);" & vbLf)
        Dim frm As New InternetMain11
        frm.Show()
        frm.trFavorites.SelectedNode = frm.trFavorites.Nodes(1)
        frm.cmnItemOpenInNewTab.PerformClick()
        Assert.AreEqual({"Society", "http://www.society.example/default_ar_true", 1L, 1L}, Row("select NewTabHeader, NewTabUrl, OpNewTab, OpNewOpenTab from NewTabs"))
        Assert.AreEqual("http://www.society.example/default_ar_true", frm.cmbAddress.Text)
        frm.ToolStripMenuItemClose.PerformClick()
        Assert.AreEqual("http://www.home.example/default_ar_true", frm.cmbAddress.Text)
        frm.Dispose()
    End Sub

    <Test>
    Public Sub ARightClickOnTheLinksFolderSelectsItBeforeTheLinkMenuWhichStaysShut()
        MakeDb("INSERT INTO favorites(favHeader, favURL, favParentFolder) VALUES ('Society', 'http://www.society.example/default_ar_true', 0);" & vbLf)
        Dim frm As New InternetMain11
        frm.Show()
        frm.mnFavourites.PerformClick()
        frm.trFavorites.SelectedNode = frm.trFavorites.Nodes(1)
        Dim ptLinks As Point = frm.trFavorites.Nodes(0).Bounds.Location + New Size(2, 2)
        For Each intMsg As Integer In {&H204, &H205}  ' WM_RBUTTONDOWN, WM_RBUTTONUP, as the mouse sends them
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.trFavorites, {Message.Create(frm.trFavorites.Handle, intMsg, New IntPtr(2), New IntPtr(ptLinks.Y << 16 Or ptLinks.X))})
        Next
        Assert.AreEqual({"Links", False}, {frm.trFavorites.SelectedNode.Text, frm.cmnTabsOptions.Visible})
        frm.cmnTabsOptions.Close()
        frm.Dispose()
    End Sub

    ''' <summary>Corrects part 42 on the database made last; gives the ids marked right.</summary>
    Private Function Correct() As Long()
        NewCandidateInOnePartExam(Language.Arabic)
        Dim objPart As New Part_42
        objPart.CorrectPart(42)
        Assert.AreEqual(5, tblGlobalQuestionReport.Rows.Count)
        Return tblGlobalQuestionReport.Rows.Cast(Of DataRow).Where(Function(r) r("rep_answer")).Select(Function(r) CLng(r("rep_sub_ques_id"))).ToArray()
    End Function

End Class
