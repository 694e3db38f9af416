-- Windows saved in the user archive anitU.db (table finestre, key = archive ID): their opaque panels have tables of
-- their own (pannelli is the panel archive), same columns as pannelli/pannelliMat. Project files carry them unused.
CREATE TABLE IF NOT EXISTS finPannelli (ID INTEGER PRIMARY KEY, descr TEXT, spess DOUBLE, massaSup DOUBLE, U DOUBLE,
 area DOUBLE DEFAULT 0, orient INTEGER DEFAULT 0);
CREATE TABLE IF NOT EXISTS finPannelliMat (ID INTEGER, nr INTEGER, cat TEXT, IDmat INTEGER, norma TEXT, descr TEXT,
 spess DOUBLE, rho DOUBLE, lambda DOUBLE, R DOUBLE, c DOUBLE, mu DOUBLE, vent INTEGER DEFAULT 0, bUte INTEGER DEFAULT 0);
