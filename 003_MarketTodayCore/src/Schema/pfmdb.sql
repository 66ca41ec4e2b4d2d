-- pfmdb.mdb: the portfolio's trades and account summary (schema for the OleDb stand-in).
CREATE TABLE portfolio (dt DATETIME, script TEXT, vol REAL, rate REAL, tcost REAL);
CREATE TABLE pfinf (deposit REAL, withdraw REAL, netdeposit REAL, interest REAL, accruedcharges REAL, realized REAL, unrealized REAL, equity REAL, ppower REAL, currbalance REAL);
