-- eod.mdb: the latest end-of-day data, the companies and their reports (schema for the OleDb stand-in; dates are 'yyyy-MM-dd HH:mm:ss' text).
CREATE TABLE company (cname TEXT, fname TEXT, secid INTEGER, category TEXT, auc REAL, puc REAL, securities REAL, fv REAL, mktlot REAL, lstyr TEXT,
  aeps REAL, eps REAL, lyeps REAL, nav REAL, nocf REAL, npat REAL, mfunitcp REAL, mfmktval REAL, mfcp REAL,
  q1eps REAL, lq1eps REAL, q1end TEXT, hyeps REAL, lhyeps REAL, hyend TEXT, q3eps REAL, lq3eps REAL, q3end TEXT, yend TEXT,
  fcashdiv TEXT, stockdiv TEXT, fdecdt DATETIME, frecdt DATETIME, agm DATETIME, idecdt DATETIME, irecdt DATETIME, icashdiv TEXT,
  rightrecdt DATETIME, rightissue TEXT, spdir REAL, spgovt REAL, spins REAL, spfrgn REAL, sppub REAL);
CREATE TABLE sector (secid INTEGER, bseg TEXT, pelimit REAL);
CREATE TABLE dse (code TEXT, dt DATETIME, op REAL, hp REAL, lp REAL, cp REAL, chp REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE news (code TEXT, dt DATETIME, news TEXT);
CREATE TABLE indexreport (dt DATETIME, gencindex REAL, genindexch REAL, genindexchper REAL, dsicindex REAL, dsiindexch REAL, dsiindexchper REAL, issuesadv REAL, issuesdecl REAL, issuesunch REAL, trd REAL, vol REAL, sval REAL);
CREATE TABLE financialreport (yr TEXT, cname TEXT, coeps REAL, ieoeps REAL, rcoeps REAL, rieoeps REAL, nav REAL, rnav REAL, conpat REAL, ieonpat REAL, cope REAL, ieope REAL, div TEXT, divyield REAL);
CREATE TABLE quarterlyreport (yr TEXT, cname TEXT, q1eps REAL, q2eps REAL, q2epscum REAL, q3eps REAL, q3epscum REAL, q4eps REAL, q4epscum REAL);
CREATE TABLE tascan (code TEXT, sma REAL, rsi REAL, williamsr REAL, cci REAL, mfi REAL, volosc REAL, macd REAL, macdsignal REAL, macdhistogram REAL,
  macdtwo REAL, macdsignaltwo REAL, macdhistogramtwo REAL, stochD REAL, stochK REAL, stochD2 REAL, stochK2 REAL);
CREATE TABLE activation (userid TEXT, activationkey TEXT);
CREATE TABLE webaddress (download TEXT, s1eod TEXT, s1updatealert TEXT, s2eod TEXT, s2updatealert TEXT);
