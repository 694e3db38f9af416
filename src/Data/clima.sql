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

-- Bordering provinces offered as reference province for the climate data (the province itself is always offered).
CREATE TABLE confProv (sigla TEXT, siglaConf TEXT);
INSERT INTO confProv (sigla, siglaConf) VALUES ('CN', 'TO'), ('TO', 'CN');

-- Monthly climate data by province (UNI 10349) are added below with their own CREATE TABLE and INSERT statements.

-- Reference data of the provinces (UNI 10349:1994, norma 0): alt [m] of the station the monthly means refer to,
-- vento annual mean wind speed [m/s], tprog design outdoor temperature [°C] (UNI 5364), escurs daily temperature
-- range [K], cisalp 1 for northern (cisalpine) Italy, whose vertical temperature gradient is 1/178 K/m (else 1/200).
CREATE TABLE datiProv (sigla TEXT, norma INTEGER, alt DOUBLE, vento DOUBLE, tprog DOUBLE, escurs DOUBLE, cisalp INTEGER);
INSERT INTO datiProv (sigla, norma, alt, vento, tprog, escurs, cisalp) VALUES
 ('AG', 0, 230, 3.6, 3, 8, 0), ('BL', 0, 383, 1.4, -10, 12, 1), ('CN', 0, 534, 1.9, -10, 11, 1),
 ('MI', 0, 122, 1.1, -5, 12, 1), ('NA', 0, 17, 3.0, 2, 9, 0), ('PA', 0, 14, 3.3, 5, 7, 0),
 ('RM', 0, 20, 2.3, 0, 11, 0), ('TO', 0, 239, 1.2, -8, 11, 1);

-- Monthly means (UNI 10349:1994): Te outdoor air temperature [°C], Pv vapour partial pressure [Pa],
-- H daily global irradiation on the horizontal [MJ/m2]; the orientations are computed from H.
CREATE TABLE datiMese (sigla TEXT, norma INTEGER, mese INTEGER, Te DOUBLE, Pv DOUBLE, H DOUBLE);
INSERT INTO datiMese (sigla, norma, mese, Te, Pv, H) VALUES
 ('AG',0,1,10.2,960,8.6),('AG',0,2,10.7,970,11.7),('AG',0,3,12.2,1060,15.7),('AG',0,4,14.6,1260,20.0),
 ('AG',0,5,18.2,1560,23.8),('AG',0,6,22.1,1920,25.9),('AG',0,7,25.0,2190,26.8),('AG',0,8,25.4,2280,23.8),
 ('AG',0,9,23.1,2020,19.1),('AG',0,10,19.3,1650,13.9),('AG',0,11,15.2,1290,9.7),('AG',0,12,11.8,1050,7.8),
 ('BL',0,1,-1.1,470,4.8),('BL',0,2,1.3,510,7.9),('BL',0,3,5.8,650,11.6),('BL',0,4,10.2,900,14.9),
 ('BL',0,5,14.5,1200,18.2),('BL',0,6,18.3,1540,20.1),('BL',0,7,20.6,1760,21.4),('BL',0,8,19.9,1750,17.6),
 ('BL',0,9,16.6,1480,13.4),('BL',0,10,11.0,1100,8.8),('BL',0,11,5.1,770,5.1),('BL',0,12,0.5,540,4.0),
 ('CN',0,1,1.1,500,6.1),('CN',0,2,2.6,540,9.0),('CN',0,3,6.6,650,12.9),('CN',0,4,10.4,880,16.6),
 ('CN',0,5,14.3,1170,19.6),('CN',0,6,18.4,1500,21.8),('CN',0,7,21.3,1720,23.4),('CN',0,8,20.6,1700,19.6),
 ('CN',0,9,17.4,1430,15.1),('CN',0,10,11.9,1060,10.4),('CN',0,11,6.3,760,6.6),('CN',0,12,2.5,560,5.2),
 ('MI',0,1,1.7,580,4.1),('MI',0,2,4.2,630,6.9),('MI',0,3,9.2,790,11.2),('MI',0,4,14.0,1080,15.9),
 ('MI',0,5,17.9,1390,19.3),('MI',0,6,22.5,1770,21.9),('MI',0,7,25.1,2010,23.1),('MI',0,8,24.1,1980,18.9),
 ('MI',0,9,20.4,1680,14.4),('MI',0,10,14.0,1280,8.8),('MI',0,11,7.9,890,4.8),('MI',0,12,3.1,650,3.4),
 ('NA',0,1,8.7,830,7.3),('NA',0,2,9.4,860,10.3),('NA',0,3,11.6,980,14.2),('NA',0,4,14.5,1210,18.6),
 ('NA',0,5,18.4,1520,22.4),('NA',0,6,22.3,1880,24.8),('NA',0,7,24.9,2140,25.8),('NA',0,8,24.8,2170,22.6),
 ('NA',0,9,22.0,1900,17.8),('NA',0,10,17.9,1530,12.4),('NA',0,11,13.4,1160,8.2),('NA',0,12,10.1,920,6.4),
 ('PA',0,1,11.1,1000,8.2),('PA',0,2,11.6,1010,11.3),('PA',0,3,13.1,1110,15.2),('PA',0,4,15.3,1320,19.6),
 ('PA',0,5,18.6,1630,23.4),('PA',0,6,22.3,1990,25.6),('PA',0,7,25.1,2260,26.6),('PA',0,8,25.4,2360,23.4),
 ('PA',0,9,23.3,2080,18.7),('PA',0,10,19.7,1710,13.5),('PA',0,11,15.9,1350,9.3),('PA',0,12,12.6,1100,7.3),
 ('RM',0,1,7.6,800,7.6),('RM',0,2,8.7,830,10.6),('RM',0,3,11.0,950,14.6),('RM',0,4,13.9,1180,18.9),
 ('RM',0,5,17.9,1490,22.6),('RM',0,6,22.0,1840,25.0),('RM',0,7,24.8,2070,26.0),('RM',0,8,24.6,2110,22.7),
 ('RM',0,9,21.5,1840,17.8),('RM',0,10,16.8,1470,12.4),('RM',0,11,12.0,1110,8.4),('RM',0,12,8.7,880,6.7),
 ('TO',0,1,0.4,530,5.0),('TO',0,2,3.2,580,7.9),('TO',0,3,8.2,730,12.1),('TO',0,4,12.5,1010,16.2),
 ('TO',0,5,16.7,1330,19.2),('TO',0,6,20.7,1690,21.4),('TO',0,7,23.3,1920,22.9),('TO',0,8,22.2,1880,19.0),
 ('TO',0,9,18.8,1580,14.6),('TO',0,10,12.6,1170,9.6),('TO',0,11,6.6,820,5.6),('TO',0,12,2.4,600,4.3);
