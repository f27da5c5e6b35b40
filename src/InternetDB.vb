''' <summary>
''' Wraps the browser's local database in shared methods. Each method builds a SQL string and sends
''' it, with GlobalDeclarations.strGlobalInternetDNS, to the DBClass ExecuteSelect or
''' ExecuteNoneQuery helpers. Text values pass through SqlText before they are spliced in, and
''' FieldsName holds column names used by the DataRow lookups. Favorites and archives form folder
''' trees linked by fldParentID, and the Procedurs helpers rebuild TreeViews and menus from those
''' tables, using GetParentNode to find where each row attaches. Address helpers map real addresses,
''' local page names and titles through URLLinks, adding a language and objOptions.ShowImages
''' suffix. LastAction, bolFlag and objOptions carry state between calls.
''' </summary>
Public Class InternetDB
    ''Get DataTables From DataBase 
    Public Shared LastAction As eURLAction

    ''' <summary>
    ''' Column-name constants for the DataRow lookups in this class. Many queries here also spell
    ''' column names inline, such as favHeader in UpdateFavorite, so renaming a column means
    ''' changing both the constant and those query strings.
    ''' </summary>
    Public Class FieldsName   'We build this Class for every object in database Views

#Region "Favorites Variables"
        Public Const FavotiteID As String = "favID"
        Public Const FavoriteHeader As String = "favHeader"
        Public Const FovoriteURL As String = "favURL"
        Public Const FavoriteParentFolder As String = "favParentFolder"
#End Region
#Region "FavoritesFolders Variables"
        ''' <summary>
        ''' These hold the same strings as the ArchivesFolder constants further down, because both
        ''' folder tables are queried through the same fldID, fldName and fldParentID columns.
        ''' </summary>
        Public Const FavFolderID As String = "fldID"
        Public Const FavFolderName As String = "fldName"
        Public Const FavParentID As String = "fldParentID"
#End Region
#Region "Options Variables"
        Public Const OptionID As String = "optID"
        Public Const OptHomePage As String = "optHomePage"
        Public Const OptShowImages As String = "optShowImages"
        Public Const optStatusBar As String = "optStatusBar"
        Public Const optPopUpBlocker As String = "optPopUpBlocker"
        Public Const optDefaultBrowser As String = "optDefaultBrowser"
        Public Const nudHistoryPageDays As String = "nudHistoryPageDays"
        Public Const nudHistoryDiskSpace As String = "nudHistoryDiskSpace"
        Public Const rdHistoryTemporaryInternetFiles As String = "rdHistoryTemporaryInternetFiles"
        Public Const trackbarInternetSecurity As String = "trackbarInternetSecurity"
        Public Const trackbarIntraInternetSecurity As String = "trackbarIntraInternetSecurity"
        Public Const trackbarTrustedSitesSecurity As String = "trackbarTrustedSitesSecurity"
        Public Const trackbarRestrictedSitesSecurity As String = "trackbarRestrictedSitesSecurity"
        Public Const optSecurityLevelEnableProtectedMode As String = "optSecurityLevelEnableProtectedMode"
        Public Const optIntraNetSecurityEnableProtectedMode As String = "optIntraNetSecurityEnableProtectedMode"
        Public Const optTrustedSecurityEnableProtectedMode As String = "optTrustedSecurityEnableProtectedMode"
        Public Const optRestrictedSecurityEnableProtectedMode As String = "optRestrictedSecurityEnableProtectedMode"
        Public Const optFavoritesShow As String = "optFavoritesShow"
#End Region
#Region "PageSetup Variables"
        Public Const pageID As String = "pagID"
        Public Const PageHeader As String = "pagHeader"
        Public Const PageTail As String = "pagTail"
        Public Const PageHorizental As String = "pagHorizantal"
        Public Const PageTopMargins As String = "pagTopMargins"
        Public Const PageButtomMargins As String = "pagButtomMargins"
        Public Const PageRightMargins As String = "pagRightMargins"
        Public Const PageLeftMargins As String = "pagLeftMargins"
        Public Const pagPrintBackground As String = "pagPrintBackground"
        Public Const pagEnableShrink As String = "pagEnableShrink"
        Public Const pagHeader1 As String = "pagHeader1"
        Public Const pagHeader2 As String = "pagHeader2"
        Public Const pagHeader3 As String = "pagHeader3"
        Public Const pagTail1 As String = "pagTail1"
        Public Const pagTail2 As String = "pagTail2"
        Public Const pagTail3 As String = "pagTail3"

#End Region
#Region "History Variables"
        ''' <summary>
        ''' HisyID's value is the column that PrintedPages also uses as its link, see prtPage.
        ''' </summary>
        Public Const HisyID As String = "hisID"
        Public Const HisHeader As String = "hisHeader"
        Public Const HisyURL As String = "hisURL"
        Public Const HisLastDate As String = "hisLastDate"
        Public Const HisVisited As String = "hisVisited"
        Public Const HisRefresh As String = "hisRefresh"
#End Region
#Region "PrintedPages Variables"
        Public Const prtPageID As String = "prtID"
        Public Const prtPageHeader As String = "prtHeader"
        Public Const prtPageFooter As String = "prtFooter"
        ''' <summary>
        ''' Maps to the hisID column, which is where PrintPage stores its intPage argument, so it
        ''' holds the same text as HisyID.
        ''' </summary>
        Public Const prtPage As String = "hisID"
        Public Const prtHoizental As String = "prtHoizental"
        Public Const prtNumberOfCopies As String = "prtNumberOfCopies"
        Public Const prtPrintToFile As String = "prtPrintToFile"
        Public Const prtPageRange As String = "prtPageRange"
        Public Const prtPageRangePrinted As String = "prtPageRangePrinted"
        Public Const prtPrintAllLinkedDocuments As String = "prtPrintAllLinkedDocuments"
        Public Const prtPrintTableOfLinks As String = "prtPrintTableOfLinks"
        Public Const prtCollateCopies As String = "prtCollateCopies"
#End Region
#Region "Action Variables"
        ''' <summary>
        ''' Columns of the URLAction table that GetActionByHistID filters on and AddAction fills.
        ''' </summary>
        Public Const ActionID As String = "pac_id"
        Public Const ActionHistID As String = "pac_his_id"
        Public Const Action As String = "pac_action"
#End Region
#Region "SearchHistory Variables"
        Public Const schWordID As String = "schID"
        Public Const schWord As String = "schWord"
#End Region

#Region "Urllinks Variables"
        ''' <summary>
        ''' In URLLinks, Url is the real address and AUrl the local page name. GetUrlPath maps Url
        ''' to AUrl, GetURL maps AUrl back to Url, and GetUrlTitle maps AUrl to urlLocationName.
        ''' </summary>
        Public Const UrlLink As String = "Url"
        Public Const UrlAlternative As String = "AUrl"

        Public Const UrlLocationName As String = "urlLocationName"
#End Region
#Region "Archives Variables"
        Public Const ArchivesID As String = "archID"
        Public Const ArchivesHeader As String = "archHeader"
        Public Const ArchivesURL As String = "archURL"
        Public Const ArchivesParentFolder As String = "archParentFolder"
#End Region
#Region "ArchivesFolders Variables"
        ''' <summary>
        ''' Same strings as FavFolderID and its neighbours, since the ArchFolders table uses the
        ''' favFolders column names.
        ''' </summary>
        Public Const ArchivesFolderID As String = "fldID"
        Public Const ArchivesFolderName As String = "fldName"
        Public Const ArchivesParentID As String = "fldParentID"
#End Region

#Region "NewTabs Variables"
        ''' <summary>
        ''' Column names of the NewTabs table written by AddToNewTabs; GetNewTabPageID searches
        ''' NewTabHeader by prefix.
        ''' </summary>
        Public Const NewTabID As String = "NewTabID"
        Public Const NewTabHeader As String = "NewTabHeader"
        Public Const NewTabUrl As String = "NewTabUrl"
        Public Const OpNewTab As String = "OpNewTab"
        Public Const OpNewOpenTab As String = "OpNewOpenTab"
#End Region

#Region "TrustedRestrictedSites Variables"
        ''' <summary>
        ''' Columns of TrustedRestrictedSites. TrustedRestrictedSites compares list items against
        ''' the address by position (ItemArray(1)), not by this name.
        ''' </summary>
        Public Const TrusRestID As String = "trus_rest_ID"
        Public Const TrusRestSitesAddress As String = "trus_rest_sites_address"
        Public Const TrusRestType As String = "trus_rest_type"
        Public Const TrusRestRequireServerVerification As String = "trus_rest_require_server_verification"
#End Region

    End Class

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a '...' literal: O'Neil becomes
    ''' O''Neil. Nothing becomes an empty string, so a null header is stored as '' rather than NULL.
    ''' Integers, booleans and dates in this class are concatenated directly and do not pass through
    ''' here.
    ''' </summary>
    Private Shared Function SqlText(ByVal strValue As String) As String
        If strValue Is Nothing Then
            Return ""
        End If
        Return strValue.Replace("'", "''")
    End Function

#Region "Get DataTable"

    ''' <summary>
    ''' strSelect is appended with no separating space, so callers must start it with one: " where
    ''' favParentFolder = 3" gives "select * from favorites where favParentFolder = 3". Any
    ''' exception is turned into Nothing, so callers must test for Nothing before reading rows.
    ''' </summary>
    Public Shared Function GetAllFavorites(Optional strSelect As String = "") As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from favorites" & strSelect, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Overwrites header, URL and parent folder of one row matched by favID. Passing a new
    ''' intParentID moves the favourite; LoadPages places rows with parent 0 at the tree root.
    ''' Exceptions are not caught here and reach the caller.
    ''' </summary>
    Public Shared Sub UpdateFavorite(intID As Integer, strHeader As String, strURL As String, intParentID As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Update favorites set favHeader = '" & SqlText(strHeader) & "',favURL = '" & SqlText(strURL) & "',favParentFolder  =  " & intParentID & " Where favID = " & intID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Inserts without a favID value. As with the other Add and Update methods, a failing statement
    ''' raises to the caller instead of being swallowed.
    ''' </summary>
    Public Shared Sub AddFavorite(strHeader As String, strURL As String, intParentFolder As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO favorites ( favHeader, favURL, favParentFolder)" & _
  "VALUES ('" & SqlText(strHeader) & "','" & SqlText(strURL) & "'," & intParentFolder & ")", GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Removes one favourite row only.
    ''' </summary>
    Public Shared Sub DeleteFavorite(intID As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("delete from favorites where favID=" & intID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Removes only the favourites that sit directly in the given folder; favourites deeper down
    ''' are reached through DeleteSubFolders.
    ''' </summary>
    Public Shared Sub DeleteSubFavorites(intFldID As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("delete from favorites where favParentFolder=" & intFldID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Same leading-space rule for strSelect and the same Nothing-on-error result as
    ''' GetAllFavorites.
    ''' </summary>
    Public Shared Function GetArchFolders(Optional strSelect As String = "") As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from ArchFolders" & strSelect, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same leading-space rule and Nothing-on-error result as the other table readers.
    ''' </summary>
    Public Shared Function GetAllArchives(Optional strSelect As String = "") As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from Archives" & strSelect, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unlike DeleteFavorite, errors are swallowed, so the caller cannot tell whether the row was
    ''' removed.
    ''' </summary>
    Public Shared Sub DeleteArchive(intID As Integer)
        Try
            TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("delete from Archives where archID=" & intID, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Removes the archives directly inside one archive folder; errors are swallowed, so
    ''' DeleteSubFoldersArch continues past a failed delete.
    ''' </summary>
    Public Shared Sub DeleteSubArchive(intFldID As Integer)
        Try
            TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("delete from Archives where archParentFolder=" & intFldID, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads QueArchives with the same suffix and error rules as GetAllArchives.
    ''' </summary>
    Public Shared Function GetAllArchivesQue(Optional strSelect As String = "") As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from QueArchives" & strSelect, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''Get History DataTable 
    Public Shared Function GetHistory() As DataTable
        ' Returns the whole History table unfiltered, or Nothing on any error.
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from History", GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    'Add every Page took from Internet to History
    Public Shared Sub AddToHistory(strHeader As String, strURL As String, datLastDate As Date, intVisited As Integer)
        ' The date is concatenated with VB's default Date-to-String conversion, so the text stored
        ' between quotes follows the current culture's date and time format. hisRefresh is not set
        ' here.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO History ( hisHeader, hisURL, hisLastDate, hisVisited)" & _
  "VALUES ('" & SqlText(strHeader) & "','" & SqlText(strURL) & "','" & datLastDate & "'," & intVisited & ")", GlobalDeclarations.strGlobalInternetDNS)

    End Sub


    ''' <summary>
    ''' Takes the first row whose URL matches exactly, raises its visit count by one (4 becomes 5)
    ''' and stamps today's date with the time part dropped by Now.Date. There is no Try, and Rows(0)
    ''' needs a match, so a URL with no history row raises an exception; AddToHistory must have run
    ''' for it first.
    ''' </summary>
    Public Shared Sub VisitHistory(strURL As String)
        Dim tbl_hoemPage As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from History Where hisURL = '" & SqlText(strURL) & "'", GlobalDeclarations.strGlobalInternetDNS)
        Dim intID As Integer = tbl_hoemPage.Rows(0)("hisID")
        Dim intVisited As Integer = tbl_hoemPage.Rows(0)("hisVisited") + 1
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Update History set hisLastDate = '" & Now.Date & "',hisVisited = " & intVisited & " Where hisID = " & intID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub
    ''' <summary>
    ''' Strips the current language's page suffix: with English, "About_en_true.htm" becomes
    ''' "About". A suffix of the other language is left in place. It then returns the first column
    ''' of the first header match. No match and any error both give 0.
    ''' </summary>
    Public Shared Function GetHistoryPageID(ByVal strLocationName As String) As Integer
        Try
            Dim strPreLanguage As String = "en"
            If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
                strPreLanguage = "ar"
            End If
            strLocationName = strLocationName.Replace("_" & strPreLanguage & "_true.htm", "")
            strLocationName = strLocationName.Replace("_" & strPreLanguage & "_false.htm", "")
            ' The quoted name and '%' are joined in SQL, making a prefix match: "About" also
            ' matches a header "AboutUs", and only the first row returned is used. Any % or _
            ' inside the name also act as wildcards.
            Dim tbl_History As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from History Where hisHeader like '" & SqlText(strLocationName) & "' + '%'", GlobalDeclarations.strGlobalInternetDNS)
            If tbl_History.Rows.Count = 0 Then
                Return 0
            End If
            Return tbl_History.Rows(0)(0)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same suffix stripping and prefix match as GetHistoryPageID, but returns every matching row.
    ''' It gives Nothing rather than an empty table when nothing matches.
    ''' </summary>
    Public Shared Function GetHistoryPage(ByVal strLocationName As String) As DataTable
        Try
            Dim strPreLanguage As String = "en"
            If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
                strPreLanguage = "ar"
            End If
            strLocationName = strLocationName.Replace("_" & strPreLanguage & "_true.htm", "")
            strLocationName = strLocationName.Replace("_" & strPreLanguage & "_false.htm", "")
            Dim tbl_History As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from History Where hisHeader like '" & SqlText(strLocationName) & "' + '%'", GlobalDeclarations.strGlobalInternetDNS)
            If tbl_History.Rows.Count > 0 Then
                Return tbl_History
            End If
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Marks the first row with this exact URL as refreshed (hisRefresh = 1) and stamps today's
    ''' date. As in VisitHistory, the row must already exist or Rows(0) raises.
    ''' </summary>
    Public Shared Sub UpdateHistoryRefresh(strURL As String)
        Dim ID As Integer = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from History Where hisURL = '" & SqlText(strURL) & "'", GlobalDeclarations.strGlobalInternetDNS).Rows(0)("hisID")
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Update History set hisRefresh = " & 1 & ", hisLastDate = '" & Now.Date & "'  Where hisID = " & ID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''Get Printed Page Files 
    Public Shared Function GetPrintedPages(Optional strSelect As String = "") As DataTable
        ' An empty or blank strSelect returns the whole table. Otherwise only one row is returned,
        ' and a space is inserted for the caller, so "order by prtID desc" yields the newest row.
        ' Passing Nothing makes Trim raise, which the Catch turns into Nothing.
        Try
            Dim strSQL As String
            If strSelect.Trim.Length = 0 Then
                strSQL = "select * from PrintedPages"
            Else
                strSQL = "select Top 1 * from PrintedPages " & strSelect
            End If
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect(strSQL, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Boolean arguments are concatenated, so they enter the statement as the words True or False.
    ''' intPage is stored in the hisID column.
    ''' </summary>
    Public Shared Sub PrintPage(strPageHeader As String, strPageFooter As String, intPage As Integer, bolHorizental As Boolean, intNumberOfCopies As Integer, bolPrintToFile As Boolean, intPageRange As Integer, strPageRangePrinted As String, bolPrintAllLinkedDocuments As Boolean, bolPrintTableOfLinks As Boolean, bolCollateCopies As Boolean)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO PrintedPages ( prtHeader, prtFooter, hisID, prtHoizental, prtNumberOfCopies, prtPrintToFile, prtPageRange, prtPageRangePrinted, prtPrintAllLinkedDocuments, prtPrintTableOfLinks, prtCollateCopies)" & _
  "VALUES ('" & SqlText(strPageHeader) & "','" & SqlText(strPageFooter) & "'," & intPage & " ," & bolHorizental & " ," & intNumberOfCopies & " ," & bolPrintToFile & " ," & intPageRange & " ,'" & SqlText(strPageRangePrinted) & "' ," & bolPrintAllLinkedDocuments & " ," & bolPrintTableOfLinks & " ," & bolCollateCopies & ")", GlobalDeclarations.strGlobalInternetDNS)

    End Sub

    ''GetFavoritesFolders 
    Public Shared Function GetFavFolders(Optional strSelect As String = "") As DataTable
        ' Reads favFolders; strSelect needs a leading space, and errors give Nothing.
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from favFolders" & strSelect, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest fldID. On an empty table max gives NULL, which cannot convert to
    ''' Integer, so the Catch returns 0, the same value as on any other error.
    ''' </summary>
    Public Shared Function GetLastFolders() As Integer
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select max(fldID) from favFolders", GlobalDeclarations.strGlobalInternetDNS).Rows(0)(0)
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region
#Region "Add & Update & Delete"
    ''Folder Functions 
    Public Shared Sub CreateNewFolder(strFolderName As String, intParentFolder As Integer)
        ' A parent of 0 makes a root folder, since LoadFolders adds rows with parent 0 directly to
        ' the tree.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO favFolders ( fldName, fldParentID)" & _
  "VALUES ('" & SqlText(strFolderName) & "'," & intParentFolder & ")", GlobalDeclarations.strGlobalInternetDNS)

    End Sub
    ''' <summary>
    ''' Renames and re-parents a folder in one statement. CheckMoveDistination reports whether the
    ''' new parent lies below this folder.
    ''' </summary>
    Public Shared Sub UpdateFolder(intID As Integer, strName As String, intParentID As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Update favFolders set fldName = '" & SqlText(strName) & "',fldParentID = " & intParentID & " Where fldID=" & intID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Deletes only the folder row; its favourites and child folders stay in their tables.
    ''' </summary>
    Public Shared Sub DeleteOneFolder(intID As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Delete from favFolders where fldID=" & intID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Removes everything beneath intID depth-first, but not intID's own row or its own favourites.
    ''' For folders 1 → 2 → 3, DeleteSubFolders(1) reaches 3 first, deletes 3's favourites and
    ''' folder 3, then 2's favourites and folder 2.
    ''' </summary>
    Public Shared Sub DeleteSubFolders(intID As Integer)
        Dim dtChildFolder As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from favFolders where fldParentID=" & intID, GlobalDeclarations.strGlobalInternetDNS)

        ' Inside the loop the table holds at least one row, so the first branch runs for each
        ' child: descendants go before the child's favourites, and those before the child itself.
        For Each r As DataRow In dtChildFolder.Rows
            If dtChildFolder.Rows.Count <> 0 Then
                DeleteSubFolders(r(0))
                DeleteSubFavorites(r(0))
                DeleteOneFolder(r(0))
            Else
                DeleteOneFolder(r(0))
                DeleteSubFavorites(r(0))
            End If
        Next
      
    End Sub

    ''' <summary>
    ''' Same depth-first order as DeleteSubFolders on ArchFolders and Archives. Archive deletes
    ''' swallow errors, while DeleteOneFolderArch does not, so a failure there stops the walk.
    ''' </summary>
    Public Shared Sub DeleteSubFoldersArch(intID As Integer)
        Dim dtChildFolder As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from ArchFolders where fldParentID=" & intID, GlobalDeclarations.strGlobalInternetDNS)

        For Each r As DataRow In dtChildFolder.Rows
            If dtChildFolder.Rows.Count <> 0 Then
                DeleteSubFoldersArch(r(0))
                DeleteSubArchive(r(0))
                DeleteOneFolderArch(r(0))
            Else
                DeleteOneFolderArch(r(0))
                DeleteSubArchive(r(0))
            End If
        Next

    End Sub
    ''' <summary>
    ''' Deletes one archive folder row only; exceptions reach the caller.
    ''' </summary>
    Public Shared Sub DeleteOneFolderArch(intID As Integer)
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Delete from archFolders where fldID=" & intID, GlobalDeclarations.strGlobalInternetDNS)
    End Sub

#End Region
#Region "Internet Options"
    ''' <summary>
    ''' Copies the first InternetOptions row into objOptions and returns True only when a row was
    ''' copied. A missing table, zero rows or any conversion error give False. The properties are
    ''' assigned in order, so a failure midway leaves the earlier ones already changed.
    ''' </summary>
    Public Shared Function GetOptions() As Boolean
        Try
            Dim tbl_Options As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from InternetOptions", GlobalDeclarations.strGlobalInternetDNS)
            If Not tbl_Options Is Nothing Then
                If tbl_Options.Rows.Count > 0 Then
                    With objOptions
                        .HomePage = "" & tbl_Options.Rows(0)(FieldsName.OptHomePage)
                        .ShowImages = tbl_Options.Rows(0)(FieldsName.OptShowImages)
                        .ShowStatusBar = tbl_Options.Rows(0)(FieldsName.optStatusBar)
                        .ShowPopUpBlocker = tbl_Options.Rows(0)(FieldsName.optPopUpBlocker)
                        .ShowDefaultBrowser = tbl_Options.Rows(0)(FieldsName.optDefaultBrowser)
                        ' These columns go through CheckNull before assignment, while the others
                        ' are assigned from the row directly.
                        .ShowHistPagDays = CheckNull(tbl_Options.Rows(0)(FieldsName.nudHistoryPageDays))
                        .ShowHistDiskSpace = CheckNull(tbl_Options.Rows(0)(FieldsName.nudHistoryDiskSpace))
                        .ShowHistTemporaryInternetFiles = CheckNull(tbl_Options.Rows(0)(FieldsName.rdHistoryTemporaryInternetFiles))
                        .ShowTrackBarInternetSecurity = CheckNull(tbl_Options.Rows(0)(FieldsName.trackbarInternetSecurity))
                        .ShowTrackBarIntraInternetSecurity = CheckNull(tbl_Options.Rows(0)(FieldsName.trackbarIntraInternetSecurity))
                        .ShowTrackBarTrustedSitesSecurity = CheckNull(tbl_Options.Rows(0)(FieldsName.trackbarTrustedSitesSecurity))
                        .ShowTrackBarRestrictedSitesSecurity = CheckNull(tbl_Options.Rows(0)(FieldsName.trackbarRestrictedSitesSecurity))
                        .ShowSecurityLevelEnableProtectedMode = tbl_Options.Rows(0)(FieldsName.optSecurityLevelEnableProtectedMode)
                        .ShowIntraNetSecurityEnableProtectedMode = tbl_Options.Rows(0)(FieldsName.optIntraNetSecurityEnableProtectedMode)
                        .ShowTrustedSecurityEnableProtectedMode = tbl_Options.Rows(0)(FieldsName.optTrustedSecurityEnableProtectedMode)
                        .ShowRestrictedSecurityEnableProtectedMode = tbl_Options.Rows(0)(FieldsName.optRestrictedSecurityEnableProtectedMode)
                        .ShowFavorites = tbl_Options.Rows(0)(FieldsName.optFavoritesShow)
                    End With

                    Return True
                Else
                    Return False
                End If
            End If
            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reverse of GetOptions: writes objOptions back into row 0 and saves it. There is no Try, and
    ''' Rows(0) means the table must already hold a row.
    ''' </summary>
    Public Shared Sub SetInternetOptions()
        Dim getSelect As String = "select * from InternetOptions"

        Dim daTemp As New OleDb.OleDbDataAdapter
        ' This overload is given the adapter. The command builder later derives its UPDATE from
        ' that adapter's select, so it relies on ExecuteSelect leaving the adapter set up with the
        ' query it ran.
        Dim dtTemp As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect(daTemp, getSelect, GlobalDeclarations.strGlobalInternetDNS)

        Dim dr As DataRow = dtTemp.Rows(0)
        With objOptions
            dr(FieldsName.OptHomePage) = .HomePage
            dr(FieldsName.OptShowImages) = .ShowImages
            dr(FieldsName.optStatusBar) = .ShowStatusBar
            dr(FieldsName.optPopUpBlocker) = .ShowPopUpBlocker
            dr(FieldsName.optDefaultBrowser) = .ShowDefaultBrowser
            dr(FieldsName.nudHistoryPageDays) = .ShowHistPagDays
            dr(FieldsName.nudHistoryDiskSpace) = .ShowHistDiskSpace
            dr(FieldsName.rdHistoryTemporaryInternetFiles) = .ShowHistTemporaryInternetFiles
            dr(FieldsName.trackbarInternetSecurity) = .ShowTrackBarInternetSecurity
            dr(FieldsName.trackbarIntraInternetSecurity) = .ShowTrackBarIntraInternetSecurity
            dr(FieldsName.trackbarTrustedSitesSecurity) = .ShowTrackBarTrustedSitesSecurity
            dr(FieldsName.trackbarRestrictedSitesSecurity) = .ShowTrackBarRestrictedSitesSecurity
            dr(FieldsName.optSecurityLevelEnableProtectedMode) = .ShowSecurityLevelEnableProtectedMode
            dr(FieldsName.optIntraNetSecurityEnableProtectedMode) = .ShowIntraNetSecurityEnableProtectedMode
            dr(FieldsName.optTrustedSecurityEnableProtectedMode) = .ShowTrustedSecurityEnableProtectedMode
            dr(FieldsName.optRestrictedSecurityEnableProtectedMode) = .ShowRestrictedSecurityEnableProtectedMode
            dr(FieldsName.optFavoritesShow) = .ShowFavorites
        End With

        ' OleDbCommandBuilder can only generate an UPDATE when the selected table exposes a
        ' primary key or unique column.
        Dim ocb As New OleDb.OleDbCommandBuilder(daTemp)

        daTemp.UpdateCommand = ocb.GetUpdateCommand
        ' Update sends only rows whose state changed, here the single edited row.
        daTemp.Update(dtTemp)

        daTemp = Nothing
        ' Clearing the local rows happens after Update, so the database is not affected.
        dtTemp.Rows.Clear()

    End Sub
#End Region
#Region "TrustedRestrictedSites"
    ''' <summary>
    ''' Inserts each address in the list that is not already stored for this SitesTypes value.
    ''' Stored addresses missing from the list are not removed. An empty list returns at once, and a
    ''' Nothing table (a read error) inserts nothing. Errors are swallowed, so a failure stops the
    ''' loop and keeps the earlier inserts.
    ''' </summary>
    Public Shared Sub TrustedRestrictedSites(lstSites As ListView, SitesTypes As Integer, Require_Server_Verification As Boolean)
        Try
            If lstSites.Items.Count = 0 Then
                Exit Sub
            End If
            ' Item has no declared type, so SubItems(0).text is resolved by late binding at run
            ' time.
            Dim Item
            Dim dt As DataTable = GetTrustedRestrictedSites(SitesTypes)
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    For I = 0 To lstSites.Items.Count - 1
                        Item = lstSites.Items(I)
                        Dim IsThere As Boolean = False
                        ' The check uses the table read before the loop, which is never refreshed.
                        ' Two equal addresses in the list both get inserted.
                        For i2 = 0 To dt.Rows.Count - 1
                            If Item.SubItems(0).text = dt.Rows(i2).ItemArray(1) Then
                                IsThere = True
                                Exit For
                            End If
                        Next
                        If IsThere = False Then
                            TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO TrustedRestrictedSites (trus_rest_Sites_Address,trus_rest_Type,trus_rest_Require_Server_Verification) VALUES ('" & SqlText(Item.SubItems(0).text) & "', " & SitesTypes & " , " & Require_Server_Verification & " )", GlobalDeclarations.strGlobalInternetDNS)
                        End If
                    Next
                Else
                    ' With nothing stored yet, every list item is inserted without comparison.
                    For I = 0 To lstSites.Items.Count - 1
                        Item = lstSites.Items(I)
                        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO TrustedRestrictedSites (trus_rest_Sites_Address,trus_rest_Type,trus_rest_Require_Server_Verification) VALUES ('" & SqlText(Item.SubItems(0).text) & "', " & SitesTypes & " , " & Require_Server_Verification & " )", GlobalDeclarations.strGlobalInternetDNS)
                    Next
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' 0 selects rows whose type equals False, 1 those equal to True, and 2 all rows. The booleans
    ''' are concatenated as the words False and True. Any other value leaves strSelect empty, and
    ''' that empty text is what ExecuteSelect receives.
    ''' </summary>
    Public Shared Function GetTrustedRestrictedSites(SitesTypes As Integer) As DataTable
        Try
            Dim strSelect As String = ""
            If SitesTypes = 0 Then
                strSelect = "select * from TrustedRestrictedSites where trus_rest_Type= (" & False & " )"
            ElseIf SitesTypes = 1 Then
                strSelect = "select * from TrustedRestrictedSites where trus_rest_Type= (" & True & " )"
            ElseIf SitesTypes = 2 Then
                strSelect = "select * from TrustedRestrictedSites "
            End If
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect(strSelect, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region
#Region "PageSetup Update"

    ''' <summary>
    ''' Returns the whole PageSetup table or Nothing on error.
    ''' </summary>
    Public Shared Function GetPageSetup() As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from PageSetup", GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Sub SetPageSetup(strPagHeader As String, strPageTail As String, bolHorizental As Boolean, intTopMargins As Integer, intButtomMargins As Integer, intRightMargins As Integer, intLeftMargins As Integer, bolPrintBackground As Boolean, bolEnableShrink As Boolean, intHeadr1 As Integer, intHeadr2 As Integer, intHeadr3 As Integer, intFooter1 As Integer, intFooter2 As Integer, intFooter3 As Integer)

        ' Only the row with pagID = 1 is updated; without that row the UPDATE matches nothing.
        ' Booleans enter the statement as True or False.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Update PageSetup set pagHeader = '" & SqlText(strPagHeader) & "',pagTail = '" & SqlText(strPageTail) & "',pagHorizantal=" & bolHorizental & ",pagTopMargins=" & intTopMargins & ",pagButtomMargins=" & intButtomMargins & ",pagRightMargins=" & intRightMargins & ",pagLeftMargins=" & intLeftMargins & ",pagPrintBackground=" & bolPrintBackground & ",pagEnableShrink=" & bolEnableShrink & ",pagHeader1=" & intHeadr1 & ",pagHeader2=" & intHeadr2 & ",pagHeader3=" & intHeadr3 & ",pagTail1=" & intFooter1 & ",pagTail2=" & intFooter2 & ",pagTail3=" & intFooter3 & " Where pagID = 1", GlobalDeclarations.strGlobalInternetDNS)
    End Sub
#End Region
#Region "Page Setup"
    ''' <summary>
    ''' Reads ExplorerHeaderFooter whole, giving Nothing on any error.
    ''' </summary>
    Public Shared Function GetPageHeaderFooter() As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from ExplorerHeaderFooter", GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region
#Region "Action"
    ''' <summary>
    ''' Reads every URLAction row, or Nothing on error.
    ''' </summary>
    Public Shared Function GetAction() As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from URLAction", GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Filters URLAction by the history row ID stored in pac_his_id.
    ''' </summary>
    Public Shared Function GetActionByHistID(intHistID As Integer) As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from URLAction Where pac_his_id = " & intHistID, GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Sub AddAction(Action As eURLAction, intHistID As Integer)
        ' The enum value is concatenated into the statement, so it is stored as its number.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO URLAction ( pac_action, pac_his_id)" & _
  "VALUES (" & Action & "," & intHistID & ")", GlobalDeclarations.strGlobalInternetDNS)

    End Sub

#End Region
#Region "Search History"
    ''' <summary>
    ''' Whole SearchHistory table, or Nothing on error.
    ''' </summary>
    Public Shared Function GetSearchHistory() As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from SearchHistory", GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Sub AddSearchWord(strWord As String)

        ' No duplicate check: the same word searched twice is stored twice.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO SearchHistory ( schWord) VALUES ('" & SqlText(strWord) & "')", GlobalDeclarations.strGlobalInternetDNS)
    End Sub
#End Region
#Region "Un symbolic Urls"
    ''' <summary>
    ''' GetUrlPath, GetURL and GetUrlTitle each call this and scan the whole table linearly on every
    ''' lookup.
    ''' </summary>
    Public Shared Function GetAllUrlLinks() As DataTable
        Try
            Return TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from URLLinks", GlobalDeclarations.strGlobalInternetDNS)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Sub AddUrlLinks(StrUrl As String, StrAUrl As String)
        ' Nothing checks for an existing Url. The lookups return the first matching row, so a
        ' second mapping for the same address can be shadowed.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("Insert INTO URLLinks ( Url, AUrl)VALUES ('" & SqlText(StrUrl) & "','" & SqlText(StrAUrl) & "')", GlobalDeclarations.strGlobalInternetDNS)
    End Sub

    ''' <summary>
    ''' Returns the local page name stored for an exact address match. With no match it builds an
    ''' access-denied page name from the language and the ShowImages setting.
    ''' </summary>
    Public Shared Function GetUrlPath(ByVal strURL As String) As String
        Dim DtUrlLinks As DataTable = GetAllUrlLinks()
        For Each R As DataRow In DtUrlLinks.Rows
            If R(FieldsName.UrlLink) = strURL Then
                Return R(FieldsName.UrlAlternative)
            End If
        Next
        ' Defaults to "ar" unless the language is English, the reverse of the default used in
        ' GetURL and the history lookups.
        Dim strPreLanguage As String = "ar"
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.English Then
            strPreLanguage = "en"
        End If
        ' ShowImages is concatenated without lowercasing here, so English with images off gives
        ' "AccessDenied_en_False.htm".
        Return "AccessDenied_" & strPreLanguage & "_" & objOptions.ShowImages & ".htm"
    End Function

    ''' <summary>
    ''' Turns a local page location back into its real address. It first removes the current
    ''' language's page-folder prefix, in both URL form and path form, leaving for example
    ''' "news_en_true.htm". If no AUrl matches, that stripped name is returned.
    ''' </summary>
    Public Shared Function GetURL(ByVal strLocationName As String) As String
        Dim strPreLanguage As String = "en"
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            strPreLanguage = "ar"
        End If
        Dim str As String = "file:///C:/htmlpages_" & strPreLanguage & "/"

        strLocationName = strLocationName.Replace(str, "")

        strLocationName = strLocationName.Replace("C:\htmlpages_" & strPreLanguage & "\", "")

        Dim DtUrlLinks As DataTable = GetAllUrlLinks()
        For Each R As DataRow In DtUrlLinks.Rows
            If R(FieldsName.UrlAlternative) = strLocationName Then
                Return R(FieldsName.UrlLink)
            End If
        Next
        Return strLocationName
    End Function
    ''' <summary>
    ''' Matches the location against AUrl without stripping any prefix, so callers pass the bare
    ''' page name. An unknown name is returned unchanged.
    ''' </summary>
    Public Shared Function GetUrlTitle(ByVal strLocationName As String) As String
        Dim DtUrlLinks As DataTable = GetAllUrlLinks()
        For Each R As DataRow In DtUrlLinks.Rows
            If R(FieldsName.UrlAlternative) = strLocationName Then
                Return R(FieldsName.UrlLocationName)
            End If
        Next
        Return strLocationName
    End Function
    ''' <summary>
    ''' Compares two page names after removing the current language's _true/_false marker.
    ''' "home_en_true.htm" and "home_en_false.htm" both become "home.htm" and compare equal. The
    ''' comparison uses VB's = on strings.
    ''' </summary>
    Public Shared Function strCompair(ByVal strOne As String, ByVal strTow As String) As Boolean
        Dim strPreLanguage As String = "en"
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
            strPreLanguage = "ar"
        End If
        strOne = strOne.Replace("_" & strPreLanguage & "_true", "")
        strOne = strOne.Replace("_" & strPreLanguage & "_false", "")
        strTow = strTow.Replace("_" & strPreLanguage & "_true", "")
        strTow = strTow.Replace("_" & strPreLanguage & "_false", "")
        If strOne = strTow Then
            Return True
        End If
        Return False
    End Function
#End Region
#Region "Check MoveDistination"
    ''' <summary>
    ''' Result holder for CheckMoveDistination. Because the function only sets it to True and never
    ''' back to False, a True from an earlier call carries into later ones unless the caller resets
    ''' it.
    ''' </summary>
    Public Shared bolFlag As Boolean = False

    ''' <summary>
    ''' Walks favFolders below intMovedFolder and sets bolFlag when intDistinationFolder is found at
    ''' any depth. For 1 → 2 → 5, checking 1 against 5 finds 2, recurses into 2, meets 5 and returns
    ''' True. The destination is not compared with the moved folder itself.
    ''' </summary>
    Public Shared Function CheckMoveDistination(intMovedFolder As Integer, intDistinationFolder As Integer) As Boolean
        Try
            Dim dtChildFolder As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from favFolders where fldParentID=" & intMovedFolder, GlobalDeclarations.strGlobalInternetDNS)

            For Each r As DataRow In dtChildFolder.Rows
                If dtChildFolder.Rows.Count <> 0 Then
                    If (r(0) = intDistinationFolder) Then
                        bolFlag = True
                    End If
                    ' The recursive call's return value is ignored; deeper matches report back
                    ' only through the shared bolFlag.
                    CheckMoveDistination(r(0), intDistinationFolder)
                Else
                    If (r(0) = intDistinationFolder) Then
                        bolFlag = True
                    End If
                End If
            Next
            Return bolFlag
          
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Finds the node whose Tag, compared as text, equals intID. A top-level match ends the search.
    ''' Nested matches come from GetChiledNode, which keeps the last one it sees. With no match a
    ''' new, detached TreeNode is returned rather than Nothing, so callers adding to it see no
    ''' error.
    ''' </summary>
    Public Shared Function GetParentNode(ByVal intID As Integer, ByVal Tree As TreeView) As TreeNode
        Dim reNode As New TreeNode
        For Each N As TreeNode In Tree.Nodes
            If N.GetNodeCount(True) > 0 Then
                If CStr(N.Tag) = CStr(intID) Then
                    reNode = N
                    Exit For
                End If
                GetChiledNode(N, intID, reNode)
            Else
                If CStr(N.Tag) = CStr(intID) Then
                    reNode = N
                    Exit For
                End If
            End If
        Next
        Return reNode
    End Function
    ''' <summary>
    ''' Recursive helper for GetParentNode. It never stops early, so when several nodes share a Tag
    ''' the deepest and latest in order wins through the ByRef reNode.
    ''' </summary>
    Private Shared Sub GetChiledNode(ByVal Nodes As TreeNode, ByVal intID As Integer, ByRef reNode As TreeNode)
        For Each N As TreeNode In Nodes.Nodes
            If N.GetNodeCount(True) > 0 Then
                If CStr(N.Tag) = CStr(intID) Then
                    reNode = N
                End If
                GetChiledNode(N, intID, reNode)
            Else
                If CStr(N.Tag) = CStr(intID) Then
                    reNode = N
                End If
            End If
        Next
    End Sub

#End Region
#Region "Url Titles Functions"
    ''' <summary>
    ''' Maps a search phrase to a fixed address through ordered checks, and the first match wins.
    ''' The exact English checks use ToLower, the regexes allow either case on the first letter, and
    ''' the Arabic phrases are compared exactly. The chosen address is finished by NavigateTitle.
    ''' </summary>
    Public Shared Function NavigateWebTitle(strWordSearch As String) As String
        LastAction = eURLAction.NoAction
        If strWordSearch = "الملكية الفكرية" Then
            Return NavigateTitle("http://search.agcaitc.com/searchintellectualproperty.htm/")
        ElseIf strWordSearch.ToLower = "intellectual property" Then
            Return NavigateTitle("http://search.agcaitc.com/searchintellectualproperty.htm/")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(strWordSearch, "الكلية الدولية *((and)|(And)|\+) *الجامعة الألمانية الأردنية$") Or System.Text.RegularExpressions.Regex.IsMatch(strWordSearch, "الجامعة الألمانية الأردنية *((and)|(And)|\+) *الكلية الدولية$") Then
            Return NavigateTitle("http://search.universitycollege.com/searchuniversitycollege.htm/")
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(strWordSearch.ToLower, "international university *((and)|\+) *college$") Or System.Text.RegularExpressions.Regex.IsMatch(strWordSearch.ToLower, "college *((and)|\+) *international university$") Then
            LastAction = eURLAction.NoAction
            Return NavigateTitle("http://search.agcaitc.com/searchuniversitycollege.htm/")
        ElseIf strWordSearch = "تقنية المعلومات" Then
            Return NavigateTitle("http://search.informationtechnology.com/itskills.htm/")

        ElseIf strWordSearch = "بيانات طلبة الشهادة الدولية" Then
            Return NavigateTitle("http://www.main-internationalcenter.com/home.html/")
        ElseIf strWordSearch = "الأجهزة" Or strWordSearch = "الموسيقى والصور والفيديو" Then
            Return NavigateTitle("http://www.search.quipment.com/")
        ElseIf InStr(strWordSearch, "سيارة") > 0 Or InStr(strWordSearch, "هجينة") > 0 Then
            Return NavigateTitle("http://www.search.hybrid.com/")

        ElseIf strWordSearch.ToLower = "this it diploma program" Then
            Return NavigateTitle("http://search.agcaitc.com/itskills.htm/")

        ElseIf strWordSearch.ToLower = "information about the current candidates" Then
            Return NavigateTitle("http://search.agcaitc.com/itskills.htm/")

        ElseIf strWordSearch.ToLower = "locations" Then
            Return NavigateTitle("http://search.cie.com/locations.htm/")
        ElseIf strWordSearch.ToLower = "locations and manchester" Then
            Return NavigateTitle("http://search.allcie.com/about.htm/")
        ElseIf strWordSearch.ToLower = "financial" Then
            Return NavigateTitle("http://search.financial.com/searchfinancial.htm/")

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(strWordSearch, "[Ff]inancial *((and)|(And)|\+) *[Bb]usiness$") Or System.Text.RegularExpressions.Regex.IsMatch(strWordSearch, "[Bb]usiness *((and)|(And)|\+) *[Ff]inancial$") Then
            Return NavigateTitle("http://search.financial-business.com/searchfinancialbusiness.htm/")

        ElseIf strWordSearch.ToLower = "universities" Then
            Return NavigateTitle("http://search.universities.com/searchuniversities.htm/")

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(strWordSearch, "[Uu]niversity *((and)|(And)|\+) *[Jj]ordan$") Or System.Text.RegularExpressions.Regex.IsMatch(strWordSearch, "[Jj]ordan *((and)|(And)|\+) *[Uu]niversity$") Then
            Return NavigateTitle("http://search.universities.com/searchuniversitiesjordan.htm/")

        ElseIf InStr(strWordSearch, "car") > 0 Or InStr(strWordSearch, "hybrid") > 0 Then
            Return NavigateTitle("http://www.search.hybrid.com/")

        Else
            ' Anything unmatched gets the fixed no-results address.
            Return NavigateTitle("http://search.agcaitc.com/noresults.htm/")
        End If


    End Function


    Public Shared Function NavigateTitle(strAddress As String) As String
        Dim strPreLanguage As String = "ar"
        If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.English Then
            strPreLanguage = "en"
        End If
        If Not strAddress.StartsWith("http://") Then
            strAddress = "http://" & strAddress.Trim
        End If

        ' Both replacements write the same lowercased ShowImages text, and they apply anywhere in
        ' the address, not only in the suffix.
        strAddress = strAddress.Replace("false", objOptions.ShowImages.ToString.ToLower)
        strAddress = strAddress.Replace("true", objOptions.ShowImages.ToString.ToLower)

        If Not strAddress.EndsWith("default_" & strPreLanguage & "_" & objOptions.ShowImages.ToString.ToLower) Then

            If Not strAddress.EndsWith("/") Then
                strAddress &= "/"
            End If

            strAddress &= "default_" & strPreLanguage & "_" & objOptions.ShowImages.ToString.ToLower
        End If

        strAddress = GetUrlPath(strAddress)

        Return strAddress
    End Function

#End Region

#Region "Open in a new Tab"
    Public Shared Function GetNewTabs() As DataTable
        ' Unlike the other readers here there is no Try, so a failing select raises to the caller.
        Dim dtTemp As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from NewTabs", GlobalDeclarations.strGlobalInternetDNS)
        Return dtTemp
    End Function
    Public Shared Sub AddToNewTabs(strHeader As String, strURL As String, intOpNewTab As Integer, intOpOpenNewTab As Integer)
        ' Both option flags are stored as integers, concatenated directly.
        TORVATEC.DataAccessLayer.DBClass.ExecuteNoneQuery("INSERT INTO NewTabs ( NewTabHeader, NewTabUrl, OpNewTab, OpNewOpenTab)" & _
  "VALUES ('" & SqlText(strHeader) & "','" & SqlText(strURL) & "'," & intOpNewTab & "," & intOpOpenNewTab & ")", GlobalDeclarations.strGlobalInternetDNS)
    End Sub
    ''' <summary>
    ''' Same suffix stripping and header prefix match as GetHistoryPageID, applied to NewTabs;
    ''' returns the first column of the first match, or 0 for no match and for any error.
    ''' </summary>
    Public Shared Function GetNewTabPageID(ByVal strLocationName As String) As Integer
        Try
            Dim strPreLanguage As String = "en"
            If GlobalDeclarations.objGlobalCandidate.CAN_Language = Language.Arabic Then
                strPreLanguage = "ar"
            End If
            strLocationName = strLocationName.Replace("_" & strPreLanguage & "_true.htm", "")
            strLocationName = strLocationName.Replace("_" & strPreLanguage & "_false.htm", "")
            Dim tbl_History As DataTable = TORVATEC.DataAccessLayer.DBClass.ExecuteSelect("select * from NewTabs Where NewTabHeader like '" & SqlText(strLocationName) & "' + '%'", GlobalDeclarations.strGlobalInternetDNS)
            If tbl_History.Rows.Count = 0 Then
                Return 0
            End If
            Return tbl_History.Rows(0)(0)
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Every member of the class is Shared, so instances carry no state of their own.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Fills WinForms menus and TreeViews from tables returned by the InternetDB readers.
    ''' </summary>
    Public Class Procedurs
        ''Build Favorites
        Public Shared Sub LoadFavoritesInMenu(mnuFavorites As MenuItem, tblFavorites As DataTable)
            ' Counting down while removing keeps the remaining indexes valid. Items at indexes 0
            ' to 3 stay, and everything after them is removed.
            For i = mnuFavorites.MenuItems.Count - 1 To 4 Step -1
                mnuFavorites.MenuItems.RemoveAt(i)
            Next
            For Each R As DataRow In tblFavorites.Rows
                ' Each favourite becomes a menu item captioned by its header, with its URL kept in
                ' Tag for the click handler to read.
                Dim Mnu As MenuItem = mnuFavorites.MenuItems.Add(R(FieldsName.FavoriteHeader))
                Mnu.Tag = R(FieldsName.FovoriteURL)
            Next
        End Sub
        ''Build Folders
        Public Shared Sub LoadFolders(treeFolders As TreeView, tblFolders As DataTable)
            ' Clears the tree and adds one node per folder, with the folder ID in Tag and image 1.
            ' Rows with parent 0 become roots. Any other row is added under the node GetParentNode
            ' finds, so a parent row must come earlier in the table than its children. Otherwise
            ' the child lands on a detached node and does not appear.
            treeFolders.Nodes.Clear()
            For i = 0 To tblFolders.Rows.Count - 1
                If tblFolders.Rows(i)(FieldsName.FavParentID) = 0 Then
                    Dim N As New TreeNode
                    N = treeFolders.Nodes.Add(tblFolders.Rows(i)(FieldsName.FavFolderName))
                    N.Tag = tblFolders.Rows(i)(FieldsName.FavFolderID)
                    N.ImageIndex = 1
                Else
                    Dim N As New TreeNode
                    N = InternetDB.GetParentNode(CType(tblFolders.Rows(i)(FieldsName.FavParentID), Integer), treeFolders).Nodes.Add(tblFolders.Rows(i)(FieldsName.FavFolderName))
                    N.Tag = tblFolders.Rows(i)(FieldsName.FavFolderID)
                    N.ImageIndex = 1
                End If
            Next
            If Not treeFolders.GetNodeCount(True) Then
                treeFolders.ExpandAll()
            End If

            ' A nonzero node count converts to True, so the first root is selected whenever the
            ' tree has any node.
            If treeFolders.GetNodeCount(True) Then
                treeFolders.SelectedNode = treeFolders.Nodes(0)
            End If
        End Sub

        ''Build Favorites Folders
        Public Shared Sub LoadFoldersIntoMenu(mnuItemFavorites As ToolStripMenuItem, tblFolders As DataTable)
            ' The upper bound is read once. With 10 items, i runs 9 and 10, which removes the two
            ' favourites after the eight fixed items. Rows are read through favHeader and favURL, so
            ' the table passed in must have those columns.
            For i = 9 To mnuItemFavorites.DropDownItems.Count
                mnuItemFavorites.DropDownItems.RemoveAt(mnuItemFavorites.DropDownItems.Count - 1)
            Next
            For Each R As DataRow In tblFolders.Rows
                ' Each favourite gets a menu item with its URL in Tag and the webPage resource
                ' image.
                Dim Mnu As ToolStripMenuItem = mnuItemFavorites.DropDownItems.Add(R(FieldsName.FavoriteHeader))
                Mnu.Tag = R(FieldsName.FovoriteURL)
                Mnu.Image = My.Resources.webPage
            Next
        End Sub

        ''Build Pages
        Public Shared Sub LoadPages(treeFolders As TreeView, tblPages As DataTable)
            ' Does not clear the tree, so it is meant to run after LoadFolders and hangs
            ' favourites under the folder nodes already built. Each page gets image 0.
            For i = 0 To tblPages.Rows.Count - 1
                If tblPages.Rows(i)(FieldsName.FavoriteParentFolder) = 0 Then
                    Dim N As New TreeNode
                    N = treeFolders.Nodes.Add(tblPages.Rows(i)(FieldsName.FavoriteHeader))
                    ' The ID is stored negated, so favourite 7 gets Tag -7. It cannot then match a
                    ' folder's positive ID in GetParentNode, and the sign tells pages from
                    ' folders.
                    N.Tag = -1 * CInt(tblPages.Rows(i)(FieldsName.FavotiteID))
                    N.ImageIndex = 0
                Else
                    Dim N As New TreeNode
                    N = InternetDB.GetParentNode(CType(tblPages.Rows(i)(FieldsName.FavoriteParentFolder), Integer), treeFolders).Nodes.Add(tblPages.Rows(i)(FieldsName.FavoriteHeader))
                    N.Tag = -1 * CInt(tblPages.Rows(i)(FieldsName.FavotiteID))
                    N.ImageIndex = 0

                End If
            Next
            If Not treeFolders.GetNodeCount(True) Then
                treeFolders.ExpandAll()
            End If

            If treeFolders.GetNodeCount(True) Then
                treeFolders.SelectedNode = treeFolders.Nodes(0)
            End If
        End Sub

        ''Build ArchivesPage
        Public Shared Sub LoadArchivePages(treeFolders As TreeView, tblPages As DataTable)
            ' Archive counterpart of LoadPages. It uses the Archives columns, keeps the negated-ID
            ' Tag scheme and relies on the archive folder nodes already being in the tree.
            For i = 0 To tblPages.Rows.Count - 1
                If tblPages.Rows(i)(FieldsName.ArchivesParentFolder) = 0 Then
                    Dim N As New TreeNode
                    N = treeFolders.Nodes.Add(tblPages.Rows(i)(FieldsName.ArchivesHeader))
                    N.Tag = -1 * CInt(tblPages.Rows(i)(FieldsName.ArchivesID))
                    N.ImageIndex = 0
                Else
                    Dim N As New TreeNode
                    N = InternetDB.GetParentNode(CType(tblPages.Rows(i)(FieldsName.ArchivesParentFolder), Integer), treeFolders).Nodes.Add(tblPages.Rows(i)(FieldsName.ArchivesHeader))
                    N.Tag = -1 * CInt(tblPages.Rows(i)(FieldsName.ArchivesID))
                    N.ImageIndex = 0
                End If
            Next
            If Not treeFolders.GetNodeCount(True) Then
                treeFolders.ExpandAll()
            End If

            If treeFolders.GetNodeCount(True) Then
                treeFolders.SelectedNode = treeFolders.Nodes(0)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Each member has an explicit number from 0 to 10, so the numbers stay the same if members are
    ''' reordered.
    ''' </summary>
    Public Enum GetExplorerHeaderFooter
        Empty = 0
        Title = 1
        URL = 2
        PageNumber = 3
        PageNumberOfTotalPages = 4
        TotalPages = 5
        DateShortFormat = 6
        DateLongFormat = 7
        TimeOnly = 8
        Time24hFormat = 9
        Custom = 10
    End Enum

End Class
