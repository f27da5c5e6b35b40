-- The Internet simulator's database (04000101.accdb, a SQLite file), for both languages. Types bit and int
-- come out as Boolean and Int32; History dates are the culture's text as InternetDB writes them. URLLinks maps
-- each address (as NavigateTitle builds it) to its local page in htmlpages_ar or htmlpages_en.
CREATE TABLE favFolders(fldID INTEGER PRIMARY KEY, fldName nvarchar, fldParentID int);
CREATE TABLE favorites(favID INTEGER PRIMARY KEY, favHeader nvarchar, favURL nvarchar, favParentFolder int);
CREATE TABLE ArchFolders(fldID INTEGER PRIMARY KEY, fldName nvarchar, fldParentID int);
CREATE TABLE Archives(archID INTEGER PRIMARY KEY, archHeader nvarchar, archURL nvarchar, archParentFolder int);
CREATE TABLE QueArchives(archID INTEGER PRIMARY KEY, archHeader nvarchar, archURL nvarchar, archParentFolder int);
CREATE TABLE History(hisID INTEGER PRIMARY KEY, hisHeader nvarchar, hisURL nvarchar, hisLastDate nvarchar,
  hisVisited int, hisRefresh int DEFAULT 0);
CREATE TABLE PrintedPages(prtID INTEGER PRIMARY KEY, prtHeader nvarchar, prtFooter nvarchar, hisID int, prtHoizental bit,
  prtNumberOfCopies int, prtPrintToFile bit, prtPageRange int, prtPageRangePrinted nvarchar,
  prtPrintAllLinkedDocuments bit, prtPrintTableOfLinks bit, prtCollateCopies bit);
CREATE TABLE InternetOptions(optID INTEGER PRIMARY KEY, optHomePage nvarchar, optShowImages bit, optStatusBar bit,
  optPopUpBlocker bit, optDefaultBrowser bit, nudHistoryPageDays int, nudHistoryDiskSpace int,
  rdHistoryTemporaryInternetFiles int, trackbarInternetSecurity int, trackbarIntraInternetSecurity int,
  trackbarTrustedSitesSecurity int, trackbarRestrictedSitesSecurity int, optSecurityLevelEnableProtectedMode bit,
  optIntraNetSecurityEnableProtectedMode bit, optTrustedSecurityEnableProtectedMode bit,
  optRestrictedSecurityEnableProtectedMode bit, optFavoritesShow bit);
CREATE TABLE PageSetup(pagID INTEGER PRIMARY KEY, pagHeader nvarchar, pagTail nvarchar, pagHorizantal bit,
  pagTopMargins int, pagButtomMargins int, pagRightMargins int, pagLeftMargins int, pagPrintBackground bit,
  pagEnableShrink bit, pagHeader1 int, pagHeader2 int, pagHeader3 int, pagTail1 int, pagTail2 int, pagTail3 int);
CREATE TABLE ExplorerHeaderFooter(hfID int PRIMARY KEY, hfName nvarchar);
CREATE TABLE URLAction(pac_id INTEGER PRIMARY KEY, pac_his_id int, pac_action int);
CREATE TABLE SearchHistory(schID INTEGER PRIMARY KEY, schWord nvarchar);
CREATE TABLE URLLinks(urlID INTEGER PRIMARY KEY, Url nvarchar, AUrl nvarchar, urlLocationName nvarchar);
CREATE TABLE NewTabs(NewTabID INTEGER PRIMARY KEY, NewTabHeader nvarchar, NewTabUrl nvarchar, OpNewTab int, OpNewOpenTab int);
CREATE TABLE TrustedRestrictedSites(trus_rest_ID INTEGER PRIMARY KEY, trus_rest_sites_address nvarchar, trus_rest_type bit,
  trus_rest_require_server_verification bit);

INSERT INTO InternetOptions VALUES(1, 'http://www.home.example/', 1, 1, 1, 0, 20, 250, 2, 2, 1, 0, 4, 1, 0, 0, 1, 1);
-- Header: title, page number of total pages; footer: URL, short date (ExplorerHeaderFooter ids).
INSERT INTO PageSetup VALUES(1, '&w&bPage &p of &P', '&u&b&d', 0, 75, 75, 75, 75, 0, 1, 1, 0, 4, 2, 0, 6);
INSERT INTO ExplorerHeaderFooter VALUES(0, '-Empty-'), (1, 'Title'), (2, 'URL'), (3, 'Page #'), (4, 'Page # of total pages'),
  (5, 'Total pages'), (6, 'Date in short format'), (7, 'Date in long format'), (8, 'Time'), (9, 'Time in 24-hour format'),
  (10, 'Custom...');
INSERT INTO URLLinks(Url, AUrl, urlLocationName) VALUES
  ('http://www.home.example/default_ar_true', 'home_ar_true.htm', 'الصفحة الرئيسية'),
  ('http://www.society.example/default_ar_true', 'society_ar_true.htm', 'الجمعية'),
  ('http://www.society.example/solneren/default_ar_true', 'solneren_ar_true.htm', 'سولنرين'),
  ('http://www.akms.example/default_ar_true', 'akms_ar_true.htm', 'أكمس'),
  ('http://www.home.example/default_en_true', 'home_en_true.htm', 'Home'),
  ('http://www.portal.example/default_en_true', 'portal_en_true.htm', 'Portal'),
  ('http://www.portal.example/tag-academies/default_en_true', 'tag-academies_en_true.htm', 'Academies'),
  ('http://www.akms.example/default_en_true', 'akms_en_true.htm', 'AKMS');
INSERT INTO favFolders VALUES(1, 'Links', 0);
INSERT INTO favorites VALUES(1, 'Home', 'http://www.home.example/default_en_true', 1),
  (2, 'الصفحة الرئيسية', 'http://www.home.example/default_ar_true', 1);
INSERT INTO ArchFolders VALUES(1, 'Last Week', 0), (2, 'Today', 0);
INSERT INTO Archives VALUES(1, 'Home', 'http://www.home.example/default_en_true', 1),
  (2, 'الصفحة الرئيسية', 'http://www.home.example/default_ar_true', 1), (3, 'AKMS', 'http://www.akms.example/default_en_true', 2),
  (4, 'أكمس', 'http://www.akms.example/default_ar_true', 2);
