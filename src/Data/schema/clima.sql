-- User climate (a location of "Importazione utente") saved with the project (ClsClima.SalvaUte/ApriUte);
-- the same tables hold the user locations of DB/climaUte.mdb. localita and datiOrari as in the user climate database.
CREATE TABLE IF NOT EXISTS localita (IDloc INTEGER PRIMARY KEY, nome TEXT, sigla TEXT, alt DOUBLE, lat DOUBLE, lon DOUBLE);
CREATE TABLE IF NOT EXISTS datiOrari (IDloc INTEGER, mese INTEGER, giorno INTEGER, ora INTEGER, Te DOUBLE, UR DOUBLE,
 Igh DOUBLE, Idh DOUBLE, vento DOUBLE);
-- Monthly data of a location: Te [°C], Pv vapour partial pressure [Pa], irradiation of the month [kWh/m2] on the
-- horizontal (irr0) and on the vertical facing S, SE, E, NE, N, NO, O, SO (irr1..irr8).
CREATE TABLE IF NOT EXISTS datiMensili (IDloc INTEGER, mese INTEGER, Te DOUBLE, Pv DOUBLE, irr0 DOUBLE, irr1 DOUBLE,
 irr2 DOUBLE, irr3 DOUBLE, irr4 DOUBLE, irr5 DOUBLE, irr6 DOUBLE, irr7 DOUBLE, irr8 DOUBLE);
