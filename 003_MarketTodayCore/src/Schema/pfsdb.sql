-- pfsdb.mdb: portfolio scripts and display settings (schema for the OleDb stand-in).
CREATE TABLE pfscripts (scripts TEXT);
CREATE TABLE multiscripts (mscript1 TEXT, mscript2 TEXT, mscript3 TEXT, mscript4 TEXT, mscript5 TEXT, mscript6 TEXT);
CREATE TABLE options (dt DATETIME, fv INTEGER, mp INTEGER, q1eps INTEGER, hyeps INTEGER, q3eps INTEGER, yeps INTEGER, ape INTEGER, pe INTEGER,
  nav INTEGER, nocf INTEGER, securities INTEGER, sppub INTEGER, spdir INTEGER, spins INTEGER, auc INTEGER, puc INTEGER, scriptbox INTEGER);
