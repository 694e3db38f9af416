-- Opaque panels, in the user archive anitU.db and in the project file (there ID is the window's ID).
-- pannelli: descr, spess [m], massaSup [kg/m2], U [W/m2K], area [m2], orient (heat flow 0 horizontal, 1 up, 2 down).
CREATE TABLE IF NOT EXISTS pannelli (ID INTEGER PRIMARY KEY, descr TEXT, spess DOUBLE, massaSup DOUBLE, U DOUBLE,
 area DOUBLE DEFAULT 0, orient INTEGER DEFAULT 0);
-- pannelliMat: the layers, nr 1.. from outside; IDmat/norma the material's ID and source; as in materiali:
-- spess [m], rho [kg/m3], lambda [W/mK], R [m2K/W], c [J/kgK], mu [-] (-1 variable), vent 0/1/2 (air layers); bUte 1 user material.
CREATE TABLE IF NOT EXISTS pannelliMat (ID INTEGER, nr INTEGER, cat TEXT, IDmat INTEGER, norma TEXT, descr TEXT,
 spess DOUBLE, rho DOUBLE, lambda DOUBLE, R DOUBLE, c DOUBLE, mu DOUBLE, vent INTEGER DEFAULT 0, bUte INTEGER DEFAULT 0);
-- Dynamic characteristics of the user's materials (row nr of materiali ID): dynamic stiffness s' [MN/m3].
CREATE TABLE IF NOT EXISTS materialiDina (ID INTEGER, nr INTEGER DEFAULT 0, rigDin DOUBLE);
