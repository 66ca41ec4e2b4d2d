-- pediadb.mdb: the market encyclopedia's entries; the picture stays the second column, which fmtpedia reads by position (schema for the OleDb stand-in).
CREATE TABLE pedia (cid INTEGER, cpic BLOB, ccat TEXT, csubcat TEXT, cdesc TEXT);
