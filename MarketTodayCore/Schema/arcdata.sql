-- arcdata.mdb: the archive of daily prices, news and index reports (schema for the OleDb stand-in). dse, news and indexreport
-- take eod's rows by INSERT ... SELECT *, and scandse takes eod's dse rows the same way, so their layouts match eod.sql's.
CREATE TABLE dse (code TEXT, dt DATETIME, op DOUBLE, hp DOUBLE, lp DOUBLE, cp DOUBLE, chp DOUBLE, trd DOUBLE, vol DOUBLE, sval DOUBLE);
CREATE TABLE scandse (code TEXT, dt DATETIME, op DOUBLE, hp DOUBLE, lp DOUBLE, cp DOUBLE, chp DOUBLE, trd DOUBLE, vol DOUBLE, sval DOUBLE);
CREATE TABLE news (code TEXT, dt DATETIME, news TEXT);
CREATE TABLE indexreport (dt DATETIME, gencindex DOUBLE, genindexch DOUBLE, genindexchper DOUBLE, dsicindex DOUBLE, dsiindexch DOUBLE, dsiindexchper DOUBLE, issuesadv DOUBLE, issuesdecl DOUBLE, issuesunch DOUBLE, trd DOUBLE, vol DOUBLE, sval DOUBLE);
CREATE TABLE sector (secid INTEGER, bseg TEXT, pelimit DOUBLE);
