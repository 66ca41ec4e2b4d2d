-- pfsdb.mdb: portfolio scripts and display settings (schema for the OleDb stand-in). options and multiscripts are
-- one-row settings tables that the forms only update and read: they start with that row (no columns shown, no scripts).
CREATE TABLE pfscripts (scripts TEXT);
CREATE TABLE multiscripts (mscript1 TEXT, mscript2 TEXT, mscript3 TEXT, mscript4 TEXT, mscript5 TEXT, mscript6 TEXT);
CREATE TABLE options (dt DATETIME, fv INTEGER, mp INTEGER, q1eps INTEGER, hyeps INTEGER, q3eps INTEGER, yeps INTEGER, ape INTEGER, pe INTEGER,
  nav INTEGER, nocf INTEGER, securities INTEGER, sppub INTEGER, spdir INTEGER, spins INTEGER, auc INTEGER, puc INTEGER, scriptbox INTEGER);
INSERT INTO multiscripts VALUES ('', '', '', '', '', '');
INSERT INTO options VALUES ('2000-01-01 00:00:00', 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
