-- The local exam database (DB\Demo_DB.sdf, a SQLite file). Column types are SQL CE names so the
-- DataTables come out typed: int -> Int32, bigint/INTEGER -> Int64, float -> Double, bit -> Boolean.
CREATE TABLE EVVENIX_Centers(tcnt_id int PRIMARY KEY, tcnt_name nvarchar, tcnt_nameAr nvarchar, tcnt_ip nvarchar);
CREATE TABLE EVVENIX_ExamKeys(tkey_key nvarchar PRIMARY KEY, tkey_textAR ntext, tkey_textEN ntext);
CREATE TABLE EVVENIX_ExamsInfo(texi_id int PRIMARY KEY, texi_nameEN nvarchar, texi_nameAR nvarchar, texi_passMark int,
  texi_DurationInMinutes int, texi_numberOfParts int, texi_tcri_id_CertificatesInfo int);
CREATE TABLE EVVENIX_ExamsParts2013(texp_id bigint PRIMARY KEY, texp_texi_id_examsInfo int, texp_clng_id_Languages int,
  texp_aol_id_partLevelId int, texp_is7 bit, texp_is8_1 bit, texp_is10 bit);
CREATE TABLE EVVENIX_ExamsFiles2013(tefl_id INTEGER PRIMARY KEY, tefl_texp_id_ExamsParts2013 bigint, tefl_fileName nvarchar, tefl_filePath nvarchar);
CREATE TABLE EVVENIX_ExamsQuestions2013(texq_id bigint PRIMARY KEY, texq_texp_id_ExamsParts2013 bigint);
CREATE TABLE EVVENIX_ExamsSubQuestions2013(tesq_id bigint PRIMARY KEY, tesq_character nchar, tesq_description ntext, tesq_mark float,
  tesq_errorDescription nvarchar, tesq_texq_id_ExamsQuestions2013 bigint, tesq_MetaData nvarchar);
CREATE TABLE EVVENIX_ExamsITQuestions2013(teiq_id bigint PRIMARY KEY, teiq_lang_id int, teiq_question nvarchar,
  teiq_answerA nvarchar, teiq_answerB nvarchar, teiq_answerC nvarchar, teiq_answerD nvarchar, teiq_correctAnswer nchar);
CREATE TABLE EVVENIX_ExamHistoty(texh_id INTEGER PRIMARY KEY, texh_candID bigint, texh_date datetime, texh_mark float,
  texh_timePassed int, texh_exam_id int, texh_part_id bigint, texh_isFinished bit);
CREATE TABLE Que_Sub_Question(qsq_id bigint PRIMARY KEY, qsq_description ntext);
