-- Schema of the central database tkw2002.mdb (an SQLite file; the DAO stand-in opens it).
-- The data directory holds tkw2002.mdb and one database per tournament (schema toernooi.sql).
-- The tournament list is the table toernooien: a tournament's database is the file named in its
-- column databasenaam, in the same data directory (e.g. 'toernooi1.mdb').
-- Dates are stored as text 'yyyy-MM-dd HH:mm:ss' (as Mono.Data.Sqlite writes a Date);
-- yes/no columns as 0/1 (BIT). Make a data directory (Debian package sqlite3):
--   mkdir -p data && sqlite3 data/tkw2002.mdb < tkw2002.sql && sqlite3 data/toernooi1.mdb < toernooi.sql
CREATE TABLE toernooien (
  toernooiid INT PRIMARY KEY,
  naam TEXT,
  start DATETIME,
  finale DATETIME,
  databasenaam TEXT,
  -- poomsae forms held in the tournament; Setup lists a tournament when one of them is set
  toernooivorm_siv BIT NOT NULL DEFAULT 0,
  toernooivorm_spv BIT NOT NULL DEFAULT 0,
  toernooivorm_ssv BIT NOT NULL DEFAULT 0,
  toernooivorm_fiv BIT NOT NULL DEFAULT 0,
  toernooivorm_fpv BIT NOT NULL DEFAULT 0,
  toernooivorm_ftv BIT NOT NULL DEFAULT 0,
  toernooivorm_sdv BIT NOT NULL DEFAULT 0,
  toernooivorm_shv BIT NOT NULL DEFAULT 0,
  toernooivorm_sfv BIT NOT NULL DEFAULT 0
);
