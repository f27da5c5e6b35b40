-- Translation.accdb (Part_101) as the candidate gets it: Arabic Translation still so named (to become English
-- Translation; it gives each translation code its amount), In Progress Translations with the amounts out of
-- order, Work with 3 rows not required among its 12, Old Translations not emptied, Translation Projects with the
-- two kinds swapped.
CREATE TABLE [In Progress Translations]([Code] INTEGER PRIMARY KEY, [Language] TEXT(30), [Pages] INTEGER, [Amount] CURRENCY);
INSERT INTO [In Progress Translations] VALUES (1, 'English', 10, 60), (2, 'French', 12, 150), (3, 'German', 6, 200), (4, 'Spanish', 8, 90), (5, 'Turkish', 4, 120);
CREATE TABLE [Arabic Translation]([Code] INTEGER PRIMARY KEY, [Language] TEXT(30), [Pages] INTEGER, [Amount] CURRENCY);
INSERT INTO [Arabic Translation] VALUES (1, 'English', 10, 150), (2, 'French', 12, 200), (3, 'German', 6, 90), (4, 'Spanish', 8, 120), (5, 'Turkish', 4, 60);
CREATE TABLE [Translation Work]([Work ID] INTEGER PRIMARY KEY, [Work] TEXT(50), [Required] BIT);
INSERT INTO [Translation Work] VALUES (1, 'Supply contract', 1), (2, 'Experience certificate', 1);
CREATE TABLE [Work]([Work ID] INTEGER PRIMARY KEY, [Work] TEXT(50), [Required] BIT);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 12) INSERT INTO [Work] SELECT i, 'Document ' || i, i % 4 > 0 FROM n;
CREATE TABLE [Translation Projects]([Project ID] INTEGER PRIMARY KEY, [Client ID] INTEGER, [Translator] TEXT(30), [Kind] TEXT(30));
INSERT INTO [Translation Projects] VALUES (11, 551, 'Ali', 'Website translation'), (12, 552, 'Mohammad', 'Written translation'), (13, 553, 'Saed', 'Simultaneous translation');
CREATE TABLE [Old Translations]([Translation ID] INTEGER PRIMARY KEY, [Document] TEXT(50));
INSERT INTO [Old Translations] VALUES (1, 'Guide 2010'), (2, 'Contract 2011');
