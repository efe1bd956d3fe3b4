-- Schema of the ES bank file, Banco\2026_<TIPO_EXAM>_<rank>_<branch>.accdb (ESPECIALIDAD).
-- Tables read with Select * keep their columns in the order the code reads them by position.
CREATE TABLE "0_Actualizado_Bco" (Id_Actualizado INTEGER PRIMARY KEY, Fecha_ESPECIALIDAD DATETIME);
CREATE TABLE "Bco_ESPECIALIDAD" (Id INTEGER PRIMARY KEY, Id_Tpreg INTEGER, Id_Libro INTEGER, Pregunta TEXT,
  AlternativaA TEXT, AlternativaB TEXT, AlternativaC TEXT, AlternativaD TEXT, AlternativaE TEXT,
  Respuesta TEXT, Ref TEXT, OBS TEXT, Nivel INTEGER DEFAULT 0, Titulo TEXT, TDesc TEXT,
  Cap TEXT, Secc TEXT, Parr TEXT, Pag TEXT, NumPreg INTEGER);
CREATE TABLE "1_Asig_ESPECIALIDAD" (Id INTEGER PRIMARY KEY, Nombre TEXT);
-- Book tables: one a book, named by the book code of the questions (Titulo) with ".", "-" and
-- " " turned into "_" (GetFormatCodigoReglamento). RB = 1 marks the rows the study screen shows.
CREATE TABLE "ME_001" (Id INTEGER PRIMARY KEY, Id_Parr TEXT, RB INTEGER, Cap TEXT, Secc TEXT,
  Parr TEXT, Detalle TEXT, Figura TEXT);
