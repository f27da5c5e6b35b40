-- Seed rows of the Arabic Outlook database (04010105.accdb), after outlook_schema.sql. Part_45 grades
-- messages 33 (read), 34 (replied to info@academy.example and forwarded to certificate@org.example),
-- 35 (read) and a message sent to the default address of contact 33.
INSERT INTO folders(fld_ID, fld_Name, fld_Parent, fld_img) VALUES (2, 'Outlook', 0, 0), (3, 'مجلدات محليه', 0, 0),
  (4, 'علبة الوارد', 2, 2), (5, 'علبة الصادر', 2, 3), (6, 'العناصر المرسلة', 2, 4), (7, 'العناصر المحذوفة', 2, 5),
  (8, 'المسودات', 2, 6), (9, 'بريد إلكتروني غير هام', 2, 7), (12, 'مجلدات البحث', 2, 0);
INSERT INTO messages(msgID, msgFrom, msgTo, msgSubject, msgBody, msgRead, msgAttachment, msgRecieved, msgSent, msgSize, msgFolder) VALUES
  (29, 'offers@shop.example', 'trainee@mail.example', 'عروض خاصة', 'اربح جائزة كبرى الآن!', 0, NULL, '2015-02-26 07:40:00', '2015-02-26 07:39:00', '2 KB', 9),
  (30, 'manager@org.example', 'trainee@mail.example', 'جدول اجتماعات الأسبوع', 'مرفق جدول اجتماعات هذا الأسبوع.', 1, NULL, '2015-03-01 08:15:00', '2015-03-01 08:14:00', '3 KB', 4),
  (31, 'trainee@mail.example', 'manager@org.example', 'تقرير الدورة', 'أرسل إليكم تقرير الدورة التدريبية.', 1, NULL, '2015-03-01 10:05:00', '2015-03-01 10:05:00', '2 KB', 6),
  (32, 'trainee@mail.example', 'hr@org.example', 'طلب إجازة', 'أرجو الموافقة على إجازتي يوم الخميس.', 1, NULL, '2015-03-01 11:20:00', NULL, '1 KB', 8),
  (33, 'news@academy.example', 'trainee@mail.example', 'نشرة المجمع الشهرية', 'نضع بين أيديكم نشرة المجمع لهذا الشهر.', 0, NULL, '2015-03-02 09:00:00', '2015-03-02 08:58:00', '4 KB', 4),
  (34, 'info@academy.example', 'trainee@mail.example', 'طلب السيرة الذاتية', 'نرجو إرسال السيرة الذاتية للأستاذ سعيد لاستكمال ملف الترشيح.', 0, NULL, '2015-03-02 10:30:00', '2015-03-02 10:29:00', '2 KB', 4),
  (35, 'asem@academy.example', 'trainee@mail.example', 'استفسار عن المجمع العربي', 'أرجو تزويدي بمعلومات عن المجمع العربي وبرامجه.', 0, NULL, '2015-03-02 12:45:00', '2015-03-02 12:44:00', '2 KB', 4);
INSERT INTO cfolders VALUES (1, 'جهات الاتصال', 0), (2, 'جهات الاتصال المقترحة', 0);
INSERT INTO cgroups VALUES (1, 'فريق المجمع', 1);
INSERT INTO contacts(cnt_id, cnt_FirstName, cnt_middleName, cnt_LastName, cnt_Title, cnt_Company, cnt_JobTitle, cnt_HomePhon, cnt_HomeMobile, cnt_homeFax, cnt_FolderID, cnt_GroupID) VALUES
  (31, 'سعيد', '', 'الخطيب', 'الأستاذ', 'المجمع العربي', 'مدرب', '065550101', '0795550101', '', 1, 0),
  (32, 'عاصم', '', 'النجار', 'الأستاذ', 'المجمع العربي', 'منسق البرامج', '065550102', '0795550102', '', 1, 1),
  (33, 'ليلى', '', 'منصور', 'السيدة', 'المنظمة', 'مساعدة المدير', '065550103', '0795550103', '065550104', 1, 0);
INSERT INTO emails(eml_cnt_id, eml_Email, eml_Default) VALUES (31, 'saeed@academy.example', 1), (32, 'asem@academy.example', 1),
  (33, 'laila@home.example', 0), (33, 'assistant@org.example', 1);
INSERT INTO tips VALUES (1, 'اسحب الرسالة إلى مجلد لنقلها إليه.');
INSERT INTO notes VALUES (1, 'تسليم تقرير الدورة يوم الخميس', '2015-03-01 09:00:00', 'Sun 01/03/2015 9:00 AM'),
  (2, 'الاتصال بالأستاذ عاصم', '2015-03-02 13:10:00', 'Mon 02/03/2015 13:10 PM');
INSERT INTO tasks VALUES (1, 'إعداد عرض المجمع', '2015-03-01 00:00:00', '2015-03-05 00:00:00', 2, '2015-03-01 00:00:00', NULL),
  (2, 'مراجعة السيرة الذاتية', '2015-03-02 00:00:00', '2015-03-04 00:00:00', 1, '2015-03-02 00:00:00', NULL);
INSERT INTO appointments VALUES (1, 'زيارة المجمع', 'المبنى الرئيسي', '2015-03-03 00:00:00', '2015-03-03 00:00:00', '10:00 ص', '11:00 ص');
INSERT INTO meetings VALUES (1, 'اجتماع الفريق', 'قاعة الاجتماعات', 'asem@academy.example', '2015-03-04 00:00:00',
  '2015-03-04 00:00:00', '12:00 م', '1:00 م', 'مناقشة خطة عمل المجمع.', 0, 0);
