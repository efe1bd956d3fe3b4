-- Schema of the IR bank file, Banco\2026_<TIPO_EXAM>_<rank>_IR.accdb (INGLÉS, RRGG, the exam
-- date, the subjects of each rank, the simulated exam and the abbreviations). Tables read with
-- Select * keep their columns in the order the code reads them by position.
CREATE TABLE "0_Actualizado_Bco" (Id_Actualizado INTEGER PRIMARY KEY, Fecha_RRGG DATETIME, Fecha_INGLES DATETIME);
CREATE TABLE T_Examen_Datos (Id_Examen_Datos INTEGER PRIMARY KEY, Fecha_Examen DATETIME, CuentaRegresiva INTEGER);
CREATE TABLE xT_Cand_Exam_Asig (Id INTEGER PRIMARY KEY, Candidato TEXT, T_Exam TEXT, Asig TEXT,
  Cant_preg INTEGER, Coef REAL, Detalle TEXT);
CREATE TABLE "Bco_INGLÉS" (Id INTEGER PRIMARY KEY, Id_Tpreg INTEGER, Id_Libro INTEGER, Pregunta TEXT,
  AlternativaA TEXT, AlternativaB TEXT, AlternativaC TEXT, AlternativaD TEXT, AlternativaE TEXT,
  Respuesta TEXT, Ref TEXT, OBS TEXT, Nivel INTEGER DEFAULT 0, Titulo TEXT, TDesc TEXT,
  Cap TEXT, Secc TEXT, Parr TEXT, Pag TEXT, NumPreg INTEGER);
CREATE TABLE "1_Asig_INGLÉS" (Id INTEGER PRIMARY KEY, Nombre TEXT);
CREATE TABLE "Bco_RRGG" (Id INTEGER PRIMARY KEY, Id_Tpreg INTEGER, Id_Libro INTEGER, Pregunta TEXT,
  AlternativaA TEXT, AlternativaB TEXT, AlternativaC TEXT, AlternativaD TEXT, AlternativaE TEXT,
  Respuesta TEXT, Ref TEXT, OBS TEXT, Nivel INTEGER DEFAULT 0, Titulo TEXT, TDesc TEXT,
  Cap TEXT, Secc TEXT, Parr TEXT, Pag TEXT, NumPreg INTEGER);
CREATE TABLE "1_Asig_RRGG" (Id INTEGER PRIMARY KEY, Nombre TEXT);
CREATE TABLE zExam (Id INTEGER PRIMARY KEY AUTOINCREMENT, Id_BookReg INTEGER, Pregunta TEXT,
  AlternativaA TEXT, AlternativaB TEXT, AlternativaC TEXT, AlternativaD TEXT, AlternativaE TEXT,
  Respuesta TEXT, RespuestaUsuario TEXT, Marca TEXT, Puntaje TEXT, OBS TEXT);
CREATE TABLE zAbreviaturas (Id INTEGER PRIMARY KEY, Palabra TEXT, Abrev TEXT, Reglamento TEXT, Obs TEXT);
-- Book tables: one a book, named by the book code of the questions (Titulo) with ".", "-" and
-- " " turned into "_" (GetFormatCodigoReglamento). RB = 1 marks the rows the study screen shows.
CREATE TABLE "RE_001" (Id INTEGER PRIMARY KEY, Id_Parr TEXT, RB INTEGER, Cap TEXT, Secc TEXT,
  Parr TEXT, Detalle TEXT, Figura TEXT);
