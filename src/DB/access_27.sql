-- المجامع.accdb (Part_27) as the candidate gets it: no الأكاديميات yet, البرامج to copy into the empty
-- البرنامج التدريبي, سيما still numbered 6 in المجامع, options not set.
CREATE TABLE [البرامج]([رقم البرنامج] INTEGER PRIMARY KEY, [اسم البرنامج] TEXT(50), [المستوى] TEXT(20), [عدد الساعات] INTEGER);
INSERT INTO [البرامج] VALUES (33, 'مهارات الادارة', 'الثاني', 85), (34, 'مهارات التواصل', 'الأول', 60);
CREATE TABLE [البرنامج التدريبي]([رقم البرنامج] INTEGER PRIMARY KEY, [اسم البرنامج] TEXT(50), [المستوى] TEXT(20), [عدد الساعات] INTEGER);
CREATE TABLE [المجامع]([رقم المجمع] INTEGER PRIMARY KEY, [اسم المجمع] TEXT(50));
INSERT INTO [المجامع] VALUES (1, 'أكا'), (2, 'إيما'), (3, 'إيا'), (5, 'سيبا'), (6, 'سيما');
CREATE TABLE [options]([search_enter] BIT, [open_student] TEXT(20));
INSERT INTO [options] VALUES (0, 'نموذج');
