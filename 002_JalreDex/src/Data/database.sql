-- JalreDex database (SQLite, read through the Jet stand-in in stubs/OleDb.vb).
-- The build runs this script once to make Data/database.mdb beside the program.
-- Column order matters: the program reads rows of SELECT * by position.
-- Numbers with decimals are NUMBER: a value typed with a decimal comma stays as written and is read back in the current culture, as Jet reads it.
-- stitky, the label queue, gets only numbers: REAL, so that every row reads back as a number with decimals.
CREATE TABLE config (cid TEXT COLLATE NOCASE, cval TEXT COLLATE NOCASE);
CREATE TABLE skupiny (ids INTEGER PRIMARY KEY AUTOINCREMENT, popis TEXT COLLATE NOCASE, barva TEXT COLLATE NOCASE);
CREATE TABLE artikly (id INTEGER PRIMARY KEY AUTOINCREMENT, plu TEXT COLLATE NOCASE, intid TEXT COLLATE NOCASE,
  popis TEXT COLLATE NOCASE, stitek TEXT COLLATE NOCASE, eanpref INTEGER, ean TEXT COLLATE NOCASE, cena NUMBER,
  mj TEXT COLLATE NOCASE, koefmj NUMBER, mjz TEXT COLLATE NOCASE, trvanlivost INTEGER, slozeni TEXT COLLATE NOCASE,
  poznamka1 TEXT COLLATE NOCASE, poznamka2 TEXT COLLATE NOCASE, poznamka3 TEXT COLLATE NOCASE, kalib INTEGER,
  kalibhm NUMBER, vbaleni INTEGER, barva TEXT COLLATE NOCASE, ids INTEGER, sarze TEXT COLLATE NOCASE, sarzepevna INTEGER,
  narozeno TEXT COLLATE NOCASE, vykrmeno TEXT COLLATE NOCASE, porazeno TEXT COLLATE NOCASE, atara NUMBER,
  tiskarna TEXT COLLATE NOCASE);
CREATE TABLE stitky (id INTEGER PRIMARY KEY AUTOINCREMENT, datu DATETIME, stitek TEXT COLLATE NOCASE,
  plu TEXT COLLATE NOCASE, eanpref INTEGER, ean TEXT COLLATE NOCASE, popis TEXT COLLATE NOCASE, cena REAL,
  cenaz REAL, mj TEXT COLLATE NOCASE, mjz TEXT COLLATE NOCASE, koefmj REAL, trvanlivost INTEGER, datspot DATETIME,
  hmot REAL, mnoz REAL, slozeni TEXT COLLATE NOCASE, poznamka1 TEXT COLLATE NOCASE, poznamka2 TEXT COLLATE NOCASE,
  poznamka3 TEXT COLLATE NOCASE, tisteno DATETIME, firma TEXT COLLATE NOCASE, ico TEXT COLLATE NOCASE,
  dic TEXT COLLATE NOCASE, zapsano TEXT COLLATE NOCASE, adresa TEXT COLLATE NOCASE, typs INTEGER,
  intid TEXT COLLATE NOCASE, sarze TEXT COLLATE NOCASE, narozeno TEXT COLLATE NOCASE, vykrmeno TEXT COLLATE NOCASE,
  porazeno TEXT COLLATE NOCASE, alibiid TEXT COLLATE NOCASE, alibicrc TEXT COLLATE NOCASE, tiskarna TEXT COLLATE NOCASE);
CREATE TABLE adresar (id INTEGER PRIMARY KEY AUTOINCREMENT, ico TEXT COLLATE NOCASE, dic TEXT COLLATE NOCASE,
  firma TEXT COLLATE NOCASE, adresa TEXT COLLATE NOCASE, typ INTEGER, poznamka TEXT COLLATE NOCASE, platce INTEGER,
  cena INTEGER, sleva INTEGER, konto TEXT COLLATE NOCASE, cisuctu TEXT COLLATE NOCASE, telefon TEXT COLLATE NOCASE,
  telefon2 TEXT COLLATE NOCASE, email TEXT COLLATE NOCASE, dodacia TEXT COLLATE NOCASE);
CREATE TABLE mj (idmj TEXT COLLATE NOCASE PRIMARY KEY, popis TEXT COLLATE NOCASE);
CREATE TABLE vahy (id INTEGER PRIMARY KEY AUTOINCREMENT, popis TEXT COLLATE NOCASE, comport INTEGER, typp INTEGER);
-- First start: manual weight entry (no scale attached), port 1, CAS protocol at 9600 baud.
INSERT INTO config (cid, cval) VALUES ('RVstup', 'A'), ('COMPort', '1'), ('COMSpeed', '9600'), ('Proto', '0'),
  ('CasTime', '250'), ('SortOrder', '0');
