-- arcdata.mdb: the archive of daily prices, news and index reports (schema for the OleDb stand-in). dse, news and indexreport
-- take eod's rows by INSERT ... SELECT *, and scandse takes eod's dse rows the same way, so their layouts match eod.sql's.
CREATE TABLE dse (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE scandse (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE news (code TEXT, dt DATETIME, news TEXT);
CREATE TABLE indexreport (dt DATETIME, gencindex REAL, genindexch REAL, genindexchper REAL, dsicindex REAL, dsiindexch REAL, dsiindexchper REAL, issuesadv REAL, issuesdecl REAL, issuesunch REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE sector (secid INTEGER, bseg TEXT, pelimit REAL);
