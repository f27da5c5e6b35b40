-- الترجمة.accdb (Part_34) as the candidate gets it: ترجمة عربية still so named (to become ترجمة انجليزية; it
-- gives each translation code its amount), ترجمات حالية with the amounts out of order, الأعمال and ترجمة قديمة
-- not emptied, مشاريع الترجمة with the two kinds swapped.
CREATE TABLE [ترجمات حالية]([رمز الترجمة] INTEGER PRIMARY KEY, [اللغة] TEXT(30), [عدد الصفحات] INTEGER, [المبلغ] CURRENCY);
INSERT INTO [ترجمات حالية] VALUES (1, 'الإنجليزية', 10, 60), (2, 'الفرنسية', 12, 150), (3, 'الألمانية', 6, 200), (4, 'الإسبانية', 8, 90), (5, 'التركية', 4, 120);
CREATE TABLE [ترجمة عربية]([رمز الترجمة] INTEGER PRIMARY KEY, [اللغة] TEXT(30), [عدد الصفحات] INTEGER, [المبلغ] CURRENCY);
INSERT INTO [ترجمة عربية] VALUES (1, 'الإنجليزية', 10, 150), (2, 'الفرنسية', 12, 200), (3, 'الألمانية', 6, 90), (4, 'الإسبانية', 8, 120), (5, 'التركية', 4, 60);
CREATE TABLE [أعمال للترجمة]([رقم العمل] INTEGER PRIMARY KEY, [العمل] TEXT(50), [مطلوب] BIT);
INSERT INTO [أعمال للترجمة] VALUES (1, 'عقد توريد', 1), (2, 'شهادة خبرة', 1);
CREATE TABLE [الأعمال]([رقم العمل] INTEGER PRIMARY KEY, [العمل] TEXT(50), [مطلوب] BIT);
INSERT INTO [الأعمال] VALUES (1, 'مسودة قديمة', 0), (2, 'نسخة مكررة', 0), (3, 'ملاحظات', 0);
CREATE TABLE [مشاريع الترجمة]([رقم المشروع] INTEGER PRIMARY KEY, [رقم العميل] INTEGER, [المترجم] TEXT(30), [نوع الترجمة] TEXT(30));
INSERT INTO [مشاريع الترجمة] VALUES (11, 551, 'علي', 'ترجمة مواقع'), (12, 552, 'محمد', 'ترجمة مستندات'), (13, 553, 'سعيد', 'ترجمات فورية');
CREATE TABLE [ترجمة قديمة]([رقم الترجمة] INTEGER PRIMARY KEY, [الوثيقة] TEXT(50));
INSERT INTO [ترجمة قديمة] VALUES (1, 'دليل 2010'), (2, 'عقد 2011');
