-- pfmdb.mdb: the portfolio's trades and account summary (schema for the OleDb stand-in).
CREATE TABLE portfolio (dt DATETIME, script TEXT, vol DOUBLE, rate DOUBLE, tcost DOUBLE);
CREATE TABLE pfinf (deposit DOUBLE, withdraw DOUBLE, netdeposit DOUBLE, interest DOUBLE, accruedcharges DOUBLE, realized DOUBLE, unrealized DOUBLE, equity DOUBLE, ppower DOUBLE, currbalance DOUBLE);
