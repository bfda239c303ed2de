-- Schema of a tournament database (an SQLite file; the DAO stand-in opens it). Its file name is
-- in toernooien.databasenaam of the central tkw2002.mdb (schema tkw2002.sql), in the same data
-- directory. Dates are stored as text 'yyyy-MM-dd HH:mm:ss' (as Mono.Data.Sqlite writes a Date);
-- yes/no columns as 0/1 (BIT). A table-type recordset's Index names the column it seeks on.
-- Column names that the forms' joins leave unqualified appear in one table only.
-- Make a data directory (Debian package sqlite3):
--   mkdir -p data && sqlite3 data/tkw2002.mdb < tkw2002.sql && sqlite3 data/toernooi1.mdb < toernooi.sql
-- Each elimination category <dln> also has its bracket table, made as the category is drawn:
--   CREATE TABLE [schemadata-<dln>] (rondenummer INT, aantal_partijen INT);

-- The tournament's own record: days, courts, category groups (two-digit age category codes).
CREATE TABLE toernooiTKW (
  start DATETIME, finale DATETIME, banen INT DEFAULT 0,
  stijl_catgroep1 TEXT, stijl_catgroep2 TEXT, stijl_catgroep3 TEXT, stijl_catgroep4 TEXT
);

CREATE TABLE leeftijdcategorien (
  id INT PRIMARY KEY, omschrijving TEXT, poomsaetype INT DEFAULT 0
);

-- One row per category (pool); poomsaetype 0 cut-off, 1 elimination, 2 cut-off then elimination.
-- gewenstebaan..4 are the courts of the parts A to D, partijen1..4 their counts.
CREATE TABLE poule_indeling (
  pouledln TEXT PRIMARY KEY, fullname TEXT, toernooivorm INT DEFAULT 0,
  leeftijdcategorie INT DEFAULT 0, poomsaetype INT DEFAULT 0, startdatum DATETIME,
  categorystart TEXT, laatstebaan INT DEFAULT 0, aantal_deelnemers INT DEFAULT 0,
  gewenstebaan INT DEFAULT 0, gewenstebaan2 INT DEFAULT 0, gewenstebaan3 INT DEFAULT 0, gewenstebaan4 INT DEFAULT 0,
  partijen1 INT DEFAULT 0, partijen2 INT DEFAULT 0, partijen3 INT DEFAULT 0, partijen4 INT DEFAULT 0,
  afgedruktR1 BIT NOT NULL DEFAULT 0, afgedruktR2 BIT NOT NULL DEFAULT 0, afgedruktR3 BIT NOT NULL DEFAULT 0,
  afgedruktR4 BIT NOT NULL DEFAULT 0, afgedruktR5 BIT NOT NULL DEFAULT 0
);

-- One row per entry (competitor, pair or team) of a category, round and subround.
CREATE TABLE poomsaeresults (
  id INT PRIMARY KEY, toernooivorm INT DEFAULT 0, dln TEXT, ronde INT DEFAULT 0, subronde INT DEFAULT 0,
  split TEXT, team INT DEFAULT 0, startvolgorde INT DEFAULT 0,
  deelnemer1 INT DEFAULT 0, deelnemer2 INT DEFAULT 0, deelnemer3 INT DEFAULT 0, deelnemer4 INT DEFAULT 0, deelnemer5 INT DEFAULT 0,
  vereniging TEXT, vereniging2 TEXT, vereniging3 TEXT, vereniging4 TEXT, vereniging5 TEXT,
  totaaloverall DOUBLE DEFAULT 0, totaalaverage DOUBLE DEFAULT 0,
  totaaltechniekaverage DOUBLE DEFAULT 0, totaalpresentatieaverage DOUBLE DEFAULT 0,
  ranking INT DEFAULT 0, rankingoffset INT DEFAULT 0,
  NoParticipation BIT NOT NULL DEFAULT 0, diskwalificatie BIT NOT NULL DEFAULT 0
);

CREATE TABLE PoomsaeResults_elimination (
  id INT PRIMARY KEY, totaaloverall DOUBLE DEFAULT 0, totaalaverage DOUBLE DEFAULT 0,
  totaaltechniekaverage DOUBLE DEFAULT 0, totaalpresentatieaverage DOUBLE DEFAULT 0, ranking INT DEFAULT 0,
  numberforms INT DEFAULT 1, totaalronde_tech DOUBLE DEFAULT 0, totaalronde_pres DOUBLE DEFAULT 0,
  totaalronde_tech_vorm2 DOUBLE DEFAULT 0, totaalronde_pres_vorm2 DOUBLE DEFAULT 0
);

-- The elimination fights: speeltijd is the two-digit court prefix and the fight code ('02A07');
-- categorie the category group (1 to 4); uitslag stays empty until the fight is decided.
CREATE TABLE ToernooiIndex (
  volgnummer INT PRIMARY KEY, dln TEXT, ronde INT DEFAULT 0, toernooivorm INT DEFAULT 0, categorie TEXT,
  speeldatum DATETIME, speelveld INT DEFAULT 0, speelpartij INT DEFAULT 0, speeltijd TEXT, partijstart TEXT,
  rondenaam TEXT, notitie TEXT, subvolgnummer INT DEFAULT 0, blokkade INT DEFAULT 0, uitslag TEXT,
  speler1 INT DEFAULT 0, speler2 INT DEFAULT 0, poomsaeresultsid1 INT DEFAULT 0, poomsaeresultsid2 INT DEFAULT 0
);

CREATE TABLE Toernooideelnemers (
  startnummer INT PRIMARY KEY, naam_in_toernooi TEXT, verenigingsnummer INT DEFAULT 0,
  gewichtsklasse INT DEFAULT 0, gewichtok BIT NOT NULL DEFAULT 0
);

CREATE TABLE foto_deelnemers (
  startnummer INT PRIMARY KEY, fotonaam TEXT, fotodata BLOB
);

CREATE TABLE verenigingen (
  verenigingsnummer INT PRIMARY KEY, naam TEXT, landcode TEXT
);

-- afkorting is the country code of the flag.
CREATE TABLE landen (
  landcode TEXT PRIMARY KEY, landnaam TEXT, afkorting TEXT
);

CREATE TABLE speelklasse (
  speelklasseid INT PRIMARY KEY
);
