-- The Outlook simulators' database (Arabic 04010105.accdb, English 04000102.accdb, each a SQLite file):
-- this schema, then outlook_ar.sql or outlook_en.sql. Types bit, int and datetime come out as Boolean,
-- Int32 and DateTime; dates are written 'yyyy-MM-dd HH:mm:ss'. Mail folders 2 and 3 are the roots, 4 Inbox,
-- 5 Outbox, 6 Sent Items, 7 Deleted Items, 8 Drafts, 9 Junk e-mail, 12 Search Folders.
CREATE TABLE folders(fld_ID INTEGER PRIMARY KEY, fld_Name nvarchar, fld_Parent int, fld_img int, fld_Search bit DEFAULT 0);
CREATE TABLE messages(msgID INTEGER PRIMARY KEY, msgFrom nvarchar, msgTo nvarchar, msgSubject nvarchar, msgBody ntext,
  msgRead bit DEFAULT 0, msgfollowup_ID int DEFAULT 1, msgProirity nvarchar, msgAttachment ntext, msfFalg nvarchar,
  msgRecieved datetime, msgAccount nvarchar DEFAULT 'trainee@mail.example', msgSize nvarchar, msgSent datetime,
  msgWatchIgnor nvarchar, msgFolder int, msgIsReplayed bit DEFAULT 0, msgIsForwarded bit DEFAULT 0,
  msgPrinted bit DEFAULT 0, msgColor nvarchar);
CREATE TABLE cfolders(fld_id INTEGER PRIMARY KEY, fld_name nvarchar, fld_parent_id int);
CREATE TABLE cgroups(grp_id INTEGER PRIMARY KEY, grp_name nvarchar, grp_fld_id int);
CREATE TABLE contacts(cnt_id INTEGER PRIMARY KEY, cnt_FirstName nvarchar, cnt_middleName nvarchar, cnt_LastName nvarchar,
  cnt_Title nvarchar, cnt_SubSequent nvarchar, cnt_NickName nvarchar, cnt_Company nvarchar, cnt_JobTitle nvarchar,
  cnt_Notes ntext, cnt_HomeStreet nvarchar, cnt_HomePhon nvarchar, cnt_homeFax nvarchar, cnt_HomeMobile nvarchar,
  cnt_BusinessPhone nvarchar, cnt_BusinessWebPage nvarchar, cnt_HomeWebPage nvarchar, cnt_ShowWebPageAs nvarchar,
  cnt_IM nvarchar, cnt_Spouse nvarchar, cnt_Birthday datetime, cnt_Anniversary datetime, cnt_Departmant nvarchar,
  cnt_Office nvarchar, cnt_JobDetail nvarchar, cnt_ManagerName nvarchar, cnt_AssistantManagerName nvarchar,
  cnt_TitleDetail nvarchar, cnt_SubsequentDetail nvarchar, cnt_FolderID int DEFAULT 1, cnt_GroupID int DEFAULT 0);
CREATE TABLE emails(eml_id INTEGER PRIMARY KEY, eml_cnt_id int, eml_Email nvarchar, eml_Default bit DEFAULT 0);
CREATE TABLE options(opt_ID int PRIMARY KEY, opt_Notes_View int, opt_Tasks_View int, opt_ShowAsConversation bit);
CREATE TABLE tips(tip_ID INTEGER PRIMARY KEY, tip_Text ntext);
CREATE TABLE notes(Note_ID INTEGER PRIMARY KEY, Note_Text ntext, Note_Date datetime, Note_StrDate nvarchar);
CREATE TABLE taskstatus(Status_ID int PRIMARY KEY, Status_Name nvarchar, Status_NameAr nvarchar);
CREATE TABLE tasks(Task_ID INTEGER PRIMARY KEY, Task_Subject nvarchar, Task_StartDate datetime, Task_DueDate datetime,
  Task_StatusID int DEFAULT 1, Task_ModifiedDate datetime, Task_CompletedDate datetime);
CREATE TABLE appointments(app_ID INTEGER PRIMARY KEY, app_Subject nvarchar, app_Location nvarchar, app_StartDate datetime,
  app_EndDate datetime, app_StartTime nvarchar, app_EndTime nvarchar);
CREATE TABLE meetings(meet_ID INTEGER PRIMARY KEY, meet_Subject nvarchar, meet_Location nvarchar, meet_To nvarchar,
  meet_StartDate datetime, meet_EndDate datetime, meet_StartTime nvarchar, meet_EndTime nvarchar, meet_Message ntext,
  meet_State int DEFAULT 0, meet_High_Importance int DEFAULT 0);
INSERT INTO options VALUES(0, 0, 0, 0);
INSERT INTO taskstatus VALUES(1, 'Not Started', 'لم تبدأ'), (2, 'In Progress', 'قيد التنفيذ'), (3, 'Completed', 'مكتملة'),
  (4, 'Waiting on someone else', 'في انتظار شخص آخر'), (5, 'Deferred', 'مؤجلة');
