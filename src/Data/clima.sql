-- Climate database, built as DB/clima.mdb (a SQLite file opened through the OleDb stand-in).
-- Provinces; prov is stored in capitals as in the decree lists (the program shows it in proper case).
CREATE TABLE prov (ID INTEGER PRIMARY KEY, sigla TEXT, prov TEXT);
INSERT INTO prov (ID, sigla, prov) VALUES
 (1, 'AG', 'AGRIGENTO'),
 (2, 'BL', 'BELLUNO'),
 (3, 'CN', 'CUNEO'),
 (4, 'MI', 'MILANO'),
 (5, 'NA', 'NAPOLI'),
 (6, 'PA', 'PALERMO'),
 (7, 'RM', 'ROMA'),
 (8, 'TO', 'TORINO');

-- Municipalities: alt [m], lat/lon [decimal degrees], gg degree days and climate zone (DPR 412/93, all. A).
CREATE TABLE comuni (ID INTEGER PRIMARY KEY, comune TEXT, sigla TEXT, alt DOUBLE, lat DOUBLE, lon DOUBLE,
 gg INTEGER, zona TEXT);
INSERT INTO comuni (ID, comune, sigla, alt, lat, lon, gg, zona) VALUES
 (1, 'Agrigento', 'AG', 230, 37.3111, 13.5766, 729, 'B'),
 (2, 'Lampedusa e Linosa', 'AG', 16, 35.5000, 12.6000, 568, 'A'),
 (3, 'Belluno', 'BL', 383, 46.1422, 12.2167, 3043, 'F'),
 (4, 'Cortina d''Ampezzo', 'BL', 1224, 46.5405, 12.1357, 4433, 'F'),
 (5, 'Cuneo', 'CN', 534, 44.3845, 7.5427, 3012, 'F'),
 (6, 'Milano', 'MI', 122, 45.4642, 9.1900, 2404, 'E'),
 (7, 'Napoli', 'NA', 17, 40.8518, 14.2681, 1034, 'C'),
 (8, 'Palermo', 'PA', 14, 38.1157, 13.3615, 751, 'B'),
 (9, 'Roma', 'RM', 20, 41.8931, 12.4828, 1415, 'D'),
 (10, 'Torino', 'TO', 239, 45.0703, 7.6869, 2617, 'E'),
 (11, 'Sestriere', 'TO', 2035, 44.9585, 6.8793, 5165, 'F');

-- Reference province for the climate data of each province (itself where it has data).
CREATE TABLE confProv (sigla TEXT, siglaConf TEXT);
INSERT INTO confProv (sigla, siglaConf) SELECT sigla, sigla FROM prov;

-- Monthly climate data by province (UNI 10349) are added below with their own CREATE TABLE and INSERT statements.
