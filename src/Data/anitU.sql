-- User archive anitU.db: created from this script when missing (one run, so every table IF NOT EXISTS).
-- provDato: 'UTE' the user's own data, 'AZIENDA' a manufacturer's. Units as in the library database.
CREATE TABLE IF NOT EXISTS vetri (ID INTEGER PRIMARY KEY, provDato TEXT, descr TEXT, spess DOUBLE, tau DOUBLE,
 rho DOUBLE, lambda DOUBLE, epsInt DOUBLE, epsEst DOUBLE);
-- One material can have several rows: nr 0 is the material, nr > 0 its dynamic data.
CREATE TABLE IF NOT EXISTS materiali (ID INTEGER, cat TEXT, azienda TEXT, nr INTEGER DEFAULT 0, descr TEXT,
 spess DOUBLE DEFAULT 0, rho DOUBLE, lambda DOUBLE, R DOUBLE DEFAULT 0, c DOUBLE, mu DOUBLE, vent INTEGER DEFAULT 0);
CREATE TABLE IF NOT EXISTS finestre (ID INTEGER PRIMARY KEY, descr TEXT, area DOUBLE, U DOUBLE, tipo INTEGER,
 opa INTEGER, Lw DOUBLE, Hw DOUBLE, Lg DOUBLE, Hg DOUBLE, Hg2 DOUBLE);
