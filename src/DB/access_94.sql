-- Societies.accdb (Part_94) as the candidate gets it: no Academies yet, Programs to copy into the empty
-- Training Program, CIMA still numbered 6 in Societies, options not set.
CREATE TABLE [Programs]([Program ID] INTEGER PRIMARY KEY, [Program Name] TEXT(50), [Level] TEXT(20), [Hours] INTEGER);
INSERT INTO [Programs] VALUES (33, 'Managerial Skills', 'Second', 85), (34, 'Communication Skills', 'First', 60);
CREATE TABLE [Training Program]([Program ID] INTEGER PRIMARY KEY, [Program Name] TEXT(50), [Level] TEXT(20), [Hours] INTEGER);
CREATE TABLE [Societies]([Society ID] INTEGER PRIMARY KEY, [Society Name] TEXT(50));
INSERT INTO [Societies] VALUES (1, 'ACCA'), (2, 'IMA'), (3, 'IIA'), (5, 'AICPA'), (6, 'CIMA');
CREATE TABLE [options]([search_enter] BIT, [open_student] TEXT(20));
INSERT INTO [options] VALUES (0, 'Forms');
