-- User climate database, built as DB/climaUte.mdb: the user's own locations and their hourly data (empty).
CREATE TABLE localita (IDloc INTEGER PRIMARY KEY, nome TEXT, sigla TEXT, alt DOUBLE, lat DOUBLE, lon DOUBLE);
-- Hourly data: Te [°C], UR [%], global and diffuse irradiance on the horizontal [W/m2], wind speed [m/s].
CREATE TABLE datiOrari (IDloc INTEGER, mese INTEGER, giorno INTEGER, ora INTEGER, Te DOUBLE, UR DOUBLE,
 Igh DOUBLE, Idh DOUBLE, vento DOUBLE);
