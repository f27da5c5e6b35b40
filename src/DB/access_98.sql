-- Students.accdb (Part_98) as the candidate gets it: Students of the old design, AKMS Exams not yet corrected,
-- Future Exams without the new rows, no New Participants, no form Issued Certificates. MSysForms lists the forms
-- (see stubs/Office/Access.vb).
CREATE TABLE [Students]([Student ID] INTEGER PRIMARY KEY, [Student Name] TEXT, [Birth Date] TEXT(20), [Phone] INTEGER, [Registered] TEXT(5));
INSERT INTO [Students] VALUES (1, 'Ahmad Ali', '2001-03-04', 791234567, 'Yes'), (2, 'Sara Mohammad', '2002-07-15', 792345678, 'No'),
  (3, 'Khaled Yousef', '2000-11-20', 793456789, 'Yes');
CREATE TABLE [AKMS Exams]([Course Code] TEXT(10), [Course Name] TEXT(50), [Exam Date] DATETIME, [Location] TEXT(50));
INSERT INTO [AKMS Exams] VALUES ('001', 'Computer Basics', '2024-05-02 09:00:00', 'first hall'),
  ('002', 'Accounting Basics', '2024-05-03 09:00:00', 'academies building'), ('003', 'Presentation Skills', '2024-05-04 09:00:00', 'second hall'),
  ('004', 'Excel Advanced', '2024-05-05 09:00:00', 'academies building'), ('005', 'Databases', '2024-05-06 09:00:00', 'first hall');
CREATE TABLE [Future Exams]([Location] TEXT(30), [Trainer] TEXT(30), [Day] INTEGER, [Seats] INTEGER);
INSERT INTO [Future Exams] VALUES ('Third floor', 'Language trainer', 3, 10);
CREATE TABLE [Certificates]([Certificate ID] INTEGER PRIMARY KEY, [Student ID] INTEGER, [Issue Date] DATETIME);
INSERT INTO [Certificates] VALUES (1, 1, '2024-04-01 00:00:00'), (2, 3, '2024-04-08 00:00:00');
CREATE TABLE MSysForms(Name TEXT(64) PRIMARY KEY, RecordSource MEMO, IsLoaded BIT);
INSERT INTO MSysForms VALUES ('Students', 'Students', 0);
