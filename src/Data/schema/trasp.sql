-- Glazing of a window (project file, key = window ID) or of the user archive (key = archive ID).
-- finTrasp holds the columns the program reads (FrmApriVet: ID, descr, nrVetri, Ug, g); finTraspCalc the tilt,
-- the calculated/typed flags and the glazed area; finTraspVetri the panes and finTraspGas the gaps (nr from outside).
CREATE TABLE IF NOT EXISTS finTrasp (ID INTEGER PRIMARY KEY, descr TEXT, nrVetri INTEGER, Ug DOUBLE, g DOUBLE);
CREATE TABLE IF NOT EXISTS finTraspCalc (ID INTEGER PRIMARY KEY, bCalcU INTEGER, bCalcG INTEGER, incl DOUBLE, area DOUBLE);
CREATE TABLE IF NOT EXISTS finTraspVetri (ID INTEGER, nr INTEGER, descr TEXT, spess DOUBLE, lambda DOUBLE,
  tau DOUBLE, rho DOUBLE, epsInt DOUBLE, epsEst DOUBLE);
CREATE TABLE IF NOT EXISTS finTraspGas (ID INTEGER, nr INTEGER, descr TEXT, spess DOUBLE, R DOUBLE, IDgas INTEGER);
