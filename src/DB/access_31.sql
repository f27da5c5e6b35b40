-- الطلاب.accdb (Part_31) as the candidate gets it: الطلاب of the old design, امتحانات المجمع not yet corrected,
-- امتحانات مستقبلية without the new rows, no المشاركين الجدد, no form شهادات صادرة. MSysForms lists the forms
-- (see stubs/Office/Access.vb).
CREATE TABLE [الطلاب]([رقم الطالب] INTEGER PRIMARY KEY, [اسم الطالب] TEXT, [تاريخ الميلاد] TEXT(20), [الهاتف] INTEGER, [مسجل] TEXT(5));
INSERT INTO [الطلاب] VALUES (1, 'أحمد علي', '2001-03-04', 791234567, 'نعم'), (2, 'سارة محمد', '2002-07-15', 792345678, 'لا'),
  (3, 'خالد يوسف', '2000-11-20', 793456789, 'نعم');
CREATE TABLE [امتحانات المجمع]([رمز الدورة] TEXT(10), [اسم الدورة] TEXT(50), [التاريخ] DATETIME, [المكان] TEXT(50));
INSERT INTO [امتحانات المجمع] VALUES ('001', 'مقدمة الحاسوب', '2024-05-02 09:00:00', 'القاعة الأولى'),
  ('002', 'أساسيات المحاسبة', '2024-05-03 09:00:00', 'مبنى الأكاديميات'), ('003', 'مهارات العرض', '2024-05-04 09:00:00', 'القاعة الثانية'),
  ('004', 'إكسل متقدم', '2024-05-05 09:00:00', 'مبنى الأكاديميات'), ('005', 'قواعد البيانات', '2024-05-06 09:00:00', 'القاعة الأولى');
CREATE TABLE [امتحانات مستقبلية]([المكان] TEXT(30), [المدرب] TEXT(30), [اليوم] INTEGER, [المقاعد] INTEGER);
INSERT INTO [امتحانات مستقبلية] VALUES ('الطابق الثاني', 'مدرب لغات', 3, 10);
CREATE TABLE [الشهادات]([رقم الشهادة] INTEGER PRIMARY KEY, [رقم الطالب] INTEGER, [تاريخ الإصدار] DATETIME);
INSERT INTO [الشهادات] VALUES (1, 1, '2024-04-01 00:00:00'), (2, 3, '2024-04-08 00:00:00');
CREATE TABLE MSysForms(Name TEXT(64) PRIMARY KEY, RecordSource MEMO, IsLoaded BIT);
INSERT INTO MSysForms VALUES ('الطلاب', 'الطلاب', 0);
