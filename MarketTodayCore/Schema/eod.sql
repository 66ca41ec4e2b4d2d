-- eod.mdb: the latest end-of-day data, the companies and their reports (schema for the OleDb stand-in; dates are 'yyyy-MM-dd HH:mm:ss' text).
CREATE TABLE company (cname TEXT, fname TEXT, secid INTEGER, category TEXT, auc DOUBLE, puc DOUBLE, securities DOUBLE, fv DOUBLE, mktlot DOUBLE, lstyr TEXT,
  aeps DOUBLE, eps DOUBLE, lyeps DOUBLE, nav DOUBLE, nocf DOUBLE, npat DOUBLE, mfunitcp DOUBLE, mfmktval DOUBLE, mfcp DOUBLE,
  q1eps DOUBLE, lq1eps DOUBLE, q1end TEXT, hyeps DOUBLE, lhyeps DOUBLE, hyend TEXT, q3eps DOUBLE, lq3eps DOUBLE, q3end TEXT, yend TEXT,
  fcashdiv TEXT, stockdiv TEXT, fdecdt DATETIME, frecdt DATETIME, agm DATETIME, idecdt DATETIME, irecdt DATETIME, icashdiv TEXT,
  rightrecdt DATETIME, rightissue TEXT, spdir DOUBLE, spgovt DOUBLE, spins DOUBLE, spfrgn DOUBLE, sppub DOUBLE);
CREATE TABLE sector (secid INTEGER, bseg TEXT, pelimit DOUBLE);
CREATE TABLE dse (code TEXT, dt DATETIME, op DOUBLE, hp DOUBLE, lp DOUBLE, cp DOUBLE, chp DOUBLE, trd DOUBLE, vol DOUBLE, sval DOUBLE);
CREATE TABLE news (code TEXT, dt DATETIME, news TEXT);
CREATE TABLE indexreport (dt DATETIME, gencindex DOUBLE, genindexch DOUBLE, genindexchper DOUBLE, dsicindex DOUBLE, dsiindexch DOUBLE, dsiindexchper DOUBLE, issuesadv DOUBLE, issuesdecl DOUBLE, issuesunch DOUBLE, trd DOUBLE, vol DOUBLE, sval DOUBLE);
CREATE TABLE financialreport (yr TEXT, cname TEXT, coeps DOUBLE, ieoeps DOUBLE, rcoeps DOUBLE, rieoeps DOUBLE, nav DOUBLE, rnav DOUBLE, conpat DOUBLE, ieonpat DOUBLE, cope DOUBLE, ieope DOUBLE, div TEXT, divyield DOUBLE);
CREATE TABLE quarterlyreport (yr TEXT, cname TEXT, q1eps DOUBLE, q2eps DOUBLE, q2epscum DOUBLE, q3eps DOUBLE, q3epscum DOUBLE, q4eps DOUBLE, q4epscum DOUBLE);
CREATE TABLE tascan (code TEXT, sma DOUBLE, rsi DOUBLE, williamsr DOUBLE, cci DOUBLE, mfi DOUBLE, volosc DOUBLE, macd DOUBLE, macdsignal DOUBLE, macdhistogram DOUBLE,
  macdtwo DOUBLE, macdsignaltwo DOUBLE, macdhistogramtwo DOUBLE, stochD DOUBLE, stochK DOUBLE, stochD2 DOUBLE, stochK2 DOUBLE);
CREATE TABLE annualreport (cname TEXT, cpic BLOB);
CREATE TABLE activation (userid TEXT, activationkey TEXT);
CREATE TABLE webaddress (download TEXT, s1eod TEXT, s1updatealert TEXT, s2eod TEXT, s2updatealert TEXT);
