-- Frame, joints, shutter and shading of each window, keyed by the window ID (ClsTelaio, ClsGiunto, ClsOscur, ClsScherm).
CREATE TABLE IF NOT EXISTS finTelaio (ID INTEGER PRIMARY KEY, descr TEXT, bCalcU INTEGER, tipoDato INTEGER, indMat INTEGER,
  tipoMat INTEGER, spess REAL, Afe REAL, Afde REAL, Afi REAL, Afdi REAL, area REAL, U REAL);
-- tipo 1 glass joint, 2 panel joint; psi 0 = computed by UNI EN ISO 10077-1 annex E.
CREATE TABLE IF NOT EXISTS finGiunti (ID INTEGER, tipo INTEGER, lungh REAL, psi REAL, bMiglio INTEGER);
CREATE TABLE IF NOT EXISTS finOscur (ID INTEGER PRIMARY KEY, tipoTapp INTEGER, perm INTEGER, deltaR REAL);
CREATE TABLE IF NOT EXISTS finScherm (ID INTEGER PRIMARY KEY, tipoCalc INTEGER, tipo INTEGER, besterna INTEGER, btrasm INTEGER,
  fshut REAL, tau REAL, rho REAL);
