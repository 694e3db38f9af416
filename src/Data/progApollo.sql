-- Project template, built as PROG/progApollo.mdb: copied for every save and filled by the program (no rows).
CREATE TABLE prog (descr TEXT, IDcom INTEGER, alt DOUBLE, sigla TEXT, siglaRif TEXT, indNorma INTEGER, indGG INTEGER,
 tipoProg INTEGER, bDetr BOOLEAN, destUso INTEGER, annoLim INTEGER, uUte DOUBLE);
-- Windows: ID is the 1-based position in the project; sizes in m, area in m2, U in W/m2K.
CREATE TABLE finestre (ID INTEGER PRIMARY KEY, descr TEXT, area DOUBLE, U DOUBLE, tipo INTEGER, opa INTEGER,
 Lw DOUBLE, Hw DOUBLE, Lg DOUBLE, Hg DOUBLE, Hg2 DOUBLE);
-- User climate saved with the project (as in the user climate database).
CREATE TABLE localita (IDloc INTEGER PRIMARY KEY, nome TEXT, sigla TEXT, alt DOUBLE, lat DOUBLE, lon DOUBLE);
CREATE TABLE datiOrari (IDloc INTEGER, mese INTEGER, giorno INTEGER, ora INTEGER, Te DOUBLE, UR DOUBLE,
 Igh DOUBLE, Idh DOUBLE, vento DOUBLE);
-- Window parts, keyed by the window ID (same layout as in the user archive).
CREATE TABLE pannelli (ID INTEGER PRIMARY KEY, descr TEXT, spess DOUBLE, massaSup DOUBLE, U DOUBLE);
CREATE TABLE pannelliMat (ID INTEGER, nr INTEGER, cat TEXT, IDmat INTEGER, norma TEXT, descr TEXT, spess DOUBLE,
 rho DOUBLE, lambda DOUBLE, R DOUBLE, c DOUBLE, mu DOUBLE);
-- Joints: tipo 1 glass-frame, 2 panel-frame; lungh [m], psi [W/mK].
CREATE TABLE finGiunti (ID INTEGER, tipo INTEGER, lungh DOUBLE, psi DOUBLE, bMiglio INTEGER);
