-- Library database, built as DB/biblio.mdb (a SQLite file opened through the OleDb stand-in).
-- Material categories: the 3-letter code is what the panel form reads (Substring(0, 3)).
CREATE TABLE catMat (cat TEXT PRIMARY KEY, descr TEXT);
INSERT INTO catMat VALUES
 ('CLS', 'Calcestruzzi'),
 ('INA', 'Intercapedini d''aria'),
 ('INT', 'Intonaci, malte e lastre'),
 ('ISO', 'Isolanti'),
 ('LEG', 'Legno e derivati'),
 ('MET', 'Metalli'),
 ('MUR', 'Murature'),
 ('PLA', 'Materie plastiche');

-- Materials by source (norma = the Tag of the panel form's radio buttons).
-- spess [m] (0 = homogeneous material, thickness given by the user), rho [kg/m3], lambda [W/mK],
-- R [m2K/W] (layers given by their resistance; then lambda = spess/R), c [J/kgK], mu [-],
-- vent: air layers per UNI EN ISO 6946, 0 unventilated, 1 slightly ventilated (half the R).
CREATE TABLE materiali (ID INTEGER PRIMARY KEY, cat TEXT, norma TEXT, descr TEXT, spess DOUBLE DEFAULT 0,
 rho DOUBLE, lambda DOUBLE, R DOUBLE DEFAULT 0, c DOUBLE, mu DOUBLE, vent INTEGER DEFAULT 0);
INSERT INTO materiali (ID, cat, norma, descr, spess, rho, lambda, R, c, mu, vent) VALUES
 -- literature (typical manufacturers' declared values)
 (1, 'ISO', 'letteratura', 'Polistirene espanso estruso (XPS)', 0, 35, 0.034, 0, 1450, 150, 0),
 (2, 'ISO', 'letteratura', 'Poliuretano espanso rigido (PUR)', 0, 35, 0.028, 0, 1400, 60, 0),
 (3, 'ISO', 'letteratura', 'Pannello in lana di roccia', 0, 100, 0.038, 0, 1030, 1, 0),
 (4, 'ISO', 'letteratura', 'Pannello in fibra di legno', 0, 160, 0.040, 0, 1700, 5, 0),
 -- UNI EN ISO 6946: unventilated air layers, horizontal heat flow, high-emissivity faces (air: 1.23 kg/m3, 1008 J/kgK)
 (10, 'INA', '6946', 'Intercapedine d''aria non ventilata 10 mm, flusso orizzontale', 0.010, 1.23, 0.010 / 0.15, 0.15, 1008, 1, 0),
 (11, 'INA', '6946', 'Intercapedine d''aria non ventilata 15 mm, flusso orizzontale', 0.015, 1.23, 0.015 / 0.17, 0.17, 1008, 1, 0),
 (12, 'INA', '6946', 'Intercapedine d''aria non ventilata 25 mm, flusso orizzontale', 0.025, 1.23, 0.025 / 0.18, 0.18, 1008, 1, 0),
 (13, 'INA', '6946', 'Intercapedine d''aria non ventilata 50 mm, flusso orizzontale', 0.050, 1.23, 0.050 / 0.18, 0.18, 1008, 1, 0),
 (14, 'INA', '6946', 'Intercapedine d''aria non ventilata 100 mm, flusso orizzontale', 0.100, 1.23, 0.100 / 0.18, 0.18, 1008, 1, 0),
 (15, 'INA', '6946', 'Intercapedine d''aria debolmente ventilata 25 mm, flusso orizzontale', 0.025, 1.23, 0.025 / 0.09, 0.09, 1008, 1, 1),
 (16, 'INA', '6946', 'Intercapedine d''aria fortemente ventilata 30 mm (strati esterni esclusi)', 0.030, 1.23, 0.030 / 0.18, 0, 1008, 1, 2),
 -- UNI 10355: masonry, R of the wall from the lambda of its units (UNI 10351) over the thickness
 (20, 'MUR', '10355', 'Muratura in mattoni pieni, sp. 12 cm', 0.12, 1800, 0.72, 0.12 / 0.72, 840, 7, 0),
 (21, 'MUR', '10355', 'Muratura in mattoni pieni, sp. 25 cm', 0.25, 1800, 0.72, 0.25 / 0.72, 840, 7, 0),
 -- UNI EN ISO 10456: design values (table of building materials), mu dry cup
 (30, 'CLS', '10456', 'Calcestruzzo media densità 2000 kg/m3', 0, 2000, 1.35, 0, 1000, 100, 0),
 (31, 'CLS', '10456', 'Calcestruzzo armato (1% acciaio)', 0, 2300, 2.3, 0, 1000, 130, 0),
 (32, 'INT', '10456', 'Intonaco di calce e sabbia', 0, 1600, 0.80, 0, 1000, 10, 0),
 (33, 'INT', '10456', 'Intonaco di cemento e sabbia', 0, 1800, 1.00, 0, 1000, 10, 0),
 (34, 'INT', '10456', 'Lastra di cartongesso', 0, 900, 0.25, 0, 1000, 10, 0),
 (35, 'LEG', '10456', 'Legno 500 kg/m3', 0, 500, 0.13, 0, 1600, 50, 0),
 (36, 'LEG', '10456', 'Pannello OSB', 0, 650, 0.13, 0, 1700, 50, 0),
 (37, 'MET', '10456', 'Lega di alluminio', 0, 2800, 160, 0, 880, 1000000, 0),
 (38, 'MET', '10456', 'Acciaio', 0, 7800, 50, 0, 450, 1000000, 0),
 (39, 'PLA', '10456', 'PVC rigido', 0, 1390, 0.17, 0, 900, 50000, 0),
 -- UNI 10351: conductivity of building materials
 (40, 'INT', '10351pA', 'Intonaco di calce e sabbia', 0, 1600, 0.80, 0, 1000, 10, 0),
 (41, 'INT', '10351pA', 'Intonaco di calce e gesso', 0, 1400, 0.70, 0, 1000, 10, 0),
 (42, 'INT', '10351pA', 'Malta di cemento', 0, 2000, 1.40, 0, 1000, 20, 0),
 (43, 'LEG', '10351pA', 'Abete, flusso perpendicolare alle fibre', 0, 450, 0.12, 0, 1600, 50, 0),
 (44, 'LEG', '10351pA', 'Pino, flusso perpendicolare alle fibre', 0, 550, 0.15, 0, 1600, 50, 0),
 (45, 'MET', '10351pA', 'Alluminio', 0, 2700, 220, 0, 880, 1000000, 0),
 (46, 'MET', '10351pA', 'Acciaio', 0, 7800, 52, 0, 450, 1000000, 0),
 (47, 'MUR', '10351pA', 'Laterizio pieno 1800 kg/m3', 0, 1800, 0.72, 0, 840, 7, 0),
 -- UNI 10351: insulating materials
 (50, 'ISO', '10351p2', 'Polistirene espanso sinterizzato 20 kg/m3', 0, 20, 0.040, 0, 1450, 60, 0),
 (51, 'ISO', '10351p2', 'Polistirene espanso estruso 30 kg/m3', 0, 30, 0.035, 0, 1450, 150, 0),
 (52, 'ISO', '10351p2', 'Poliuretano espanso in lastre 35 kg/m3', 0, 35, 0.032, 0, 1400, 60, 0),
 (53, 'ISO', '10351p2', 'Feltro in fibre di vetro 30 kg/m3', 0, 30, 0.040, 0, 1030, 1, 0),
 -- UNI/TR 11552: opaque structures, R from thickness and lambda
 (60, 'MUR', '11552', 'Muratura in mattoni pieni, sp. 38 cm', 0.38, 1800, 0.72, 0.38 / 0.72, 840, 7, 0),
 (61, 'CLS', '11552', 'Parete in calcestruzzo armato, sp. 20 cm', 0.20, 2300, 2.3, 0.20 / 2.3, 1000, 130, 0);

-- Glass panes (UNI EN 410 / UNI EN 673): spess [m], tau transmittance and rho reflectance, lambda [W/mK], corrected
-- emissivity of the inner (epsInt) and outer (epsEst) face; the coated face of low-e glass is epsInt.
CREATE TABLE vetri (ID INTEGER PRIMARY KEY, descr TEXT, spess DOUBLE, tau DOUBLE, rho DOUBLE, lambda DOUBLE,
 epsInt DOUBLE, epsEst DOUBLE);
INSERT INTO vetri (ID, descr, spess, tau, rho, lambda, epsInt, epsEst) VALUES
 (1, 'Vetro float chiaro 4 mm', 0.004, 0.89, 0.08, 1.0, 0.837, 0.837),
 (2, 'Vetro float chiaro 6 mm', 0.006, 0.86, 0.08, 1.0, 0.837, 0.837),
 (3, 'Vetro basso emissivo 4 mm', 0.004, 0.62, 0.22, 1.0, 0.04, 0.837),
 -- 3 + 0.38 PVB + 3 mm: lambda equivalent to 6 mm of glass (1.0) and 0.38 mm of PVB (0.20)
 (4, 'Vetro stratificato 33.1', 0.00638, 0.85, 0.08, 0.00638 / (0.006 / 1.0 + 0.00038 / 0.20), 0.837, 0.837),
 -- the same low-e glass turned: coated face outward, towards the gap when it is the inner pane (face 3)
 (5, 'Vetro basso emissivo 4 mm (rivestimento lato esterno)', 0.004, 0.62, 0.22, 1.0, 0.837, 0.04);
