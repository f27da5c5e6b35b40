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
    Private Sub InternetMain11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExamForms.DisableCloseButton(Me)

        SetSizeOfMe()

        'read database for option
        If GetOptions() = False Then
            EVVENIXMessage.Show(objGlobalKeys.GetKey("key_dbengine_error", EVVENIXLanguage.[Nothing]), _
            MessageBoxButtons.OK, MessageBoxIcon.Stop, FormStartPosition.CenterScreen, False, "Message")
            End
        Else
            ' The address box, the address button and the home menu item all start with the saved
            ' home page.
            cmbAddress.Text = objOptions.HomePage
            txtAddress.Text = objOptions.HomePage
            tsdHomeSub.Text = objOptions.HomePage

            ' The menu check and the status bar visibility both follow the saved option.
            mnStatusBar.Checked = objOptions.ShowStatusBar
            InternetStatusBar.Visible = objOptions.ShowStatusBar
        End If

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

        ' The window opens with the side panel collapsed and the find bar and search history
        ' hidden.
        SplitContainer1.Panel1Collapsed = True
        tsFind.Visible = False
        tblSearchHistory.Visible = False
        Me.Text = "Contoso Online Exams"
    End Sub
    Private Sub frmInternetMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Width / 3 gives a Double that is converted back to an Integer with banker's rounding. A
        ' width of 1000 gives 333.33 and so 333; a width of 1001 gives 333.67 and so 334.
        ToolStripLabel1.Width = Me.Width / 3
    End Sub
    Private Sub msCommandbar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' cmnCustomize is made visible on any mouse button. The bar menu opens only on a right
        ' click, placed relative to the command bar.
        cmnCustomize.Visible = True
        If e.Button = MouseButtons.Right Then
            ContextMenuBars.Show(Me.msCommandBar, e.Location)
        End If
    End Sub
    Private Sub msdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnPrint_Click(sender, e)
    End Sub
    Private Sub tsdHomeSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsdHomeSub.Click
        NavigateWeb((objOptions.HomePage))
        LastAction = eURLAction.NoAction
    End Sub
    Private Sub mndPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mndPageSetup.Click
        mnPageSetup_Click(sender, e)
    End Sub
    Private Sub mnGoBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tsbtnBack_Click(sender, e)
    End Sub
    Private Sub mnGoForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tsbtnForward_Click(sender, e)
    End Sub
    Private Sub mnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The clipboard is cleared even when nothing is copied, so an empty page leaves it empty.
        Clipboard.Clear()
        If WebBrowser1.DocumentText.Length <> 0 Then
            WebBrowser1.Document.ExecCommand("Copy", False, vbNull)
        End If
    End Sub
    Private Sub mnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only text on the clipboard is pasted; other clipboard content is ignored.
        If Clipboard.ContainsText Then
            WebBrowser1.Document.ExecCommand("Paste", False, vbNull)
        End If
    End Sub
    Private Sub mnPopupBlocker_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tblPopupBlocker As DataTable = DBClass.ExecuteSelect("select * from InternetOptions", strGlobalInternetDNS)
            ' With no table or no rows, both the flag and the menu text keep their previous
            ' values. Any exception also leaves them unchanged.
            If tblPopupBlocker IsNot Nothing AndAlso tblPopupBlocker.Rows.Count > 0 Then
                ' The menu offers the opposite of the stored setting, so bolPopUpBlocker is set to
                ' the inverse here and the click handler writes that inverse back. If the setting
                ' is on, the flag becomes False and the text offers to turn it off.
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
    ''' <summary>
    ''' This writes whatever bolPopUpBlocker held after the last hover over the parent menu. It does
    ''' not read the current database value itself.
    ''' </summary>
    Private Sub mnPopupBlockerSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The Boolean is concatenated into the SQL text as its string form. Only the row with
            ' optID = 1 is updated, while the hover handler reads whichever row comes first.
            Dim i As Integer = DBClass.ExecuteNoneQuery("Update InternetOptions set optPopUpBlocker = " & bolPopUpBlocker & " Where optID = 1", strGlobalInternetDNS)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub mnSaveas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.ShowSaveAsDialog()
    End Sub
    Private Sub mnMenuBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mnMenuBar.Checked = True Then
            mnMenuBar.Checked = False
            MenuStrip1.Visible = False
            ' The layout is resized after the visibility change in both branches so the table
            ' picks up the new state.
            ResizeTableLayoutPanel1("MenuStrip1")
        Else
            mnMenuBar.Checked = True
            MenuStrip1.Visible = True
            ResizeTableLayoutPanel1("MenuStrip1")
        End If
        ' Keeps the context menu check in step with the main menu check.
        cmnMenuButton.Checked = mnMenuBar.Checked
    End Sub
    Private Sub mnCommandBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mnCommandBar.Checked = True Then
            mnCommandBar.Checked = False
            msCommandBar.Visible = False
            ResizeTableLayoutPanel1("msCommandBar")
        Else
            mnCommandBar.Checked = True
            msCommandBar.Visible = True
            ResizeTableLayoutPanel1("msCommandBar")
        End If
        ' Keeps the context menu check in step with the main menu check.
        cmnCommandBar.Checked = mnCommandBar.Checked
    End Sub
    Private Sub mnStatusBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
        ' This saves the toggled ShowStatusBar so the next load shows the status bar in the same
        ' state.
        SetInternetOptions()
        ' Keeps the context menu check in step with the main menu check.
        cmnStatusBar.Checked = mnStatusBar.Checked
    End Sub
End Class
