-- Project template, built as PROG/progApollo.mdb: copied for every save and filled by the program (no rows).
CREATE TABLE prog (descr TEXT, IDcom INTEGER, alt DOUBLE, sigla TEXT, siglaRif TEXT, indNorma INTEGER, indGG INTEGER,
 tipoProg INTEGER, bDetr BOOLEAN, destUso INTEGER, annoLim INTEGER, uUte DOUBLE);
-- Windows: ID is the 1-based position in the project; sizes in m, area in m2, U in W/m2K.
CREATE TABLE finestre (ID INTEGER PRIMARY KEY, descr TEXT, area DOUBLE, U DOUBLE, tipo INTEGER, opa INTEGER,
 Lw DOUBLE, Hw DOUBLE, Lg DOUBLE, Hg DOUBLE, Hg2 DOUBLE);
