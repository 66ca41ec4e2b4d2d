-- strdb.mdb: daily prices of 1998 to 2008, one table a year, laid out as dse (schema for the OleDb stand-in).
CREATE TABLE dse1998 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse1999 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2000 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2001 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2002 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2003 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2004 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2005 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2006 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2007 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE dse2008 (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
