-- Seed rows of the local exam database: one centre, the exams (1-8 level 1, listed; 9-16 level 2), the parts of
-- the Part_<id> classes with their files, questions and sub-questions, IT questions and the typing parts.
INSERT INTO EVVENIX_Centers VALUES(1, 'Demo Centre', 'المركز التجريبي', '127.0.0.1');

INSERT INTO EVVENIX_ExamsInfo SELECT column1 + 8 * l, column2, column3, column4, column5, column6, l + 1
FROM (VALUES (1, 'Access', 'أكسس', 70, 45, 3), (2, 'Excel', 'إكسل', 70, 45, 3), (3, 'Internet', 'الإنترنت', 70, 30, 2),
  (4, 'IT', 'تقنية المعلومات', 70, 30, 5), (5, 'PowerPoint', 'باوربوينت', 70, 45, 3), (6, 'Typing', 'الطباعة', 25, 15, 2),
  (7, 'Windows', 'ويندوز', 70, 30, 3), (8, 'Word', 'وورد', 70, 45, 3)), (SELECT 0 l UNION SELECT 1);

-- Parts: (id, exam, language 1 Arabic / 2 English, level). The Internet parts sit under exam 11 (PopulateParts
-- reads exam 3 as 11); both typing parts are Arabic (PopulateParts sets it), level 1 the Arabic text, 2 the English.
INSERT INTO EVVENIX_ExamsParts2013 SELECT *, 1, 1, 1 FROM (VALUES (1, 8, 1, 1), (4, 8, 1, 1), (7, 8, 1, 1),
  (123, 8, 2, 1), (126, 8, 2, 1), (129, 8, 2, 1), (10, 5, 1, 1), (13, 5, 1, 1), (16, 5, 1, 1), (104, 5, 2, 1), (107, 5, 2, 1),
  (110, 5, 2, 1), (18, 2, 1, 1), (21, 2, 1, 1), (24, 2, 1, 1), (85, 2, 2, 1), (88, 2, 2, 1), (91, 2, 2, 1), (27, 1, 1, 1),
  (31, 1, 1, 1), (34, 1, 1, 1), (94, 1, 2, 1), (98, 1, 2, 1), (101, 1, 2, 1), (42, 11, 1, 1), (45, 11, 1, 1), (117, 11, 2, 1),
  (120, 11, 2, 1), (131, 6, 1, 1), (132, 6, 1, 2), (133, 14, 1, 1), (134, 14, 1, 2));

-- Files: (part, folder, name); A = the Arabic exam folder, E = the English one (the ArabicFolderPath and
-- EnglishFolderPath settings), T = the temp folder; "[Temp]" stands for the user's temp folder.
-- For a typing part the first file is the text to copy, the second the answer document.
INSERT INTO EVVENIX_ExamsFiles2013(tefl_texp_id_ExamsParts2013, tefl_fileName, tefl_filePath) SELECT column1, column3,
  CASE column2 WHEN 'A' THEN '[Temp]الشهادة الدولية\' WHEN 'E' THEN '[Temp]evvenix\' ELSE '[Temp]\' END || column3
FROM (VALUES (1, 'A', 'اعتماد الشهادة الدولية.docx'), (4, 'A', 'عالم التقنية.docx'), (7, 'A', 'التعاون المشترك.docx'),
  (123, 'E', 'international certificate.docx'), (126, 'E', 'technology world.docx'), (129, 'E', 'joint cooperation.docx'),
  (10, 'A', 'شركة النخيل للخدمات.pptx'), (13, 'A', 'مؤسسة النخبة للاستشارات.pptx'), (16, 'A', 'معلومات حول الامتحان.pptx'),
  (16, 'A', 'شهادة المثال في مهارات تقنية المعلومات.pptx'), (104, 'E', 'Fabrikam Language Services.pptx'),
  (107, 'E', 'Contoso Intellectual Proprty.pptx'), (110, 'E', 'About the Exam.pptx'),
  (110, 'E', 'Fabrikam International Certificate in Information Technology.pptx'), (18, 'A', 'المشتريات.xlsx'),
  (18, 'A', 'الموظفين.xlsx'), (21, 'A', 'المخازن.xlsx'), (24, 'A', 'مهارات الابداع.xlsx'), (85, 'E', 'Employees.xlsx'),
  (85, 'E', 'Purchases.xlsx'), (88, 'E', 'Warehouses.xlsx'), (91, 'E', 'Innovation Skills.xlsx'), (27, 'A', 'المجامع.accdb'),
  (31, 'A', 'الطلاب.accdb'), (34, 'A', 'الترجمة.accdb'), (94, 'E', 'Societies.accdb'), (98, 'E', 'Students.accdb'),
  (101, 'E', 'Translation.accdb'), (42, 'T', '04000101.accdb'), (117, 'T', '04000101.accdb'), (45, 'T', '04010105.accdb'),
  (45, 'A', 'المجمع العربي.docx'), (120, 'T', '04000102.accdb'), (120, 'E', 'Arab Society.docx'),
  (131, 'A', 'نص الطباعة العربية.docx'), (131, 'A', 'إجابة الطباعة العربية.docx'), (132, 'E', 'English Typing Text.docx'),
  (132, 'E', 'English Typing Answer.docx'), (133, 'A', 'نص الطباعة العربية.docx'), (133, 'A', 'إجابة الطباعة العربية.docx'),
  (134, 'E', 'English Typing Text.docx'), (134, 'E', 'English Typing Answer.docx'));

-- Sub-questions: (question = part id, first id, last id, awarded). The ids each Part class awards share its 100
-- marks in whole numbers; ids it only reports (w = 0) carry 0.
WITH RECURSIVE r(q, lo, hi, w) AS (VALUES (1, 1, 8, 1), (4, 32, 37, 1), (7, 63, 68, 1), (10, 91, 97, 1), (13, 120, 124, 1),
  (16, 143, 148, 1), (18, 159, 165, 1), (21, 198, 212, 1), (24, 244, 253, 1), (27, 282, 283, 1), (27, 284, 287, 1),
  (27, 288, 291, 1), (27, 294, 294, 1), (31, 332, 335, 1), (31, 336, 342, 1), (34, 371, 372, 1), (34, 373, 377, 1),
  (34, 378, 381, 1), (42, 513, 517, 1), (45, 544, 549, 1), (85, 1050, 1056, 1), (88, 1089, 1103, 1), (91, 1135, 1144, 1),
  (94, 1173, 1174, 1), (94, 1175, 1178, 1), (94, 1179, 1183, 1), (98, 1223, 1226, 1), (98, 1227, 1233, 1),
  (101, 1262, 1263, 1), (101, 1264, 1268, 1), (101, 1269, 1272, 1), (104, 1297, 1303, 1), (107, 1326, 1330, 1),
  (110, 1349, 1354, 1), (117, 1472, 1476, 1), (120, 1503, 1508, 1), (123, 1536, 1543, 1), (126, 1567, 1572, 1),
  (129, 1598, 1603, 1)),
s(q, id, hi, w) AS (SELECT * FROM r UNION ALL SELECT q, id + 1, hi, w FROM s WHERE id < hi)
INSERT INTO EVVENIX_ExamsSubQuestions2013 SELECT id, char(96 + row_number() OVER o), 'Task ' || char(96 + row_number() OVER o),
  w * (100 / sum(w) OVER p + iif(id = min(iif(w, id, NULL)) OVER p, 100 % sum(w) OVER p, 0)),
  '{\rtf1 Task ' || char(96 + row_number() OVER o) || ' was not done as asked.}', q, '' FROM s
WINDOW p AS (PARTITION BY q), o AS (PARTITION BY q ORDER BY id);
INSERT INTO EVVENIX_ExamsQuestions2013 SELECT DISTINCT q, q FROM (SELECT tesq_texq_id_ExamsQuestions2013 q FROM EVVENIX_ExamsSubQuestions2013);

-- IT questions: (id, language, question, answers A-D, the right one).
INSERT INTO EVVENIX_ExamsITQuestions2013 VALUES
  (1, 1, 'أي من الأجهزة التالية يستخدم لإدخال النصوص إلى الحاسوب؟', 'لوحة المفاتيح', 'الشاشة', 'الطابعة', 'السماعة', 'A'),
  (2, 1, 'ما معنى الاختصار RAM؟', 'ذاكرة القراءة فقط', 'ذاكرة الوصول العشوائي', 'القرص الصلب', 'المعالج', 'B'),
  (3, 1, 'أي مما يلي نظام تشغيل؟', 'معالج النصوص وورد', 'ويندوز', 'برنامج الجداول إكسل', 'محرك البحث', 'B'),
  (4, 1, 'الكيلوبايت الواحد يساوي:', '100 بايت', '1000 بت', '1024 بايت', '1024 ميجابايت', 'C'),
  (5, 1, 'أي مما يلي يحمي الحاسوب من الفيروسات؟', 'جدول بيانات', 'متصفح الإنترنت', 'برنامج مكافحة الفيروسات', 'معالج النصوص', 'C'),
  (6, 2, 'Which device is used to type text into a computer?', 'Keyboard.', 'Monitor.', 'Printer.', 'Speaker.', 'A'),
  (7, 2, 'What does RAM stand for?', 'Read Access Memory.', 'Random Access Memory.', 'Run All Memory.', 'Rapid Action Module.', 'B'),
  (8, 2, 'Which of these is an operating system?', 'A word processor.', 'Windows.', 'A spreadsheet.', 'A search engine.', 'B'),
  (9, 2, 'One kilobyte equals:', '100 bytes.', '1000 bits.', '1024 bytes.', '1024 megabytes.', 'C'),
  (10, 2, 'Which of these protects a computer against viruses?', 'A spreadsheet.', 'A web browser.', 'An antivirus program.', 'A word processor.', 'C');
