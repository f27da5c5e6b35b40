' Runs a browser window for an exam that shows local HTML pages in place of live sites. Every
' address goes through NavigateWeb, which maps it to a page in the candidate's language folder,
' records history and the last action, and keeps the form's own back and forward lists. Timer1
' notices links followed inside a page and sends them down the same path. Load reads the options
' first, because the home page, the status bar and the first navigation all come from objOptions.
' Favourites and archive trees and the favourites menu are built from DataTables held in public
' fields.
Imports AlbeTia.TORVATEC.DataAccessLayer
Partial Public Class InternetMain11
    Inherits System.Windows.Forms.Form
    Friend WithEvents mndPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents InternetExplorerHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WhatsNewInInternetExplorer11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineSupportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutInternetExplorerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsdHomeSub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAddress As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmnTabsOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnItemOpenInNewTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOpenInNewWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveTargetAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrintTarget As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCopyShCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemAddToFav As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsControlTabs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemNewTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDupTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLstViewArchive As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuItemExpandArchive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuItemDeleteArchive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Order matters here: options are read before anything uses objOptions, the home page is shown
    ''' before the trees load, and MnuFavoritesHandler runs only after LoadFoldersIntoMenu has added
    ''' the favourite items it wires up.
    ''' </summary>
    Private Sub InternetMain11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExamForms.DisableCloseButton(Me)

        SetSizeOfMe()

        'read database for option
        If GetOptions() = False Then
            EVVENIXMessage.Show(objGlobalKeys.GetKey("key_dbengine_error", EVVENIXLanguage.[Nothing]), _
            MessageBoxButtons.OK, MessageBoxIcon.Stop, FormStartPosition.CenterScreen, False, "Message")
            End
        Else
            cmbAddress.Text = objOptions.HomePage
            txtAddress.Text = objOptions.HomePage
            tsdHomeSub.Text = objOptions.HomePage

            mnStatusBar.Checked = objOptions.ShowStatusBar
            InternetStatusBar.Visible = objOptions.ShowStatusBar
        End If

        ' NoAction makes the first NavigateWeb an ordinary visit; because strCurrentURL is still
        ' empty, nothing is pushed onto lstBack.
        LastAction = eURLAction.NoAction
        NavigateWeb((objOptions.HomePage))
        loadpanelStyle()
        SetBtnGoProperties()

        ExamForms.DisableCloseButton(Me)

        tblFolders = GetFavFolders("")
        tblPages = GetAllFavorites("")

        InternetDB.Procedurs.LoadFolders(trFavorites, tblFolders)
        InternetDB.Procedurs.LoadPages(trFavorites, tblPages)

        InternetDB.Procedurs.LoadFoldersIntoMenu(mnuItemFavorites, tblPages)
        MnuFavoritesHandler()

        tblArchFolders = GetArchFolders("")
        tblArchPages = GetAllArchives("")

        InternetDB.Procedurs.LoadFolders(trHistory, tblArchFolders)
        InternetDB.Procedurs.LoadArchivePages(trHistory, tblArchPages)

        ' The side panel starts folded and the find bar and search history start hidden;
        ' mnFavourites_Click opens the panel later.
        SplitContainer1.Panel1Collapsed = True
        tsFind.Visible = False
        tblSearchHistory.Visible = False
        Me.Text = "Contoso Online Exams"
    End Sub
    Private Sub frmInternetMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Width is an Integer, so the Double quotient is rounded: a 1366-pixel-wide form gives
        ' 1366 / 3 = 455.33, so the label gets 455.
        ToolStripLabel1.Width = Me.Width / 3
    End Sub
    Private Sub msCommandbar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles msCommandBar.MouseUp
        ' The bars menu opens only for a right click, at the mouse position relative to
        ' msCommandBar.
        cmnCustomize.Visible = True
        If e.Button = MouseButtons.Right Then
            ContextMenuBars.Show(Me.msCommandBar, e.Location)
        End If
    End Sub
    Private Sub msdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msdPrint.Click
        mnPrint_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Home, its toolbar button and the menu item share this handler; ToolStripMenuItemClose_Click
    ''' also calls it.
    ''' </summary>
    Private Sub tsdHomeSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsdHomeSub.Click, tsbtnHome.Click, HomeToolStripMenuItem.Click
        NavigateWeb((objOptions.HomePage))
        ' The navigation uses whatever LastAction held at the click, and LastAction is reset only
        ' afterwards.
        LastAction = eURLAction.NoAction
    End Sub
    Private Sub mndPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mndPageSetup.Click
        mnPageSetup_Click(sender, e)
    End Sub
    Private Sub mnGoBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnGoBack.Click
        tsbtnBack_Click(sender, e)
    End Sub
    Private Sub mnGoForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnGoForward.Click
        tsbtnForward_Click(sender, e)
    End Sub
    Private Sub mnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCopy.Click, CopyToolStripMenuItem1.Click
        ' The clipboard is cleared first, so copying from an empty document leaves it empty rather
        ' than holding older content.
        Clipboard.Clear()
        If WebBrowser1.DocumentText.Length <> 0 Then
            WebBrowser1.Document.ExecCommand("Copy", False, vbNull)
        End If
    End Sub
    Private Sub mnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPaste.Click, PasteToolStripMenuItem.Click
        ' Paste runs only when the clipboard holds text, so images or files on it are ignored.
        If Clipboard.ContainsText Then
            WebBrowser1.Document.ExecCommand("Paste", False, vbNull)
        End If
    End Sub
    ''' <summary>
    ''' Hovering prepares the toggle: bolPopUpBlocker becomes the opposite of the stored flag, and
    ''' the submenu text names what a click will do. With the blocker stored as True, the next click
    ''' will write False and the item reads "turn off". If the read fails, both keep their previous
    ''' values.
    ''' </summary>
    Private Sub mnPopupBlocker_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPopupBlocker.MouseHover
        Try
            Dim tblPopupBlocker As DataTable = DBClass.ExecuteSelect("select * from InternetOptions", strGlobalInternetDNS)
            If tblPopupBlocker IsNot Nothing AndAlso tblPopupBlocker.Rows.Count > 0 Then
                If tblPopupBlocker.Rows(0).Item("optPopUpBlocker") = True Then
                    bolPopUpBlocker = False
                    mnPopupBlockerSub.Text = objGlobalKeys.GetKey("key_turn_off_popup_blocker", EVVENIXLanguage.[Nothing])
                Else
                    bolPopUpBlocker = True
                    mnPopupBlockerSub.Text = objGlobalKeys.GetKey("key_turn_on_popup_blocker", EVVENIXLanguage.[Nothing])
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub mnPopupBlockerSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPopupBlockerSub.Click
        Try
            ' The Boolean is concatenated as its text, True or False, into the update of the row
            ' with optID 1. Before any hover, bolPopUpBlocker is still False, so a click then
            ' writes False.
            Dim i As Integer = DBClass.ExecuteNoneQuery("Update InternetOptions set optPopUpBlocker = " & bolPopUpBlocker & " Where optID = 1", strGlobalInternetDNS)
            ' objOptions is changed only after the update call returns; if that call throws, the
            ' catch skips this line.
            objOptions.ShowPopUpBlocker = bolPopUpBlocker
        Catch ex As Exception

        End Try
    End Sub
    Private Sub mnSaveas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSaveAs.Click, SaveAsToolStripMenuItem.Click
        WebBrowser1.ShowSaveAsDialog()
    End Sub
    ''' <summary>
    ''' Both menu items share this handler, and the new state always comes from mnMenuBar.Checked,
    ''' which cmnMenuButton is then set to match.
    ''' </summary>
    Private Sub mnMenuBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnMenuBar.Click, cmnMenuButton.Click
        If mnMenuBar.Checked = True Then
            mnMenuBar.Checked = False
            MenuStrip1.Visible = False
            ' The call is the same in both branches; it resizes the bar's layout row after the
            ' visibility change.
            ResizeTableLayoutPanel1("MenuStrip1")
        Else
            mnMenuBar.Checked = True
            MenuStrip1.Visible = True
            ResizeTableLayoutPanel1("MenuStrip1")
        End If
        cmnMenuButton.Checked = mnMenuBar.Checked
    End Sub
    ''' <summary>
    ''' Works like mnMenuBar_Click for the command bar, with mnCommandBar as the one source of the
    ''' checked state.
    ''' </summary>
    Private Sub mnCommandBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCommandBar.Click, cmnCommandBar.Click
        If mnCommandBar.Checked = True Then
            mnCommandBar.Checked = False
            msCommandBar.Visible = False
            ResizeTableLayoutPanel1("msCommandBar")
        Else
            mnCommandBar.Checked = True
            msCommandBar.Visible = True
            ResizeTableLayoutPanel1("msCommandBar")
        End If
        cmnCommandBar.Checked = mnCommandBar.Checked
    End Sub
    Private Sub mnStatusBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnStatusBar.Click, cmnStatusBar.Click
        'read database for option
        If GetOptions() = False Then
            EVVENIXMessage.Show(objGlobalKeys.GetKey("key_dbengine_error", EVVENIXLanguage.[Nothing]), _
            MessageBoxButtons.OK, MessageBoxIcon.Stop, FormStartPosition.CenterScreen, False, "Message")
            End
        Else
        End If
        If mnStatusBar.Checked = True Then
            mnStatusBar.Checked = False
            InternetStatusBar.Visible = False
            objOptions.ShowStatusBar = False
        Else
            mnStatusBar.Checked = True
            InternetStatusBar.Visible = True
            objOptions.ShowStatusBar = True
        End If
        SetInternetOptions()
        cmnStatusBar.Checked = mnStatusBar.Checked
    End Sub
    ''' <summary>
    ''' Filled in Load and reloaded after a favourite is added; cmnItemOpenInNewTab_Click looks up
    ''' favourite rows in tblPages by favID.
    ''' </summary>
    Public tblFolders, tblPages, tblArchFolders, tblArchPages As DataTable
    ''' <summary>
    ''' Holds the value the next pop-up blocker click will store; only the hover handler sets it.
    ''' </summary>
    Public bolPopUpBlocker As Boolean
    ' The addresses behind Back and Forward (the last is the nearest), and the address and local page shown.
    Private lstBack, lstForward As New List(Of String)
    ''' <summary>
    ''' strCurrentPage is the local file name, which Timer1 compares against the browser's file and
    ''' which print and add-to-favourites use; strCurrentURL is the address shown to the candidate.
    ''' </summary>
    Private strCurrentURL As String = "", strCurrentPage As String = ""

    Public Sub New()
        InitializeComponent()
        ' This comes after InitializeComponent, because trFavorites and cmnTabsOptions exist only
        ' from that point.
        trFavorites.ContextMenuStrip = cmnTabsOptions
    End Sub

    Private Sub SetSizeOfMe()
        ' Full screen width; the height leaves room for frmExams plus 30 pixels.
        Me.Location = New Point(0, 0)
        Me.Width = My.Computer.Screen.Bounds.Width
        ' On a screen 1080 pixels high, with frmExams 200 pixels high, the form is 1080 - 200 - 30
        ' = 850 pixels high.
        Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
    End Sub

    ''' <summary>
    ''' Shows the local page that URLLinks gives for strURL (NavigateTitle; unknown addresses get the
    ''' access-denied page), records the visit in History and LastAction in URLAction, and keeps the back
    ''' and forward lists. The same address again counts as a refresh.
    ''' </summary>
    Public Sub NavigateWeb(ByVal strURL As String)
        Try
            ' Round trip: NavigateTitle turns the address into a local page, and GetURL turns that
            ' page back into its address. When GetURL returns the page name unchanged, the address
            ' typed is kept.
            Dim strPage As String = NavigateTitle(strURL)
            Dim strNewURL As String = GetURL(strPage)
            If strNewURL = strPage Then strNewURL = strURL
            ' Reaching the address already shown counts as a refresh, but only on a plain
            ' navigation: a Back or Forward move keeps its own action.
            If LastAction = eURLAction.NoAction AndAlso strNewURL = strCurrentURL Then LastAction = eURLAction.Refresh
            ' Only a plain navigation pushes the old address and drops the forward list. Example:
            ' with back [A], current B, going to C gives back [A, B], forward empty.
            If LastAction = eURLAction.NoAction AndAlso strCurrentURL <> "" Then
                lstBack.Add(strCurrentURL)
                lstForward.Clear()
            End If
            strCurrentURL = strNewURL
            strCurrentPage = strPage
            cmbAddress.Text = strNewURL
            txtAddress.Text = strNewURL
            ' The page is loaded from C:\htmlpages_en or C:\htmlpages_ar, chosen only by whether
            ' the candidate's language is English.
            WebBrowser1.Navigate("C:\htmlpages_" & If(objGlobalCandidate.CAN_Language = Language.English, "en", "ar") & "\" & strPage)
            Try
                ' When VisitHistory throws, the page is taken as not yet in History and added with
                ' a count of 1.
                VisitHistory(strNewURL)
            Catch
                AddToHistory(strPage, strNewURL, Now, 1)
            End Try
            If LastAction = eURLAction.Refresh Then UpdateHistoryRefresh(strNewURL)
            AddAction(LastAction, GetHistoryPageID(strPage))
        Catch ex As Exception
        End Try
        ' Refresh lasts for this one call only; a Back or Forward action is reset by MoveInHistory
        ' after it returns.
        If LastAction = eURLAction.Refresh Then LastAction = eURLAction.NoAction
        ' This runs after the Try, even when navigation failed, so the buttons always match the
        ' lists.
        SetBtnGoProperties()
    End Sub

    Private Sub loadpanelStyle()
        ' The favourites and history trees read in the candidate's direction.
        SplitContainer1.Panel1.RightToLeft = If(objGlobalCandidate.CAN_Language = Language.Arabic, RightToLeft.Yes, RightToLeft.No)
    End Sub

    Private Sub SetBtnGoProperties()
        ' btnGo refreshes the page shown; Back and Forward work only while their lists hold an address.
        btnGo.ToolTipText = RefreshToolStripMenuItem.Text
        tsbtnBack.Enabled = lstBack.Count > 0
        mnGoBack.Enabled = tsbtnBack.Enabled
        tsbtnForward.Enabled = lstForward.Count > 0
        mnGoForward.Enabled = tsbtnForward.Enabled
    End Sub

    Private Sub MnuFavoritesHandler()
        ' The favourites that LoadFoldersIntoMenu added after the eight fixed items open their URL (Tag).
        For i As Integer = 8 To mnuItemFavorites.DropDownItems.Count - 1
            AddHandler mnuItemFavorites.DropDownItems(i).Click, Sub(s, ev) NavigateWeb(s.Tag)
        Next
    End Sub

    Private Sub ResizeTableLayoutPanel1(ByVal strControlName As String)
        ' The bar's row sizes to the bar, so a hidden bar leaves no gap.
        TableLayoutPanel1.RowStyles(TableLayoutPanel1.GetRow(TableLayoutPanel1.Controls(strControlName))).SizeType = SizeType.AutoSize
        TableLayoutPanel1.PerformLayout()
    End Sub

    Private Sub tsbtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnBack.Click
        MoveInHistory(lstBack, lstForward, eURLAction.Back)
    End Sub

    Private Sub tsbtnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnForward.Click
        MoveInHistory(lstForward, lstBack, eURLAction.Forward)
    End Sub

    ' Takes the nearest address of lstFrom, keeps the page shown in lstTo, and shows that address.
    Private Sub MoveInHistory(ByVal lstFrom As List(Of String), ByVal lstTo As List(Of String), ByVal enmAction As eURLAction)
        ' An empty list does nothing, though SetBtnGoProperties already disables the button in
        ' that case.
        If lstFrom.Count = 0 Then Exit Sub
        Dim strURL As String = lstFrom(lstFrom.Count - 1)
        lstFrom.RemoveAt(lstFrom.Count - 1)
        ' The page being left goes to the other list before navigating. Example: back [A, B],
        ' current C; Back gives back [A], forward [C], and B is shown.
        lstTo.Add(strCurrentURL)
        ' Setting LastAction before NavigateWeb stops it from pushing onto lstBack and clearing
        ' lstForward, which would undo this move.
        LastAction = enmAction
        NavigateWeb(strURL)
        LastAction = eURLAction.NoAction
    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click, txtAddress.Click
        ' Clicking the address button navigates to its own text; btnGo uses the combo box text.
        NavigateWeb(If(sender Is txtAddress, txtAddress.Text, cmbAddress.Text))
    End Sub

    Private Sub cmbAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAddress.KeyDown
        If e.KeyCode = Keys.Enter Then NavigateWeb(cmbAddress.Text)
    End Sub

    ''' <summary>
    ''' A link followed inside the page moves WebBrowser1 on by itself: each tick maps the page it shows
    ''' back to its address (GetURL) and records it like any other navigation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer acts only when the browser is idle and has a URL whose file name differs from
        ' strCurrentPage. The change then goes through NavigateWeb as a plain navigation, so the
        ' previous address goes onto lstBack.
        If Not WebBrowser1.IsBusy AndAlso WebBrowser1.Url IsNot Nothing AndAlso IO.Path.GetFileName(WebBrowser1.Url.LocalPath) <> strCurrentPage Then NavigateWeb(GetURL(WebBrowser1.Url.ToString))
    End Sub

    Private Sub mnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPrint.Click
        ' The print is recorded in PrintedPages against the page's history row.
        Try
            Dim dlgPrint As New PrintDialog With {.AllowSomePages = True, .UseEXDialog = True}
            ' Cancelling the dialog prints nothing and records nothing.
            If dlgPrint.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            With dlgPrint.PrinterSettings
                ' The page range is passed as text such as 2-5, built from FromPage and ToPage
                ' whatever PrintRange is.
                PrintPage(txtAddress.Text, strCurrentURL, GetHistoryPageID(strCurrentPage), .DefaultPageSettings.Landscape, .Copies, .PrintToFile, .PrintRange, .FromPage & "-" & .ToPage, False, False, .Collate)
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPageSetup.Click
        ' Orientation and margins come from and go back to PageSetup row 1; the other settings stay.
        Try
            Dim r As DataRow = GetPageSetup().Rows(0)
            ' The Margins constructor takes left, right, top, bottom, in hundredths of an inch;
            ' the DataRow values are converted by late binding.
            Dim dlgSetup As New PageSetupDialog With {.PageSettings = New Drawing.Printing.PageSettings With {.Landscape = r("pagHorizantal"),
                .Margins = New Drawing.Printing.Margins(r("pagLeftMargins"), r("pagRightMargins"), r("pagTopMargins"), r("pagButtomMargins"))}}
            If dlgSetup.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            With dlgSetup.PageSettings
                ' SetPageSetup takes its margins as top, bottom, right, left, a different order
                ' from the constructor above. Header, footer and the other fields are written back
                ' as they were read from r.
                SetPageSetup(r("pagHeader"), r("pagTail"), .Landscape, .Margins.Top, .Margins.Bottom, .Margins.Right, .Margins.Left, r("pagPrintBackground"), r("pagEnableShrink"), r("pagHeader1"), r("pagHeader2"), r("pagHeader3"), r("pagTail1"), r("pagTail2"), r("pagTail3"))
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnAddToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAddToFavorites.Click, tsAddtoFavorites.Click, ToolStripMenuItemAddToFav.Click
        ' strFavoriteName and strFavoriteURL are shared values set before the dialog opens.
        strFavoriteName = GetUrlTitle(strCurrentPage)
        strFavoriteURL = strCurrentURL
        Dim frm As New frmAddFavorite
        frm.ShowDialog(Me)
        ' The tables, both trees and the menu are reloaded after the dialog closes, whatever its
        ' result, and the menu items are wired up again.
        tblFolders = GetFavFolders("")
        tblPages = GetAllFavorites("")
        InternetDB.Procedurs.LoadFolders(trFavorites, tblFolders)
        InternetDB.Procedurs.LoadPages(trFavorites, tblPages)
        InternetDB.Procedurs.LoadFoldersIntoMenu(mnuItemFavorites, tblPages)
        MnuFavoritesHandler()
    End Sub

    Private Sub mnInternetOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnInternetOptions.Click
        Dim frm As New frmInternetOptions
        ' Only an OK result refreshes the Home item's text from objOptions.HomePage.
        If frm.ShowDialog(Me) = DialogResult.OK Then tsdHomeSub.Text = objOptions.HomePage
    End Sub

    Private Sub mnFavourites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFavourites.Click, mnHistory.Click, tsbtnView.Click, btnCloseView.Click
        ' Opens the side panel at Favorites or History; its close button folds it away.
        SplitContainer1.Panel1Collapsed = sender Is btnCloseView
        tabExplBar.SelectedTab = If(sender Is mnHistory, tabHistory, tabFavorites)
    End Sub

    Private Sub trHistory_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trHistory.NodeMouseClick, trFavorites.NodeMouseClick
        ' A right click selects the node too, so the context menu acts on it.
        sender.SelectedNode = e.Node
    End Sub

    Private Sub trFavorites_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trFavorites.MouseDown
        ' Mono opens the link menu before NodeMouseClick; a right click selects its node here first, as Windows does.
        Dim N As TreeNode = trFavorites.GetNodeAt(e.Location)
        If e.Button = MouseButtons.Right AndAlso N IsNot Nothing Then trFavorites.SelectedNode = N
    End Sub

    Private Sub cmnuItemExpandArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuItemExpandArchive.Click
        ' ExpandAll opens every level under the selected node, not only its children.
        If trHistory.SelectedNode IsNot Nothing Then trHistory.SelectedNode.ExpandAll()
    End Sub

    Private Sub cmnuItemDeleteArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuItemDeleteArchive.Click
        ' A page's Tag is its negated archID; a folder goes with its subfolders and pages.
        Dim N As TreeNode = trHistory.SelectedNode
        If N Is Nothing Then Exit Sub
        ' Tag -12 is a page and deletes archive 12; a Tag of 0 or more is taken as a folder ID.
        If CInt(N.Tag) < 0 Then
            DeleteArchive(-CInt(N.Tag))
        Else
            ' Subfolders go first, then the folder's pages, then the folder itself.
            DeleteSubFoldersArch(N.Tag)
            DeleteSubArchive(N.Tag)
            DeleteOneFolderArch(N.Tag)
        End If
        ' Only the tree node is removed here; tblArchFolders and tblArchPages are not reloaded.
        N.Remove()
    End Sub

    Private Sub cmnTabsOptions_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnTabsOptions.Opening
        ' The link menu opens only on a favourite page (negative Tag), not on a folder.
        e.Cancel = trFavorites.SelectedNode Is Nothing OrElse CInt(trFavorites.SelectedNode.Tag) >= 0
    End Sub

    Private Sub cmnItemOpenInNewTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnItemOpenInNewTab.Click
        ' The favourite is recorded in NewTabs and shown.
        Dim R As DataRow = tblPages.Select("favID = " & -CInt(trFavorites.SelectedNode.Tag))(0)
        AddToNewTabs(R("favHeader"), R("favURL"), 1, 1)
        ' A plain navigation: the page shown before goes onto lstBack.
        NavigateWeb(R("favURL"))
    End Sub

    Private Sub ToolStripMenuItemClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemClose.Click
        ' The only tab cannot go during the exam: closing it starts again at the home page.
        tsdHomeSub_Click(sender, e)
    End Sub
End Class
