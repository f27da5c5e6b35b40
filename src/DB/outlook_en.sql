-- Seed rows of the English Outlook database (04000102.accdb), after outlook_schema.sql. Part_120 grades
-- messages 33 (read), 34 (replied to info@academy.example and forwarded to certificate@org.example),
-- 35 (read) and a message sent to the default address of contact 33.
INSERT INTO folders(fld_ID, fld_Name, fld_Parent, fld_img) VALUES (2, 'Outlook', 0, 0), (3, 'Local Folders', 0, 0),
  (4, 'Inbox', 2, 2), (5, 'Outbox', 2, 3), (6, 'Sent Items', 2, 4), (7, 'Deleted Items', 2, 5),
  (8, 'Drafts', 2, 6), (9, 'Junk-Email', 2, 7), (12, 'Search Folders', 2, 0);
INSERT INTO messages(msgID, msgFrom, msgTo, msgSubject, msgBody, msgRead, msgAttachment, msgRecieved, msgSent, msgSize, msgFolder) VALUES
  (29, 'offers@shop.example', 'trainee@mail.example', 'Special offers', 'Win a big prize now!', 0, NULL, '2015-02-26 07:40:00', '2015-02-26 07:39:00', '2 KB', 9),
  (30, 'manager@org.example', 'trainee@mail.example', 'Meetings this week', 'Please find this week''s meetings schedule.', 1, NULL, '2015-03-01 08:15:00', '2015-03-01 08:14:00', '3 KB', 4),
  (31, 'trainee@mail.example', 'manager@org.example', 'Course report', 'I am sending you the training course report.', 1, NULL, '2015-03-01 10:05:00', '2015-03-01 10:05:00', '2 KB', 6),
  (32, 'trainee@mail.example', 'hr@org.example', 'Leave request', 'Please approve my leave on Thursday.', 1, NULL, '2015-03-01 11:20:00', NULL, '1 KB', 8),
  (33, 'news@academy.example', 'trainee@mail.example', 'Academy monthly newsletter', 'Here is the academy newsletter for this month.', 0, NULL, '2015-03-02 09:00:00', '2015-03-02 08:58:00', '4 KB', 4),
  (34, 'info@academy.example', 'trainee@mail.example', 'C.V. request', 'Please send us the C.V. of Mr. Saeed to complete the nomination file.', 0, NULL, '2015-03-02 10:30:00', '2015-03-02 10:29:00', '2 KB', 4),
  (35, 'asem@academy.example', 'trainee@mail.example', 'About the Arab Society', 'Please send me information about the Arab Society and its programmes.', 0, NULL, '2015-03-02 12:45:00', '2015-03-02 12:44:00', '2 KB', 4);
INSERT INTO cfolders VALUES (1, 'Contacts', 0), (2, 'Suggested Contacts', 0);
INSERT INTO cgroups VALUES (1, 'Society team', 1);
INSERT INTO contacts(cnt_id, cnt_FirstName, cnt_middleName, cnt_LastName, cnt_Title, cnt_Company, cnt_JobTitle, cnt_HomePhon, cnt_HomeMobile, cnt_homeFax, cnt_FolderID, cnt_GroupID) VALUES
  (31, 'Saeed', '', 'Khatib', 'Mr.', 'Arab Society', 'Trainer', '065550101', '0795550101', '', 1, 0),
  (32, 'Asem', '', 'Najjar', 'Mr.', 'Arab Society', 'Programme coordinator', '065550102', '0795550102', '', 1, 1),
  (33, 'Laila', '', 'Mansour', 'Mrs.', 'The Organization', 'Assistant manager', '065550103', '0795550103', '065550104', 1, 0);
INSERT INTO emails(eml_cnt_id, eml_Email, eml_Default) VALUES (31, 'saeed@academy.example', 1), (32, 'asem@academy.example', 1),
  (33, 'laila@home.example', 0), (33, 'assistant@org.example', 1);
INSERT INTO tips VALUES (1, 'Drag a message to a folder to move it there.');
INSERT INTO notes VALUES (1, 'Hand in the course report on Thursday', '2015-03-01 09:00:00', 'Sun 01/03/2015 9:00 AM'),
  (2, 'Call Mr. Asem', '2015-03-02 13:10:00', 'Mon 02/03/2015 13:10 PM');
INSERT INTO tasks VALUES (1, 'Prepare the society presentation', '2015-03-01 00:00:00', '2015-03-05 00:00:00', 2, '2015-03-01 00:00:00', NULL),
  (2, 'Review the C.V.', '2015-03-02 00:00:00', '2015-03-04 00:00:00', 1, '2015-03-02 00:00:00', NULL);
INSERT INTO appointments VALUES (1, 'Society visit', 'Main building', '2015-03-03 00:00:00', '2015-03-03 00:00:00', '10:00 AM', '11:00 AM');
INSERT INTO meetings VALUES (1, 'Team meeting', 'Meeting room', 'asem@academy.example', '2015-03-04 00:00:00',
  '2015-03-04 00:00:00', '12:00 PM', '1:00 PM', 'Discuss the society''s work plan.', 0, 0);
