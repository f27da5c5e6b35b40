Partial Class InternetMain11
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnTurnonSSites, btnCloseView, btnSearchNow, btnStopSearch As System.Windows.Forms.Button
    Friend WithEvents Panel1, pnlView As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2, ToolStrip3, tsFind, tsAddressBar, msCommandBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddtoFav, tsddbOptions, tsdHome, tsdPrint,
        tsbZoom As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsAddtoFavorites, AddToFavoritesBarToolStripMenuItem, AddCurrentTabsToFavoritesToolStripMenuItem,
        ImportAndToolStripMenuItem, tsOrganizeFavorites, MatchWholeWordOnlyToolStripMenuItem,
        MatchCaseToolStripMenuItem, MatchDiacriticToolStripMenuItem, MatchAlefHamzaToolStripMenuItem,
        MatchKashidaToolStripMenuItem, FileToolStripMenuItem, OpenNewTapToolStripMenuItem, DupTabToolStripMenuItem,
        NewWindowToolStripMenuItem, NewSessionToolStripMenuItem, OpenInImmersiveBrowserToolStripMenuItem, mnOpen,
        EditToolStripMenuItem1, SaveToolStripMenuItem, mnSaveAs, CloseTabToolStripMenuItem, mnPageSetup, mnPrint,
        PrintPreviewToolStripMenuItem, SendToolStripMenuItem, SendByToolStripMenuItem, LinkByEmailToolStripMenuItem,
        ShortcutToDesktopToolStripMenuItem, ImportToolStripMenuItem, PropertiesToolStripMenuItem,
        ExitToolStripMenuItem, EditToolStripMenuItem, CutToolStripMenuItem, mnCopy, mnPaste,
        SelectAllToolStripMenuItem, FindOnThisPageToolStripMenuItem, ViewToolStripMenuItem, ToolsBarsToolStripMenuItem,
        mnMenuBar, FavouritesBarToolStripMenuItem, mnCommandBar, mnStatusBar, mnLockToolBar, ExplorerToolStripMenuItem,
        mnFavourites, mnHistory, mnFeeds, GoToToolStripMenuItem, mnGoBack, mnGoForward, HomeToolStripMenuItem,
        RefreshToolStripMenuItem, StopToolStripMenuItem, Zoom95ToolStripMenuItem, ZoomInToolStripMenuItem,
        ZoomOutToolStripMenuItem, ToolStripMenuItem2, ToolStripMenuItem3, ToolStripMenuItem4, ToolStripMenuItem5,
        ToolStripMenuItem6, ToolStripMenuItem7, ToolStripMenuItem8, ToolStripMenuItem9, ToolStripMenuItem10,
        ToolStripMenuItem11, CustomToolStripMenuItem, TextSizeToolStripMenuItem, LargestToolStripMenuItem,
        LargeToolStripMenuItem, MediumToolStripMenuItem, SmallerToolStripMenuItem, SmallestToolStripMenuItem,
        EncodingToolStripMenuItem, AutoSelectToolStripMenuItem, WesternEuropeanWindowsToolStripMenuItem,
        UnicodeUTF8ToolStripMenuItem, ToolStripMenuItem1, CyrllicKOI8UToolStripMenuItem,
        LefttorightDocumentToolStripMenuItem, RighttoleftDocumentToolStripMenuItem, StyleToolStripMenuItem,
        NoStyleToolStripMenuItem, DefaultStyleToolStripMenuItem, CaretBrowsingToolStripMenuItem,
        SourceToolStripMenuItem, SecurityReportToolStripMenuItem, InternationalPrivasyPolicyToolStripMenuItem,
        FullScreenToolStripMenuItem, mnuItemFavorites, mnAddToFavorites, AddToFavouriteBarToolStripMenuItem,
        AddCurrentTabsToFavouritesToolStripMenuItem, mnOrganizeFavorites, FavouritesBarToolStripMenuItem1,
        BingToolStripMenuItem, HelpToolStripMenuItem, DeleteBrowsingHistoryToolStripMenuItem,
        InprivateBrowsingToolStripMenuItem, TurnToolStripMenuItem, ActiveXFilteringToolStripMenuItem,
        FixToolStripMenuItem, ReopenToolStripMenuItem, AddSiteToAppsToolStripMenuItem, ViewDownloadsToolStripMenuItem,
        mnPopupBlocker, mnPopupBlockerSub, PopupBlockerSettingsToolStripMenuItem, SmartscreetFilterToolStripMenuItem,
        CheckThisWebsiteToolStripMenuItem, TurnOnSmartScreenFilterToolStripMenuItem,
        ReportUnsafeWebsiteToolStripMenuItem, ManageMediaLicensesToolStripMenuItem, ManageAddonesToolStripMenuItem,
        CompatibilityViewSettingsToolStripMenuItem, SubscribeToThisFeedToolStripMenuItem,
        FeedDicoveryToolStripMenuItem, WindowsUpdateToolStripMenuItem, PerformanceDashboardToolStripMenuItem,
        F12DeveloperToolsToolStripMenuItem, OneToolStripMenuItem, SendToOneNoteToolStripMenuItem,
        ReportWebsiteProblemsToolStripMenuItem, mnInternetOptions, mnHelp, InternetExplorerHelpToolStripMenuItem,
        WhatsNewInToolStripMenuItem, OnlineSupportToolStripMenuItem, AboutInternetExplorerToolStripMenuItem, msdPrint,
        PrintPreviewToolStripMenuItem1, ToolStripMenuItem21, ToolStripMenuItem22, ToolStripMenuItem23,
        ToolStripMenuItem20, ToolStripMenuItem19, ToolStripMenuItem18, ToolStripMenuItem17, ToolStripMenuItem16,
        ToolStripMenuItem12, ToolStripMenuItem15, ToolStripMenuItem14, ToolStripMenuItem13,
        CustomToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21, ToolStripSeparator22, ToolStripSeparator23, ToolStripSeparator24,
        ToolStripSeparator1, ToolStripSeparator2, ToolStripSeparator3, ToolStripSeparator4, ToolStripSeparator8,
        ToolStripSeparator5, ToolStripSeparator6, ToolStripSeparator9, ToolStripSeparator10, ToolStripSeparator7,
        ToolStripSeparator11, ToolStripSeparator20, ToolStripSeparator12, ToolStripSeparator13, ToolStripSeparator14,
        ToolStripSeparator15, ToolStripSeparator16, ToolStripSeparator17, ToolStripSeparator18, ToolStripSeparator19,
        ToolStripSeparator27, ToolStripSeparator26, ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tabExplBar As System.Windows.Forms.TabControl
    Friend WithEvents tabFavorites, tabFeeds, tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents trFavorites, trHistory As System.Windows.Forms.TreeView
    Friend WithEvents ImglstFavorite, imglstHistory As System.Windows.Forms.ImageList
    Friend WithEvents tblSearchHistory, TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchHistory As System.Windows.Forms.TextBox
    Friend WithEvents cmtViewBy, cmbAddress As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsCloseSearch, tsbtnPrevious, tsbtnNext, tsbtnBack, tsbtnForward, btnSearch, btnGo, tsbtnHome,
        tsbtnView, tsbtnTools, ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslFind, tslMatches, ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstxtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents InternetStatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents conMnuBack, conMnuForward As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuBars As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnMenuButton, cmnFavoriteMenu, cmnCommandBar, cmnStatusBar, MenuItem1, cmnLockTheToolbars,
        cmnShowtabs, cmnCustomize, MenuItem4, MenuItem5, MenuItem6, MenuItem7,
        MenuItem8 As System.Windows.Forms.MenuItem
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InternetMain11))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnTurnonSSites = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCloseView = New System.Windows.Forms.Button()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbAddtoFav = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsAddtoFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToFavoritesBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCurrentTabsToFavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportAndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsOrganizeFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabExplBar = New System.Windows.Forms.TabControl()
        Me.tabFavorites = New System.Windows.Forms.TabPage()
        Me.trFavorites = New System.Windows.Forms.TreeView()
        Me.ImglstFavorite = New System.Windows.Forms.ImageList(Me.components)
        Me.tabFeeds = New System.Windows.Forms.TabPage()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.pnlView = New System.Windows.Forms.Panel()
        Me.tblSearchHistory = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSearchHistory = New System.Windows.Forms.TextBox()
        Me.btnSearchNow = New System.Windows.Forms.Button()
        Me.btnStopSearch = New System.Windows.Forms.Button()
        Me.trHistory = New System.Windows.Forms.TreeView()
        Me.cmnuLstViewArchive = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuItemExpandArchive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuItemDeleteArchive = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstHistory = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.cmtViewBy = New System.Windows.Forms.ToolStripComboBox()
        Me.tsFind = New System.Windows.Forms.ToolStrip()
        Me.tsCloseSearch = New System.Windows.Forms.ToolStripButton()
        Me.tslFind = New System.Windows.Forms.ToolStripLabel()
        Me.tstxtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbtnPrevious = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnNext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddbOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MatchWholeWordOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatchCaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatchDiacriticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatchAlefHamzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatchKashidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslMatches = New System.Windows.Forms.ToolStripLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnTabsOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnItemOpenInNewTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOpenInNewWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveTargetAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrintTarget = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCopyShCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAddToFav = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemProp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenNewTapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DupTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSessionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInImmersiveBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendByToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkByEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShortcutToDesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindOnThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsBarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnMenuBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavouritesBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnCommandBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnStatusBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnLockToolBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFavourites = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFeeds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnGoBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnGoForward = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Zoom95ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EncodingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.WesternEuropeanWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnicodeUTF8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CyrllicKOI8UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LefttorightDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RighttoleftDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaretBrowsingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternationalPrivasyPolicyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItemFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnAddToFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToFavouriteBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCurrentTabsToFavouritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnOrganizeFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.FavouritesBarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteBrowsingHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InprivateBrowsingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActiveXFilteringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReopenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSiteToAppsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewDownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPopupBlocker = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPopupBlockerSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupBlockerSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmartscreetFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckThisWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnOnSmartScreenFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportUnsafeWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageMediaLicensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageAddonesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompatibilityViewSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.SubscribeToThisFeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeedDicoveryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.PerformanceDashboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.F12DeveloperToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.OneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendToOneNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportWebsiteProblemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnInternetOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetExplorerHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.WhatsNewInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutInternetExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAddressBar = New System.Windows.Forms.ToolStrip()
        Me.tsbtnBack = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnForward = New System.Windows.Forms.ToolStripButton()
        Me.cmbAddress = New System.Windows.Forms.ToolStripComboBox()
        Me.btnSearch = New System.Windows.Forms.ToolStripButton()
        Me.btnGo = New System.Windows.Forms.ToolStripButton()
        Me.txtAddress = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbtnHome = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnView = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnTools = New System.Windows.Forms.ToolStripButton()
        Me.msCommandBar = New System.Windows.Forms.ToolStrip()
        Me.tsdHome = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsdHomeSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tsdPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.msdPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.mndPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.InternetExplorerHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.WhatsNewInInternetExplorer11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineSupportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutInternetExplorerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetStatusBar = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsbZoom = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.conMnuBack = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.conMnuForward = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuBars = New System.Windows.Forms.ContextMenu()
        Me.cmnMenuButton = New System.Windows.Forms.MenuItem()
        Me.cmnFavoriteMenu = New System.Windows.Forms.MenuItem()
        Me.cmnCommandBar = New System.Windows.Forms.MenuItem()
        Me.cmnStatusBar = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmnLockTheToolbars = New System.Windows.Forms.MenuItem()
        Me.cmnShowtabs = New System.Windows.Forms.MenuItem()
        Me.cmnCustomize = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.cmsControlTabs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemNewTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDupTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tabExplBar.SuspendLayout()
        Me.tabFavorites.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        Me.pnlView.SuspendLayout()
        Me.tblSearchHistory.SuspendLayout()
        Me.cmnuLstViewArchive.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.tsFind.SuspendLayout()
        Me.WebMenuStrip.SuspendLayout()
        Me.cmnTabsOptions.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tsAddressBar.SuspendLayout()
        Me.msCommandBar.SuspendLayout()
        Me.InternetStatusBar.SuspendLayout()
        Me.cmsControlTabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnTurnonSSites)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabExplBar)
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tsFind)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        '
        'btnTurnonSSites
        '
        resources.ApplyResources(Me.btnTurnonSSites, "btnTurnonSSites")
        Me.btnTurnonSSites.Name = "btnTurnonSSites"
        Me.btnTurnonSSites.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCloseView)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnCloseView
        '
        resources.ApplyResources(Me.btnCloseView, "btnCloseView")
        Me.btnCloseView.FlatAppearance.BorderSize = 0
        Me.btnCloseView.Image = My.Resources.Resources.Close
        Me.btnCloseView.Name = "btnCloseView"
        Me.btnCloseView.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddtoFav})
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'tsbAddtoFav
        '
        Me.tsbAddtoFav.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbAddtoFav.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAddtoFavorites, Me.AddToFavoritesBarToolStripMenuItem, Me.AddCurrentTabsToFavoritesToolStripMenuItem, Me.ToolStripSeparator21, Me.ImportAndToolStripMenuItem, Me.ToolStripSeparator22, Me.tsOrganizeFavorites})
        resources.ApplyResources(Me.tsbAddtoFav, "tsbAddtoFav")
        Me.tsbAddtoFav.Name = "tsbAddtoFav"
        '
        'tsAddtoFavorites
        '
        Me.tsAddtoFavorites.Name = "tsAddtoFavorites"
        resources.ApplyResources(Me.tsAddtoFavorites, "tsAddtoFavorites")
        '
        'AddToFavoritesBarToolStripMenuItem
        '
        Me.AddToFavoritesBarToolStripMenuItem.Name = "AddToFavoritesBarToolStripMenuItem"
        resources.ApplyResources(Me.AddToFavoritesBarToolStripMenuItem, "AddToFavoritesBarToolStripMenuItem")
        '
        'AddCurrentTabsToFavoritesToolStripMenuItem
        '
        resources.ApplyResources(Me.AddCurrentTabsToFavoritesToolStripMenuItem, "AddCurrentTabsToFavoritesToolStripMenuItem")
        Me.AddCurrentTabsToFavoritesToolStripMenuItem.Name = "AddCurrentTabsToFavoritesToolStripMenuItem"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        '
        'ImportAndToolStripMenuItem
        '
        Me.ImportAndToolStripMenuItem.Name = "ImportAndToolStripMenuItem"
        resources.ApplyResources(Me.ImportAndToolStripMenuItem, "ImportAndToolStripMenuItem")
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        resources.ApplyResources(Me.ToolStripSeparator22, "ToolStripSeparator22")
        '
        'tsOrganizeFavorites
        '
        Me.tsOrganizeFavorites.Name = "tsOrganizeFavorites"
        resources.ApplyResources(Me.tsOrganizeFavorites, "tsOrganizeFavorites")
        '
        'tabExplBar
        '
        resources.ApplyResources(Me.tabExplBar, "tabExplBar")
        Me.tabExplBar.Controls.Add(Me.tabFavorites)
        Me.tabExplBar.Controls.Add(Me.tabFeeds)
        Me.tabExplBar.Controls.Add(Me.tabHistory)
        Me.tabExplBar.Name = "tabExplBar"
        Me.tabExplBar.SelectedIndex = 0
        '
        'tabFavorites
        '
        Me.tabFavorites.Controls.Add(Me.trFavorites)
        resources.ApplyResources(Me.tabFavorites, "tabFavorites")
        Me.tabFavorites.Name = "tabFavorites"
        Me.tabFavorites.UseVisualStyleBackColor = True
        '
        'trFavorites
        '
        resources.ApplyResources(Me.trFavorites, "trFavorites")
        Me.trFavorites.ImageList = Me.ImglstFavorite
        Me.trFavorites.Name = "trFavorites"
        Me.trFavorites.ShowLines = False
        Me.trFavorites.ShowPlusMinus = False
        Me.trFavorites.ShowRootLines = False
        '
        'ImglstFavorite
        '
        Me.ImglstFavorite.ImageStream = CType(resources.GetObject("ImglstFavorite.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImglstFavorite.TransparentColor = System.Drawing.Color.Transparent
        Me.ImglstFavorite.Images.SetKeyName(0, "Internet.GIF")
        Me.ImglstFavorite.Images.SetKeyName(1, "Folder.png")
        '
        'tabFeeds
        '
        resources.ApplyResources(Me.tabFeeds, "tabFeeds")
        Me.tabFeeds.Name = "tabFeeds"
        Me.tabFeeds.UseVisualStyleBackColor = True
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.pnlView)
        resources.ApplyResources(Me.tabHistory, "tabHistory")
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.UseVisualStyleBackColor = True
        '
        'pnlView
        '
        Me.pnlView.Controls.Add(Me.tblSearchHistory)
        Me.pnlView.Controls.Add(Me.trHistory)
        Me.pnlView.Controls.Add(Me.ToolStrip3)
        resources.ApplyResources(Me.pnlView, "pnlView")
        Me.pnlView.Name = "pnlView"
        '
        'tblSearchHistory
        '
        resources.ApplyResources(Me.tblSearchHistory, "tblSearchHistory")
        Me.tblSearchHistory.Controls.Add(Me.Label1, 0, 0)
        Me.tblSearchHistory.Controls.Add(Me.txtSearchHistory, 0, 1)
        Me.tblSearchHistory.Controls.Add(Me.btnSearchNow, 1, 2)
        Me.tblSearchHistory.Controls.Add(Me.btnStopSearch, 2, 2)
        Me.tblSearchHistory.Name = "tblSearchHistory"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtSearchHistory
        '
        Me.tblSearchHistory.SetColumnSpan(Me.txtSearchHistory, 3)
        resources.ApplyResources(Me.txtSearchHistory, "txtSearchHistory")
        Me.txtSearchHistory.Name = "txtSearchHistory"
        '
        'btnSearchNow
        '
        resources.ApplyResources(Me.btnSearchNow, "btnSearchNow")
        Me.btnSearchNow.Name = "btnSearchNow"
        Me.btnSearchNow.UseVisualStyleBackColor = True
        '
        'btnStopSearch
        '
        resources.ApplyResources(Me.btnStopSearch, "btnStopSearch")
        Me.btnStopSearch.Name = "btnStopSearch"
        Me.btnStopSearch.UseVisualStyleBackColor = True
        '
        'trHistory
        '
        Me.trHistory.ContextMenuStrip = Me.cmnuLstViewArchive
        resources.ApplyResources(Me.trHistory, "trHistory")
        Me.trHistory.FullRowSelect = True
        Me.trHistory.ImageList = Me.imglstHistory
        Me.trHistory.Name = "trHistory"
        Me.trHistory.ShowLines = False
        Me.trHistory.ShowPlusMinus = False
        Me.trHistory.ShowRootLines = False
        '
        'cmnuLstViewArchive
        '
        Me.cmnuLstViewArchive.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuItemExpandArchive, Me.ToolStripSeparator35, Me.cmnuItemDeleteArchive})
        Me.cmnuLstViewArchive.Name = "cmnuLstViewArchive"
        resources.ApplyResources(Me.cmnuLstViewArchive, "cmnuLstViewArchive")
        '
        'cmnuItemExpandArchive
        '
        Me.cmnuItemExpandArchive.Name = "cmnuItemExpandArchive"
        resources.ApplyResources(Me.cmnuItemExpandArchive, "cmnuItemExpandArchive")
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        resources.ApplyResources(Me.ToolStripSeparator35, "ToolStripSeparator35")
        '
        'cmnuItemDeleteArchive
        '
        Me.cmnuItemDeleteArchive.Name = "cmnuItemDeleteArchive"
        resources.ApplyResources(Me.cmnuItemDeleteArchive, "cmnuItemDeleteArchive")
        '
        'imglstHistory
        '
        Me.imglstHistory.ImageStream = CType(resources.GetObject("imglstHistory.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstHistory.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstHistory.Images.SetKeyName(0, "HistoryArch11.png")
        Me.imglstHistory.Images.SetKeyName(1, "outlook_home_Calendar.png")
        '
        'ToolStrip3
        '
        resources.ApplyResources(Me.ToolStrip3, "ToolStrip3")
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmtViewBy})
        Me.ToolStrip3.Name = "ToolStrip3"
        '
        'cmtViewBy
        '
        Me.cmtViewBy.BackColor = System.Drawing.SystemColors.Control
        Me.cmtViewBy.Items.AddRange(New Object() {resources.GetString("cmtViewBy.Items"), resources.GetString("cmtViewBy.Items1"), resources.GetString("cmtViewBy.Items2"), resources.GetString("cmtViewBy.Items3"), resources.GetString("cmtViewBy.Items4")})
        Me.cmtViewBy.Name = "cmtViewBy"
        resources.ApplyResources(Me.cmtViewBy, "cmtViewBy")
        '
        'tsFind
        '
        resources.ApplyResources(Me.tsFind, "tsFind")
        Me.tsFind.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsCloseSearch, Me.tslFind, Me.tstxtSearch, Me.tsbtnPrevious, Me.tsbtnNext, Me.ToolStripSeparator23, Me.tsddbOptions, Me.ToolStripSeparator24, Me.tslMatches})
        Me.tsFind.Name = "tsFind"
        '
        'tsCloseSearch
        '
        Me.tsCloseSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsCloseSearch.Image = My.Resources.Resources.Close
        resources.ApplyResources(Me.tsCloseSearch, "tsCloseSearch")
        Me.tsCloseSearch.Name = "tsCloseSearch"
        '
        'tslFind
        '
        Me.tslFind.Name = "tslFind"
        resources.ApplyResources(Me.tslFind, "tslFind")
        '
        'tstxtSearch
        '
        Me.tstxtSearch.Name = "tstxtSearch"
        resources.ApplyResources(Me.tstxtSearch, "tstxtSearch")
        '
        'tsbtnPrevious
        '
        Me.tsbtnPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.tsbtnPrevious, "tsbtnPrevious")
        Me.tsbtnPrevious.Name = "tsbtnPrevious"
        '
        'tsbtnNext
        '
        Me.tsbtnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.tsbtnNext, "tsbtnNext")
        Me.tsbtnNext.Name = "tsbtnNext"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        resources.ApplyResources(Me.ToolStripSeparator23, "ToolStripSeparator23")
        '
        'tsddbOptions
        '
        resources.ApplyResources(Me.tsddbOptions, "tsddbOptions")
        Me.tsddbOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MatchWholeWordOnlyToolStripMenuItem, Me.MatchCaseToolStripMenuItem, Me.MatchDiacriticToolStripMenuItem, Me.MatchAlefHamzaToolStripMenuItem, Me.MatchKashidaToolStripMenuItem})
        Me.tsddbOptions.Image = My.Resources.Resources.Options
        Me.tsddbOptions.Name = "tsddbOptions"
        '
        'MatchWholeWordOnlyToolStripMenuItem
        '
        Me.MatchWholeWordOnlyToolStripMenuItem.Name = "MatchWholeWordOnlyToolStripMenuItem"
        resources.ApplyResources(Me.MatchWholeWordOnlyToolStripMenuItem, "MatchWholeWordOnlyToolStripMenuItem")
        '
        'MatchCaseToolStripMenuItem
        '
        Me.MatchCaseToolStripMenuItem.Name = "MatchCaseToolStripMenuItem"
        resources.ApplyResources(Me.MatchCaseToolStripMenuItem, "MatchCaseToolStripMenuItem")
        '
        'MatchDiacriticToolStripMenuItem
        '
        Me.MatchDiacriticToolStripMenuItem.Name = "MatchDiacriticToolStripMenuItem"
        resources.ApplyResources(Me.MatchDiacriticToolStripMenuItem, "MatchDiacriticToolStripMenuItem")
        '
        'MatchAlefHamzaToolStripMenuItem
        '
        Me.MatchAlefHamzaToolStripMenuItem.Name = "MatchAlefHamzaToolStripMenuItem"
        resources.ApplyResources(Me.MatchAlefHamzaToolStripMenuItem, "MatchAlefHamzaToolStripMenuItem")
        '
        'MatchKashidaToolStripMenuItem
        '
        Me.MatchKashidaToolStripMenuItem.Name = "MatchKashidaToolStripMenuItem"
        resources.ApplyResources(Me.MatchKashidaToolStripMenuItem, "MatchKashidaToolStripMenuItem")
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        resources.ApplyResources(Me.ToolStripSeparator24, "ToolStripSeparator24")
        '
        'tslMatches
        '
        Me.tslMatches.Name = "tslMatches"
        resources.ApplyResources(Me.tslMatches, "tslMatches")
        '
        'WebBrowser1
        '
        Me.WebBrowser1.ContextMenuStrip = Me.WebMenuStrip
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'WebMenuStrip
        '
        Me.WebMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem, Me.SaveAsToolStripMenuItem})
        Me.WebMenuStrip.Name = "WebMenuStrip"
        Me.WebMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        resources.ApplyResources(Me.WebMenuStrip, "WebMenuStrip")
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        resources.ApplyResources(Me.CopyToolStripMenuItem1, "CopyToolStripMenuItem1")
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'cmnTabsOptions
        '
        Me.cmnTabsOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemOpen, Me.cmnItemOpenInNewTab, Me.ToolStripMenuItemOpenInNewWindow, Me.ToolStripMenuItemSaveTargetAs, Me.ToolStripMenuItemPrintTarget, Me.ToolStripSeparator30, Me.ToolStripMenuItemCut, Me.ToolStripMenuItemCopy, Me.ToolStripMenuItemCopyShCut, Me.ToolStripMenuItemPaste, Me.ToolStripSeparator31, Me.ToolStripMenuItemAddToFav, Me.ToolStripSeparator32, Me.ToolStripMenuItemProp})
        Me.cmnTabsOptions.Name = "cmnTabsOptions"
        resources.ApplyResources(Me.cmnTabsOptions, "cmnTabsOptions")
        '
        'ToolStripMenuItemOpen
        '
        Me.ToolStripMenuItemOpen.Name = "ToolStripMenuItemOpen"
        resources.ApplyResources(Me.ToolStripMenuItemOpen, "ToolStripMenuItemOpen")
        '
        'cmnItemOpenInNewTab
        '
        Me.cmnItemOpenInNewTab.Name = "cmnItemOpenInNewTab"
        resources.ApplyResources(Me.cmnItemOpenInNewTab, "cmnItemOpenInNewTab")
        '
        'ToolStripMenuItemOpenInNewWindow
        '
        Me.ToolStripMenuItemOpenInNewWindow.Name = "ToolStripMenuItemOpenInNewWindow"
        resources.ApplyResources(Me.ToolStripMenuItemOpenInNewWindow, "ToolStripMenuItemOpenInNewWindow")
        '
        'ToolStripMenuItemSaveTargetAs
        '
        Me.ToolStripMenuItemSaveTargetAs.Name = "ToolStripMenuItemSaveTargetAs"
        resources.ApplyResources(Me.ToolStripMenuItemSaveTargetAs, "ToolStripMenuItemSaveTargetAs")
        '
        'ToolStripMenuItemPrintTarget
        '
        Me.ToolStripMenuItemPrintTarget.Name = "ToolStripMenuItemPrintTarget"
        resources.ApplyResources(Me.ToolStripMenuItemPrintTarget, "ToolStripMenuItemPrintTarget")
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        resources.ApplyResources(Me.ToolStripSeparator30, "ToolStripSeparator30")
        '
        'ToolStripMenuItemCut
        '
        resources.ApplyResources(Me.ToolStripMenuItemCut, "ToolStripMenuItemCut")
        Me.ToolStripMenuItemCut.Name = "ToolStripMenuItemCut"
        '
        'ToolStripMenuItemCopy
        '
        resources.ApplyResources(Me.ToolStripMenuItemCopy, "ToolStripMenuItemCopy")
        Me.ToolStripMenuItemCopy.Name = "ToolStripMenuItemCopy"
        '
        'ToolStripMenuItemCopyShCut
        '
        Me.ToolStripMenuItemCopyShCut.Name = "ToolStripMenuItemCopyShCut"
        resources.ApplyResources(Me.ToolStripMenuItemCopyShCut, "ToolStripMenuItemCopyShCut")
        '
        'ToolStripMenuItemPaste
        '
        Me.ToolStripMenuItemPaste.Name = "ToolStripMenuItemPaste"
        resources.ApplyResources(Me.ToolStripMenuItemPaste, "ToolStripMenuItemPaste")
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        resources.ApplyResources(Me.ToolStripSeparator31, "ToolStripSeparator31")
        '
        'ToolStripMenuItemAddToFav
        '
        Me.ToolStripMenuItemAddToFav.Name = "ToolStripMenuItemAddToFav"
        resources.ApplyResources(Me.ToolStripMenuItemAddToFav, "ToolStripMenuItemAddToFav")
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        resources.ApplyResources(Me.ToolStripSeparator32, "ToolStripSeparator32")
        '
        'ToolStripMenuItemProp
        '
        Me.ToolStripMenuItemProp.Name = "ToolStripMenuItemProp"
        resources.ApplyResources(Me.ToolStripMenuItemProp, "ToolStripMenuItemProp")
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tsAddressBar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.msCommandBar, 0, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.mnuItemFavorites, Me.HelpToolStripMenuItem, Me.mnHelp})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenNewTapToolStripMenuItem, Me.DupTabToolStripMenuItem, Me.NewWindowToolStripMenuItem, Me.NewSessionToolStripMenuItem, Me.OpenInImmersiveBrowserToolStripMenuItem, Me.mnOpen, Me.EditToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.mnSaveAs, Me.CloseTabToolStripMenuItem, Me.ToolStripSeparator1, Me.mnPageSetup, Me.mnPrint, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator2, Me.SendToolStripMenuItem, Me.ImportToolStripMenuItem, Me.PropertiesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'OpenNewTapToolStripMenuItem
        '
        Me.OpenNewTapToolStripMenuItem.Name = "OpenNewTapToolStripMenuItem"
        resources.ApplyResources(Me.OpenNewTapToolStripMenuItem, "OpenNewTapToolStripMenuItem")
        '
        'DupTabToolStripMenuItem
        '
        Me.DupTabToolStripMenuItem.Name = "DupTabToolStripMenuItem"
        resources.ApplyResources(Me.DupTabToolStripMenuItem, "DupTabToolStripMenuItem")
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        resources.ApplyResources(Me.NewWindowToolStripMenuItem, "NewWindowToolStripMenuItem")
        '
        'NewSessionToolStripMenuItem
        '
        Me.NewSessionToolStripMenuItem.Name = "NewSessionToolStripMenuItem"
        resources.ApplyResources(Me.NewSessionToolStripMenuItem, "NewSessionToolStripMenuItem")
        '
        'OpenInImmersiveBrowserToolStripMenuItem
        '
        Me.OpenInImmersiveBrowserToolStripMenuItem.Name = "OpenInImmersiveBrowserToolStripMenuItem"
        resources.ApplyResources(Me.OpenInImmersiveBrowserToolStripMenuItem, "OpenInImmersiveBrowserToolStripMenuItem")
        '
        'mnOpen
        '
        Me.mnOpen.Name = "mnOpen"
        resources.ApplyResources(Me.mnOpen, "mnOpen")
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        resources.ApplyResources(Me.EditToolStripMenuItem1, "EditToolStripMenuItem1")
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        '
        'mnSaveAs
        '
        Me.mnSaveAs.Name = "mnSaveAs"
        resources.ApplyResources(Me.mnSaveAs, "mnSaveAs")
        '
        'CloseTabToolStripMenuItem
        '
        Me.CloseTabToolStripMenuItem.Name = "CloseTabToolStripMenuItem"
        resources.ApplyResources(Me.CloseTabToolStripMenuItem, "CloseTabToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'mnPageSetup
        '
        Me.mnPageSetup.Name = "mnPageSetup"
        resources.ApplyResources(Me.mnPageSetup, "mnPageSetup")
        '
        'mnPrint
        '
        Me.mnPrint.Name = "mnPrint"
        resources.ApplyResources(Me.mnPrint, "mnPrint")
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem, "PrintPreviewToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'SendToolStripMenuItem
        '
        Me.SendToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendByToolStripMenuItem, Me.LinkByEmailToolStripMenuItem, Me.ShortcutToDesktopToolStripMenuItem})
        Me.SendToolStripMenuItem.Name = "SendToolStripMenuItem"
        resources.ApplyResources(Me.SendToolStripMenuItem, "SendToolStripMenuItem")
        '
        'SendByToolStripMenuItem
        '
        Me.SendByToolStripMenuItem.Name = "SendByToolStripMenuItem"
        resources.ApplyResources(Me.SendByToolStripMenuItem, "SendByToolStripMenuItem")
        '
        'LinkByEmailToolStripMenuItem
        '
        Me.LinkByEmailToolStripMenuItem.Name = "LinkByEmailToolStripMenuItem"
        resources.ApplyResources(Me.LinkByEmailToolStripMenuItem, "LinkByEmailToolStripMenuItem")
        '
        'ShortcutToDesktopToolStripMenuItem
        '
        Me.ShortcutToDesktopToolStripMenuItem.Name = "ShortcutToDesktopToolStripMenuItem"
        resources.ApplyResources(Me.ShortcutToDesktopToolStripMenuItem, "ShortcutToDesktopToolStripMenuItem")
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        resources.ApplyResources(Me.ImportToolStripMenuItem, "ImportToolStripMenuItem")
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        resources.ApplyResources(Me.PropertiesToolStripMenuItem, "PropertiesToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.mnCopy, Me.mnPaste, Me.ToolStripSeparator3, Me.SelectAllToolStripMenuItem, Me.ToolStripSeparator4, Me.FindOnThisPageToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        resources.ApplyResources(Me.EditToolStripMenuItem, "EditToolStripMenuItem")
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        '
        'mnCopy
        '
        Me.mnCopy.Name = "mnCopy"
        resources.ApplyResources(Me.mnCopy, "mnCopy")
        '
        'mnPaste
        '
        Me.mnPaste.Name = "mnPaste"
        resources.ApplyResources(Me.mnPaste, "mnPaste")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        resources.ApplyResources(Me.SelectAllToolStripMenuItem, "SelectAllToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'FindOnThisPageToolStripMenuItem
        '
        Me.FindOnThisPageToolStripMenuItem.Name = "FindOnThisPageToolStripMenuItem"
        resources.ApplyResources(Me.FindOnThisPageToolStripMenuItem, "FindOnThisPageToolStripMenuItem")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsBarsToolStripMenuItem, Me.ExplorerToolStripMenuItem, Me.ToolStripSeparator5, Me.GoToToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.StopToolStripMenuItem, Me.ToolStripSeparator6, Me.Zoom95ToolStripMenuItem, Me.TextSizeToolStripMenuItem, Me.EncodingToolStripMenuItem, Me.StyleToolStripMenuItem, Me.CaretBrowsingToolStripMenuItem, Me.ToolStripSeparator7, Me.SourceToolStripMenuItem, Me.SecurityReportToolStripMenuItem, Me.InternationalPrivasyPolicyToolStripMenuItem, Me.FullScreenToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'ToolsBarsToolStripMenuItem
        '
        Me.ToolsBarsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnMenuBar, Me.FavouritesBarToolStripMenuItem, Me.mnCommandBar, Me.mnStatusBar, Me.ToolStripSeparator8, Me.mnLockToolBar})
        Me.ToolsBarsToolStripMenuItem.Name = "ToolsBarsToolStripMenuItem"
        resources.ApplyResources(Me.ToolsBarsToolStripMenuItem, "ToolsBarsToolStripMenuItem")
        '
        'mnMenuBar
        '
        Me.mnMenuBar.Checked = True
        Me.mnMenuBar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnMenuBar.Name = "mnMenuBar"
        resources.ApplyResources(Me.mnMenuBar, "mnMenuBar")
        '
        'FavouritesBarToolStripMenuItem
        '
        Me.FavouritesBarToolStripMenuItem.Name = "FavouritesBarToolStripMenuItem"
        resources.ApplyResources(Me.FavouritesBarToolStripMenuItem, "FavouritesBarToolStripMenuItem")
        '
        'mnCommandBar
        '
        Me.mnCommandBar.Checked = True
        Me.mnCommandBar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnCommandBar.Name = "mnCommandBar"
        resources.ApplyResources(Me.mnCommandBar, "mnCommandBar")
        '
        'mnStatusBar
        '
        Me.mnStatusBar.Checked = True
        Me.mnStatusBar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnStatusBar.Name = "mnStatusBar"
        resources.ApplyResources(Me.mnStatusBar, "mnStatusBar")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'mnLockToolBar
        '
        Me.mnLockToolBar.Checked = True
        Me.mnLockToolBar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnLockToolBar.Name = "mnLockToolBar"
        resources.ApplyResources(Me.mnLockToolBar, "mnLockToolBar")
        '
        'ExplorerToolStripMenuItem
        '
        Me.ExplorerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnFavourites, Me.mnHistory, Me.mnFeeds})
        Me.ExplorerToolStripMenuItem.Name = "ExplorerToolStripMenuItem"
        resources.ApplyResources(Me.ExplorerToolStripMenuItem, "ExplorerToolStripMenuItem")
        '
        'mnFavourites
        '
        Me.mnFavourites.Name = "mnFavourites"
        resources.ApplyResources(Me.mnFavourites, "mnFavourites")
        '
        'mnHistory
        '
        Me.mnHistory.Name = "mnHistory"
        resources.ApplyResources(Me.mnHistory, "mnHistory")
        '
        'mnFeeds
        '
        Me.mnFeeds.Name = "mnFeeds"
        resources.ApplyResources(Me.mnFeeds, "mnFeeds")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'GoToToolStripMenuItem
        '
        Me.GoToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnGoBack, Me.mnGoForward, Me.HomeToolStripMenuItem})
        Me.GoToToolStripMenuItem.Name = "GoToToolStripMenuItem"
        resources.ApplyResources(Me.GoToToolStripMenuItem, "GoToToolStripMenuItem")
        '
        'mnGoBack
        '
        Me.mnGoBack.Name = "mnGoBack"
        resources.ApplyResources(Me.mnGoBack, "mnGoBack")
        '
        'mnGoForward
        '
        Me.mnGoForward.Name = "mnGoForward"
        resources.ApplyResources(Me.mnGoForward, "mnGoForward")
        '
        'HomeToolStripMenuItem
        '
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        resources.ApplyResources(Me.HomeToolStripMenuItem, "HomeToolStripMenuItem")
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        resources.ApplyResources(Me.RefreshToolStripMenuItem, "RefreshToolStripMenuItem")
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        resources.ApplyResources(Me.StopToolStripMenuItem, "StopToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'Zoom95ToolStripMenuItem
        '
        Me.Zoom95ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomInToolStripMenuItem, Me.ZoomOutToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripSeparator9, Me.CustomToolStripMenuItem})
        Me.Zoom95ToolStripMenuItem.Name = "Zoom95ToolStripMenuItem"
        resources.ApplyResources(Me.Zoom95ToolStripMenuItem, "Zoom95ToolStripMenuItem")
        '
        'ZoomInToolStripMenuItem
        '
        Me.ZoomInToolStripMenuItem.Name = "ZoomInToolStripMenuItem"
        resources.ApplyResources(Me.ZoomInToolStripMenuItem, "ZoomInToolStripMenuItem")
        '
        'ZoomOutToolStripMenuItem
        '
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        resources.ApplyResources(Me.ZoomOutToolStripMenuItem, "ZoomOutToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'ToolStripMenuItem11
        '
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'CustomToolStripMenuItem
        '
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        resources.ApplyResources(Me.CustomToolStripMenuItem, "CustomToolStripMenuItem")
        '
        'TextSizeToolStripMenuItem
        '
        Me.TextSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LargestToolStripMenuItem, Me.LargeToolStripMenuItem, Me.MediumToolStripMenuItem, Me.SmallerToolStripMenuItem, Me.SmallestToolStripMenuItem})
        Me.TextSizeToolStripMenuItem.Name = "TextSizeToolStripMenuItem"
        resources.ApplyResources(Me.TextSizeToolStripMenuItem, "TextSizeToolStripMenuItem")
        '
        'LargestToolStripMenuItem
        '
        Me.LargestToolStripMenuItem.Name = "LargestToolStripMenuItem"
        resources.ApplyResources(Me.LargestToolStripMenuItem, "LargestToolStripMenuItem")
        '
        'LargeToolStripMenuItem
        '
        Me.LargeToolStripMenuItem.Name = "LargeToolStripMenuItem"
        resources.ApplyResources(Me.LargeToolStripMenuItem, "LargeToolStripMenuItem")
        '
        'MediumToolStripMenuItem
        '
        Me.MediumToolStripMenuItem.Name = "MediumToolStripMenuItem"
        resources.ApplyResources(Me.MediumToolStripMenuItem, "MediumToolStripMenuItem")
        '
        'SmallerToolStripMenuItem
        '
        Me.SmallerToolStripMenuItem.Name = "SmallerToolStripMenuItem"
        resources.ApplyResources(Me.SmallerToolStripMenuItem, "SmallerToolStripMenuItem")
        '
        'SmallestToolStripMenuItem
        '
        Me.SmallestToolStripMenuItem.Name = "SmallestToolStripMenuItem"
        resources.ApplyResources(Me.SmallestToolStripMenuItem, "SmallestToolStripMenuItem")
        '
        'EncodingToolStripMenuItem
        '
        Me.EncodingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoSelectToolStripMenuItem, Me.ToolStripSeparator10, Me.WesternEuropeanWindowsToolStripMenuItem, Me.UnicodeUTF8ToolStripMenuItem, Me.ToolStripMenuItem1, Me.LefttorightDocumentToolStripMenuItem, Me.RighttoleftDocumentToolStripMenuItem})
        Me.EncodingToolStripMenuItem.Name = "EncodingToolStripMenuItem"
        resources.ApplyResources(Me.EncodingToolStripMenuItem, "EncodingToolStripMenuItem")
        '
        'AutoSelectToolStripMenuItem
        '
        Me.AutoSelectToolStripMenuItem.Name = "AutoSelectToolStripMenuItem"
        resources.ApplyResources(Me.AutoSelectToolStripMenuItem, "AutoSelectToolStripMenuItem")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'WesternEuropeanWindowsToolStripMenuItem
        '
        Me.WesternEuropeanWindowsToolStripMenuItem.Name = "WesternEuropeanWindowsToolStripMenuItem"
        resources.ApplyResources(Me.WesternEuropeanWindowsToolStripMenuItem, "WesternEuropeanWindowsToolStripMenuItem")
        '
        'UnicodeUTF8ToolStripMenuItem
        '
        Me.UnicodeUTF8ToolStripMenuItem.Name = "UnicodeUTF8ToolStripMenuItem"
        resources.ApplyResources(Me.UnicodeUTF8ToolStripMenuItem, "UnicodeUTF8ToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CyrllicKOI8UToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'CyrllicKOI8UToolStripMenuItem
        '
        Me.CyrllicKOI8UToolStripMenuItem.Name = "CyrllicKOI8UToolStripMenuItem"
        resources.ApplyResources(Me.CyrllicKOI8UToolStripMenuItem, "CyrllicKOI8UToolStripMenuItem")
        '
        'LefttorightDocumentToolStripMenuItem
        '
        Me.LefttorightDocumentToolStripMenuItem.Name = "LefttorightDocumentToolStripMenuItem"
        resources.ApplyResources(Me.LefttorightDocumentToolStripMenuItem, "LefttorightDocumentToolStripMenuItem")
        '
        'RighttoleftDocumentToolStripMenuItem
        '
        Me.RighttoleftDocumentToolStripMenuItem.Name = "RighttoleftDocumentToolStripMenuItem"
        resources.ApplyResources(Me.RighttoleftDocumentToolStripMenuItem, "RighttoleftDocumentToolStripMenuItem")
        '
        'StyleToolStripMenuItem
        '
        Me.StyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NoStyleToolStripMenuItem, Me.DefaultStyleToolStripMenuItem})
        Me.StyleToolStripMenuItem.Name = "StyleToolStripMenuItem"
        resources.ApplyResources(Me.StyleToolStripMenuItem, "StyleToolStripMenuItem")
        '
        'NoStyleToolStripMenuItem
        '
        Me.NoStyleToolStripMenuItem.Name = "NoStyleToolStripMenuItem"
        resources.ApplyResources(Me.NoStyleToolStripMenuItem, "NoStyleToolStripMenuItem")
        '
        'DefaultStyleToolStripMenuItem
        '
        Me.DefaultStyleToolStripMenuItem.Name = "DefaultStyleToolStripMenuItem"
        resources.ApplyResources(Me.DefaultStyleToolStripMenuItem, "DefaultStyleToolStripMenuItem")
        '
        'CaretBrowsingToolStripMenuItem
        '
        Me.CaretBrowsingToolStripMenuItem.Name = "CaretBrowsingToolStripMenuItem"
        resources.ApplyResources(Me.CaretBrowsingToolStripMenuItem, "CaretBrowsingToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'SourceToolStripMenuItem
        '
        Me.SourceToolStripMenuItem.Name = "SourceToolStripMenuItem"
        resources.ApplyResources(Me.SourceToolStripMenuItem, "SourceToolStripMenuItem")
        '
        'SecurityReportToolStripMenuItem
        '
        Me.SecurityReportToolStripMenuItem.Name = "SecurityReportToolStripMenuItem"
        resources.ApplyResources(Me.SecurityReportToolStripMenuItem, "SecurityReportToolStripMenuItem")
        '
        'InternationalPrivasyPolicyToolStripMenuItem
        '
        Me.InternationalPrivasyPolicyToolStripMenuItem.Name = "InternationalPrivasyPolicyToolStripMenuItem"
        resources.ApplyResources(Me.InternationalPrivasyPolicyToolStripMenuItem, "InternationalPrivasyPolicyToolStripMenuItem")
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        resources.ApplyResources(Me.FullScreenToolStripMenuItem, "FullScreenToolStripMenuItem")
        '
        'mnuItemFavorites
        '
        Me.mnuItemFavorites.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnAddToFavorites, Me.AddToFavouriteBarToolStripMenuItem, Me.AddCurrentTabsToFavouritesToolStripMenuItem, Me.ToolStripSeparator11, Me.mnOrganizeFavorites, Me.ToolStripSeparator20, Me.FavouritesBarToolStripMenuItem1, Me.BingToolStripMenuItem})
        Me.mnuItemFavorites.Name = "mnuItemFavorites"
        resources.ApplyResources(Me.mnuItemFavorites, "mnuItemFavorites")
        '
        'mnAddToFavorites
        '
        Me.mnAddToFavorites.Name = "mnAddToFavorites"
        resources.ApplyResources(Me.mnAddToFavorites, "mnAddToFavorites")
        '
        'AddToFavouriteBarToolStripMenuItem
        '
        Me.AddToFavouriteBarToolStripMenuItem.Name = "AddToFavouriteBarToolStripMenuItem"
        resources.ApplyResources(Me.AddToFavouriteBarToolStripMenuItem, "AddToFavouriteBarToolStripMenuItem")
        '
        'AddCurrentTabsToFavouritesToolStripMenuItem
        '
        resources.ApplyResources(Me.AddCurrentTabsToFavouritesToolStripMenuItem, "AddCurrentTabsToFavouritesToolStripMenuItem")
        Me.AddCurrentTabsToFavouritesToolStripMenuItem.Name = "AddCurrentTabsToFavouritesToolStripMenuItem"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'mnOrganizeFavorites
        '
        Me.mnOrganizeFavorites.Name = "mnOrganizeFavorites"
        resources.ApplyResources(Me.mnOrganizeFavorites, "mnOrganizeFavorites")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'FavouritesBarToolStripMenuItem1
        '
        Me.FavouritesBarToolStripMenuItem1.Image = My.Resources.Resources.Folder
        resources.ApplyResources(Me.FavouritesBarToolStripMenuItem1, "FavouritesBarToolStripMenuItem1")
        Me.FavouritesBarToolStripMenuItem1.Name = "FavouritesBarToolStripMenuItem1"
        '
        'BingToolStripMenuItem
        '
        Me.BingToolStripMenuItem.Image = My.Resources.Resources.Bing
        resources.ApplyResources(Me.BingToolStripMenuItem, "BingToolStripMenuItem")
        Me.BingToolStripMenuItem.Name = "BingToolStripMenuItem"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteBrowsingHistoryToolStripMenuItem, Me.InprivateBrowsingToolStripMenuItem, Me.TurnToolStripMenuItem, Me.ActiveXFilteringToolStripMenuItem, Me.FixToolStripMenuItem, Me.ReopenToolStripMenuItem, Me.AddSiteToAppsToolStripMenuItem, Me.ToolStripSeparator12, Me.ViewDownloadsToolStripMenuItem, Me.mnPopupBlocker, Me.SmartscreetFilterToolStripMenuItem, Me.ManageMediaLicensesToolStripMenuItem, Me.ManageAddonesToolStripMenuItem, Me.ToolStripSeparator13, Me.CompatibilityViewSettingsToolStripMenuItem, Me.ToolStripSeparator14, Me.SubscribeToThisFeedToolStripMenuItem, Me.FeedDicoveryToolStripMenuItem, Me.WindowsUpdateToolStripMenuItem, Me.ToolStripSeparator15, Me.PerformanceDashboardToolStripMenuItem, Me.F12DeveloperToolsToolStripMenuItem, Me.ToolStripSeparator16, Me.OneToolStripMenuItem, Me.SendToOneNoteToolStripMenuItem, Me.ToolStripSeparator17, Me.ReportWebsiteProblemsToolStripMenuItem, Me.mnInternetOptions})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'DeleteBrowsingHistoryToolStripMenuItem
        '
        Me.DeleteBrowsingHistoryToolStripMenuItem.Name = "DeleteBrowsingHistoryToolStripMenuItem"
        resources.ApplyResources(Me.DeleteBrowsingHistoryToolStripMenuItem, "DeleteBrowsingHistoryToolStripMenuItem")
        '
        'InprivateBrowsingToolStripMenuItem
        '
        Me.InprivateBrowsingToolStripMenuItem.Name = "InprivateBrowsingToolStripMenuItem"
        resources.ApplyResources(Me.InprivateBrowsingToolStripMenuItem, "InprivateBrowsingToolStripMenuItem")
        '
        'TurnToolStripMenuItem
        '
        Me.TurnToolStripMenuItem.Name = "TurnToolStripMenuItem"
        resources.ApplyResources(Me.TurnToolStripMenuItem, "TurnToolStripMenuItem")
        '
        'ActiveXFilteringToolStripMenuItem
        '
        Me.ActiveXFilteringToolStripMenuItem.Name = "ActiveXFilteringToolStripMenuItem"
        resources.ApplyResources(Me.ActiveXFilteringToolStripMenuItem, "ActiveXFilteringToolStripMenuItem")
        '
        'FixToolStripMenuItem
        '
        resources.ApplyResources(Me.FixToolStripMenuItem, "FixToolStripMenuItem")
        Me.FixToolStripMenuItem.Name = "FixToolStripMenuItem"
        '
        'ReopenToolStripMenuItem
        '
        Me.ReopenToolStripMenuItem.Name = "ReopenToolStripMenuItem"
        resources.ApplyResources(Me.ReopenToolStripMenuItem, "ReopenToolStripMenuItem")
        '
        'AddSiteToAppsToolStripMenuItem
        '
        Me.AddSiteToAppsToolStripMenuItem.Name = "AddSiteToAppsToolStripMenuItem"
        resources.ApplyResources(Me.AddSiteToAppsToolStripMenuItem, "AddSiteToAppsToolStripMenuItem")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'ViewDownloadsToolStripMenuItem
        '
        Me.ViewDownloadsToolStripMenuItem.Name = "ViewDownloadsToolStripMenuItem"
        resources.ApplyResources(Me.ViewDownloadsToolStripMenuItem, "ViewDownloadsToolStripMenuItem")
        '
        'mnPopupBlocker
        '
        Me.mnPopupBlocker.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnPopupBlockerSub, Me.PopupBlockerSettingsToolStripMenuItem})
        Me.mnPopupBlocker.Name = "mnPopupBlocker"
        resources.ApplyResources(Me.mnPopupBlocker, "mnPopupBlocker")
        '
        'mnPopupBlockerSub
        '
        Me.mnPopupBlockerSub.Name = "mnPopupBlockerSub"
        resources.ApplyResources(Me.mnPopupBlockerSub, "mnPopupBlockerSub")
        '
        'PopupBlockerSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.PopupBlockerSettingsToolStripMenuItem, "PopupBlockerSettingsToolStripMenuItem")
        Me.PopupBlockerSettingsToolStripMenuItem.Name = "PopupBlockerSettingsToolStripMenuItem"
        '
        'SmartscreetFilterToolStripMenuItem
        '
        Me.SmartscreetFilterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckThisWebsiteToolStripMenuItem, Me.TurnOnSmartScreenFilterToolStripMenuItem, Me.ReportUnsafeWebsiteToolStripMenuItem})
        Me.SmartscreetFilterToolStripMenuItem.Name = "SmartscreetFilterToolStripMenuItem"
        resources.ApplyResources(Me.SmartscreetFilterToolStripMenuItem, "SmartscreetFilterToolStripMenuItem")
        '
        'CheckThisWebsiteToolStripMenuItem
        '
        Me.CheckThisWebsiteToolStripMenuItem.Name = "CheckThisWebsiteToolStripMenuItem"
        resources.ApplyResources(Me.CheckThisWebsiteToolStripMenuItem, "CheckThisWebsiteToolStripMenuItem")
        '
        'TurnOnSmartScreenFilterToolStripMenuItem
        '
        Me.TurnOnSmartScreenFilterToolStripMenuItem.Name = "TurnOnSmartScreenFilterToolStripMenuItem"
        resources.ApplyResources(Me.TurnOnSmartScreenFilterToolStripMenuItem, "TurnOnSmartScreenFilterToolStripMenuItem")
        '
        'ReportUnsafeWebsiteToolStripMenuItem
        '
        Me.ReportUnsafeWebsiteToolStripMenuItem.Name = "ReportUnsafeWebsiteToolStripMenuItem"
        resources.ApplyResources(Me.ReportUnsafeWebsiteToolStripMenuItem, "ReportUnsafeWebsiteToolStripMenuItem")
        '
        'ManageMediaLicensesToolStripMenuItem
        '
        Me.ManageMediaLicensesToolStripMenuItem.Name = "ManageMediaLicensesToolStripMenuItem"
        resources.ApplyResources(Me.ManageMediaLicensesToolStripMenuItem, "ManageMediaLicensesToolStripMenuItem")
        '
        'ManageAddonesToolStripMenuItem
        '
        Me.ManageAddonesToolStripMenuItem.Name = "ManageAddonesToolStripMenuItem"
        resources.ApplyResources(Me.ManageAddonesToolStripMenuItem, "ManageAddonesToolStripMenuItem")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'CompatibilityViewSettingsToolStripMenuItem
        '
        Me.CompatibilityViewSettingsToolStripMenuItem.Name = "CompatibilityViewSettingsToolStripMenuItem"
        resources.ApplyResources(Me.CompatibilityViewSettingsToolStripMenuItem, "CompatibilityViewSettingsToolStripMenuItem")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'SubscribeToThisFeedToolStripMenuItem
        '
        resources.ApplyResources(Me.SubscribeToThisFeedToolStripMenuItem, "SubscribeToThisFeedToolStripMenuItem")
        Me.SubscribeToThisFeedToolStripMenuItem.Name = "SubscribeToThisFeedToolStripMenuItem"
        '
        'FeedDicoveryToolStripMenuItem
        '
        resources.ApplyResources(Me.FeedDicoveryToolStripMenuItem, "FeedDicoveryToolStripMenuItem")
        Me.FeedDicoveryToolStripMenuItem.Name = "FeedDicoveryToolStripMenuItem"
        '
        'WindowsUpdateToolStripMenuItem
        '
        Me.WindowsUpdateToolStripMenuItem.Name = "WindowsUpdateToolStripMenuItem"
        resources.ApplyResources(Me.WindowsUpdateToolStripMenuItem, "WindowsUpdateToolStripMenuItem")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'PerformanceDashboardToolStripMenuItem
        '
        Me.PerformanceDashboardToolStripMenuItem.Name = "PerformanceDashboardToolStripMenuItem"
        resources.ApplyResources(Me.PerformanceDashboardToolStripMenuItem, "PerformanceDashboardToolStripMenuItem")
        '
        'F12DeveloperToolsToolStripMenuItem
        '
        Me.F12DeveloperToolsToolStripMenuItem.Name = "F12DeveloperToolsToolStripMenuItem"
        resources.ApplyResources(Me.F12DeveloperToolsToolStripMenuItem, "F12DeveloperToolsToolStripMenuItem")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'OneToolStripMenuItem
        '
        Me.OneToolStripMenuItem.Name = "OneToolStripMenuItem"
        resources.ApplyResources(Me.OneToolStripMenuItem, "OneToolStripMenuItem")
        '
        'SendToOneNoteToolStripMenuItem
        '
        Me.SendToOneNoteToolStripMenuItem.Name = "SendToOneNoteToolStripMenuItem"
        resources.ApplyResources(Me.SendToOneNoteToolStripMenuItem, "SendToOneNoteToolStripMenuItem")
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'ReportWebsiteProblemsToolStripMenuItem
        '
        Me.ReportWebsiteProblemsToolStripMenuItem.Name = "ReportWebsiteProblemsToolStripMenuItem"
        resources.ApplyResources(Me.ReportWebsiteProblemsToolStripMenuItem, "ReportWebsiteProblemsToolStripMenuItem")
        '
        'mnInternetOptions
        '
        Me.mnInternetOptions.Name = "mnInternetOptions"
        resources.ApplyResources(Me.mnInternetOptions, "mnInternetOptions")
        '
        'mnHelp
        '
        Me.mnHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternetExplorerHelpToolStripMenuItem, Me.ToolStripSeparator18, Me.WhatsNewInToolStripMenuItem, Me.OnlineSupportToolStripMenuItem, Me.ToolStripSeparator19, Me.AboutInternetExplorerToolStripMenuItem})
        Me.mnHelp.Name = "mnHelp"
        resources.ApplyResources(Me.mnHelp, "mnHelp")
        '
        'InternetExplorerHelpToolStripMenuItem
        '
        Me.InternetExplorerHelpToolStripMenuItem.Name = "InternetExplorerHelpToolStripMenuItem"
        resources.ApplyResources(Me.InternetExplorerHelpToolStripMenuItem, "InternetExplorerHelpToolStripMenuItem")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'WhatsNewInToolStripMenuItem
        '
        Me.WhatsNewInToolStripMenuItem.Name = "WhatsNewInToolStripMenuItem"
        resources.ApplyResources(Me.WhatsNewInToolStripMenuItem, "WhatsNewInToolStripMenuItem")
        '
        'OnlineSupportToolStripMenuItem
        '
        Me.OnlineSupportToolStripMenuItem.Name = "OnlineSupportToolStripMenuItem"
        resources.ApplyResources(Me.OnlineSupportToolStripMenuItem, "OnlineSupportToolStripMenuItem")
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'AboutInternetExplorerToolStripMenuItem
        '
        Me.AboutInternetExplorerToolStripMenuItem.Name = "AboutInternetExplorerToolStripMenuItem"
        resources.ApplyResources(Me.AboutInternetExplorerToolStripMenuItem, "AboutInternetExplorerToolStripMenuItem")
        '
        'tsAddressBar
        '
        resources.ApplyResources(Me.tsAddressBar, "tsAddressBar")
        Me.tsAddressBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tsAddressBar.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tsAddressBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnBack, Me.tsbtnForward, Me.cmbAddress, Me.btnSearch, Me.btnGo, Me.txtAddress, Me.ToolStripLabel1, Me.tsbtnHome, Me.tsbtnView, Me.tsbtnTools})
        Me.tsAddressBar.Name = "tsAddressBar"
        '
        'tsbtnBack
        '
        resources.ApplyResources(Me.tsbtnBack, "tsbtnBack")
        Me.tsbtnBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnBack.Image = My.Resources.Resources.Back
        Me.tsbtnBack.Name = "tsbtnBack"
        Me.tsbtnBack.Tag = "0"
        '
        'tsbtnForward
        '
        resources.ApplyResources(Me.tsbtnForward, "tsbtnForward")
        Me.tsbtnForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnForward.Image = My.Resources.Resources.Forward1
        Me.tsbtnForward.Name = "tsbtnForward"
        Me.tsbtnForward.Tag = "2"
        '
        'cmbAddress
        '
        resources.ApplyResources(Me.cmbAddress, "cmbAddress")
        Me.cmbAddress.Name = "cmbAddress"
        Me.cmbAddress.Tag = "3"
        '
        'btnSearch
        '
        Me.btnSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSearch.Image = My.Resources.Resources.Search1
        resources.ApplyResources(Me.btnSearch, "btnSearch")
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Tag = "4"
        '
        'btnGo
        '
        Me.btnGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGo.Image = My.Resources.Resources.Refresh1
        resources.ApplyResources(Me.btnGo, "btnGo")
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Tag = "5"
        '
        'txtAddress
        '
        resources.ApplyResources(Me.txtAddress, "txtAddress")
        Me.txtAddress.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txtAddress.CheckOnClick = True
        Me.txtAddress.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Tag = "Main"
        '
        'ToolStripLabel1
        '
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Tag = "20"
        '
        'tsbtnHome
        '
        Me.tsbtnHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnHome.Image = My.Resources.Resources.Home_side
        resources.ApplyResources(Me.tsbtnHome, "tsbtnHome")
        Me.tsbtnHome.Name = "tsbtnHome"
        Me.tsbtnHome.Tag = "21"
        '
        'tsbtnView
        '
        Me.tsbtnView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnView.Image = My.Resources.Resources.Fav_side
        resources.ApplyResources(Me.tsbtnView, "tsbtnView")
        Me.tsbtnView.Name = "tsbtnView"
        Me.tsbtnView.Tag = "22"
        '
        'tsbtnTools
        '
        Me.tsbtnTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnTools.Image = My.Resources.Resources.Tools_side
        resources.ApplyResources(Me.tsbtnTools, "tsbtnTools")
        Me.tsbtnTools.Name = "tsbtnTools"
        Me.tsbtnTools.Tag = "23"
        '
        'msCommandBar
        '
        resources.ApplyResources(Me.msCommandBar, "msCommandBar")
        Me.msCommandBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsdHome, Me.ToolStripButton1, Me.tsdPrint, Me.ToolStripDropDownButton1})
        Me.msCommandBar.Name = "msCommandBar"
        '
        'tsdHome
        '
        Me.tsdHome.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsdHomeSub})
        Me.tsdHome.Image = My.Resources.Resources.home
        resources.ApplyResources(Me.tsdHome, "tsdHome")
        Me.tsdHome.Name = "tsdHome"
        '
        'tsdHomeSub
        '
        Me.tsdHomeSub.Name = "tsdHomeSub"
        resources.ApplyResources(Me.tsdHomeSub, "tsdHomeSub")
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.Read_Email
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'tsdPrint
        '
        Me.tsdPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msdPrint, Me.PrintPreviewToolStripMenuItem1, Me.ToolStripSeparator27, Me.mndPageSetup})
        Me.tsdPrint.Image = My.Resources.Resources.Print1
        resources.ApplyResources(Me.tsdPrint, "tsdPrint")
        Me.tsdPrint.Name = "tsdPrint"
        '
        'msdPrint
        '
        Me.msdPrint.Image = My.Resources.Resources.Print1
        resources.ApplyResources(Me.msdPrint, "msdPrint")
        Me.msdPrint.Name = "msdPrint"
        '
        'PrintPreviewToolStripMenuItem1
        '
        Me.PrintPreviewToolStripMenuItem1.Image = My.Resources.Resources.PrintPreview
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem1, "PrintPreviewToolStripMenuItem1")
        Me.PrintPreviewToolStripMenuItem1.Name = "PrintPreviewToolStripMenuItem1"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        resources.ApplyResources(Me.ToolStripSeparator27, "ToolStripSeparator27")
        '
        'mndPageSetup
        '
        Me.mndPageSetup.Image = My.Resources.Resources.PageSetUp
        resources.ApplyResources(Me.mndPageSetup, "mndPageSetup")
        Me.mndPageSetup.Name = "mndPageSetup"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternetExplorerHelpToolStripMenuItem1, Me.ToolStripSeparator28, Me.WhatsNewInInternetExplorer11ToolStripMenuItem, Me.OnlineSupportToolStripMenuItem1, Me.ToolStripSeparator29, Me.AboutInternetExplorerToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.Help
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'InternetExplorerHelpToolStripMenuItem1
        '
        Me.InternetExplorerHelpToolStripMenuItem1.Name = "InternetExplorerHelpToolStripMenuItem1"
        resources.ApplyResources(Me.InternetExplorerHelpToolStripMenuItem1, "InternetExplorerHelpToolStripMenuItem1")
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        resources.ApplyResources(Me.ToolStripSeparator28, "ToolStripSeparator28")
        '
        'WhatsNewInInternetExplorer11ToolStripMenuItem
        '
        Me.WhatsNewInInternetExplorer11ToolStripMenuItem.Name = "WhatsNewInInternetExplorer11ToolStripMenuItem"
        resources.ApplyResources(Me.WhatsNewInInternetExplorer11ToolStripMenuItem, "WhatsNewInInternetExplorer11ToolStripMenuItem")
        '
        'OnlineSupportToolStripMenuItem1
        '
        Me.OnlineSupportToolStripMenuItem1.Image = My.Resources.Resources.OnlineSupport
        resources.ApplyResources(Me.OnlineSupportToolStripMenuItem1, "OnlineSupportToolStripMenuItem1")
        Me.OnlineSupportToolStripMenuItem1.Name = "OnlineSupportToolStripMenuItem1"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        resources.ApplyResources(Me.ToolStripSeparator29, "ToolStripSeparator29")
        '
        'AboutInternetExplorerToolStripMenuItem1
        '
        Me.AboutInternetExplorerToolStripMenuItem1.Name = "AboutInternetExplorerToolStripMenuItem1"
        resources.ApplyResources(Me.AboutInternetExplorerToolStripMenuItem1, "AboutInternetExplorerToolStripMenuItem1")
        '
        'InternetStatusBar
        '
        Me.InternetStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.tsbZoom})
        resources.ApplyResources(Me.InternetStatusBar, "InternetStatusBar")
        Me.InternetStatusBar.Name = "InternetStatusBar"
        '
        'lblStatus
        '
        resources.ApplyResources(Me.lblStatus, "lblStatus")
        Me.lblStatus.Image = My.Resources.Resources.webPage
        Me.lblStatus.Name = "lblStatus"
        '
        'tsbZoom
        '
        Me.tsbZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem21, Me.ToolStripMenuItem22, Me.ToolStripSeparator26, Me.ToolStripMenuItem23, Me.ToolStripMenuItem20, Me.ToolStripMenuItem19, Me.ToolStripMenuItem18, Me.ToolStripMenuItem17, Me.ToolStripMenuItem16, Me.ToolStripMenuItem12, Me.ToolStripMenuItem15, Me.ToolStripMenuItem14, Me.ToolStripMenuItem13, Me.ToolStripSeparator25, Me.CustomToolStripMenuItem1})
        Me.tsbZoom.Image = My.Resources.Resources.Zoom11
        resources.ApplyResources(Me.tsbZoom, "tsbZoom")
        Me.tsbZoom.Name = "tsbZoom"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        resources.ApplyResources(Me.ToolStripMenuItem21, "ToolStripMenuItem21")
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        resources.ApplyResources(Me.ToolStripMenuItem22, "ToolStripMenuItem22")
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        resources.ApplyResources(Me.ToolStripSeparator26, "ToolStripSeparator26")
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        resources.ApplyResources(Me.ToolStripMenuItem23, "ToolStripMenuItem23")
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        resources.ApplyResources(Me.ToolStripMenuItem20, "ToolStripMenuItem20")
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        resources.ApplyResources(Me.ToolStripMenuItem19, "ToolStripMenuItem19")
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        resources.ApplyResources(Me.ToolStripMenuItem18, "ToolStripMenuItem18")
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        resources.ApplyResources(Me.ToolStripMenuItem17, "ToolStripMenuItem17")
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        resources.ApplyResources(Me.ToolStripMenuItem16, "ToolStripMenuItem16")
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        resources.ApplyResources(Me.ToolStripMenuItem15, "ToolStripMenuItem15")
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        resources.ApplyResources(Me.ToolStripMenuItem14, "ToolStripMenuItem14")
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        resources.ApplyResources(Me.ToolStripMenuItem13, "ToolStripMenuItem13")
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        resources.ApplyResources(Me.ToolStripSeparator25, "ToolStripSeparator25")
        '
        'CustomToolStripMenuItem1
        '
        Me.CustomToolStripMenuItem1.Checked = True
        Me.CustomToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CustomToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CustomToolStripMenuItem1.Name = "CustomToolStripMenuItem1"
        resources.ApplyResources(Me.CustomToolStripMenuItem1, "CustomToolStripMenuItem1")
        '
        'conMnuBack
        '
        Me.conMnuBack.Name = "conMnuBack"
        resources.ApplyResources(Me.conMnuBack, "conMnuBack")
        '
        'conMnuForward
        '
        Me.conMnuForward.Name = "conMnuForward"
        resources.ApplyResources(Me.conMnuForward, "conMnuForward")
        '
        'ContextMenuBars
        '
        Me.ContextMenuBars.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnMenuButton, Me.cmnFavoriteMenu, Me.cmnCommandBar, Me.cmnStatusBar, Me.MenuItem1, Me.cmnLockTheToolbars, Me.cmnShowtabs, Me.cmnCustomize})
        resources.ApplyResources(Me.ContextMenuBars, "ContextMenuBars")
        '
        'cmnMenuButton
        '
        Me.cmnMenuButton.Checked = True
        Me.cmnMenuButton.Index = 0
        resources.ApplyResources(Me.cmnMenuButton, "cmnMenuButton")
        '
        'cmnFavoriteMenu
        '
        Me.cmnFavoriteMenu.Index = 1
        resources.ApplyResources(Me.cmnFavoriteMenu, "cmnFavoriteMenu")
        '
        'cmnCommandBar
        '
        Me.cmnCommandBar.Checked = True
        Me.cmnCommandBar.Index = 2
        resources.ApplyResources(Me.cmnCommandBar, "cmnCommandBar")
        '
        'cmnStatusBar
        '
        Me.cmnStatusBar.Checked = True
        Me.cmnStatusBar.Index = 3
        resources.ApplyResources(Me.cmnStatusBar, "cmnStatusBar")
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        resources.ApplyResources(Me.MenuItem1, "MenuItem1")
        '
        'cmnLockTheToolbars
        '
        Me.cmnLockTheToolbars.Index = 5
        resources.ApplyResources(Me.cmnLockTheToolbars, "cmnLockTheToolbars")
        '
        'cmnShowtabs
        '
        Me.cmnShowtabs.Index = 6
        resources.ApplyResources(Me.cmnShowtabs, "cmnShowtabs")
        '
        'cmnCustomize
        '
        Me.cmnCustomize.Index = 7
        Me.cmnCustomize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8})
        resources.ApplyResources(Me.cmnCustomize, "cmnCustomize")
        '
        'MenuItem4
        '
        Me.MenuItem4.Checked = True
        Me.MenuItem4.Index = 0
        Me.MenuItem4.RadioCheck = True
        resources.ApplyResources(Me.MenuItem4, "MenuItem4")
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        resources.ApplyResources(Me.MenuItem5, "MenuItem5")
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        resources.ApplyResources(Me.MenuItem6, "MenuItem6")
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        resources.ApplyResources(Me.MenuItem7, "MenuItem7")
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 4
        resources.ApplyResources(Me.MenuItem8, "MenuItem8")
        '
        'cmsControlTabs
        '
        resources.ApplyResources(Me.cmsControlTabs, "cmsControlTabs")
        Me.cmsControlTabs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemClose, Me.ToolStripSeparator33, Me.ToolStripMenuItemRefresh, Me.ToolStripSeparator34, Me.ToolStripMenuItemNewTab, Me.ToolStripMenuItemDupTab})
        Me.cmsControlTabs.Name = "cmsControlTabs"
        '
        'ToolStripMenuItemClose
        '
        Me.ToolStripMenuItemClose.Name = "ToolStripMenuItemClose"
        resources.ApplyResources(Me.ToolStripMenuItemClose, "ToolStripMenuItemClose")
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        resources.ApplyResources(Me.ToolStripSeparator33, "ToolStripSeparator33")
        '
        'ToolStripMenuItemRefresh
        '
        Me.ToolStripMenuItemRefresh.Name = "ToolStripMenuItemRefresh"
        resources.ApplyResources(Me.ToolStripMenuItemRefresh, "ToolStripMenuItemRefresh")
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        resources.ApplyResources(Me.ToolStripSeparator34, "ToolStripSeparator34")
        '
        'ToolStripMenuItemNewTab
        '
        Me.ToolStripMenuItemNewTab.Name = "ToolStripMenuItemNewTab"
        resources.ApplyResources(Me.ToolStripMenuItemNewTab, "ToolStripMenuItemNewTab")
        '
        'ToolStripMenuItemDupTab
        '
        Me.ToolStripMenuItemDupTab.Name = "ToolStripMenuItemDupTab"
        resources.ApplyResources(Me.ToolStripMenuItemDupTab, "ToolStripMenuItemDupTab")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'InternetMain11
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.InternetStatusBar)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "InternetMain11"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.tabExplBar.ResumeLayout(False)
        Me.tabFavorites.ResumeLayout(False)
        Me.tabHistory.ResumeLayout(False)
        Me.pnlView.ResumeLayout(False)
        Me.pnlView.PerformLayout()
        Me.tblSearchHistory.ResumeLayout(False)
        Me.tblSearchHistory.PerformLayout()
        Me.cmnuLstViewArchive.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.tsFind.ResumeLayout(False)
        Me.tsFind.PerformLayout()
        Me.WebMenuStrip.ResumeLayout(False)
        Me.cmnTabsOptions.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tsAddressBar.ResumeLayout(False)
        Me.tsAddressBar.PerformLayout()
        Me.msCommandBar.ResumeLayout(False)
        Me.msCommandBar.PerformLayout()
        Me.InternetStatusBar.ResumeLayout(False)
        Me.InternetStatusBar.PerformLayout()
        Me.cmsControlTabs.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
