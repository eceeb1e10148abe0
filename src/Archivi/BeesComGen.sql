-- Towns database (comuni, tLrif, tCategorie). The build turns this text into the SQLite file
-- Archivi/BeesComGen.mdb beside BEES.exe, read through the SQLite3 ODBC driver.
-- tLrif and tCategorie have no ORDER BY in their queries: the row order is the combo index saved
-- in projects. tLrif.id is that index (the province combos start with a caption item at 0).
CREATE TABLE tCategorie (Mkey VARCHAR(10), Riga1 VARCHAR(100));
INSERT INTO tCategorie VALUES
('E.1(1)', 'Abitazioni adibite a residenza con carattere continuativo'),
('E.1(2)', 'Abitazioni adibite a residenza con occupazione saltuaria'),
('E.1(3)', 'Edifici adibiti ad albergo, pensione ed attività similari'),
('E.2', 'Edifici adibiti a uffici e assimilabili'),
('E.3', 'Edifici adibiti a ospedali, cliniche o case di cura e assimilabili'),
('E.4(1)', 'Cinema e teatri, sale di riunione per congressi'),
('E.4(2)', 'Mostre, musei e biblioteche, luoghi di culto'),
('E.4(3)', 'Bar, ristoranti, sale da ballo'),
('E.5', 'Edifici adibiti ad attività commerciali e assimilabili'),
('E.6(1)', 'Piscine, saune e assimilabili'),
('E.6(2)', 'Palestre e assimilabili'),
('E.6(3)', 'Servizi di supporto alle attività sportive'),
('E.7', 'Edifici adibiti ad attività scolastiche a tutti i livelli e assimilabili'),
('E.8', 'Edifici adibiti ad attività industriali ed artigianali e assimilabili');

CREATE TABLE tLrif (id INTEGER PRIMARY KEY, Prov VARCHAR(2), MKey VARCHAR(50));
INSERT INTO tLrif VALUES
(1, 'AN', 'Ancona'),
(2, 'AO', 'Aosta'),
(3, 'BA', 'Bari'),
(4, 'BO', 'Bologna'),
(5, 'BZ', 'Bolzano'),
(6, 'CA', 'Cagliari'),
(7, 'CB', 'Campobasso'),
(8, 'CZ', 'Catanzaro'),
(9, 'FI', 'Firenze'),
(10, 'FC', 'Forlì-Cesena'),
(11, 'GE', 'Genova'),
(12, 'AQ', 'L''Aquila'),
(13, 'MI', 'Milano'),
(14, 'NA', 'Napoli'),
(15, 'PA', 'Palermo'),
(16, 'PG', 'Perugia'),
(17, 'PZ', 'Potenza'),
(18, 'RM', 'Roma'),
(19, 'RO', 'Rovigo'),
(20, 'TN', 'Trento'),
(21, 'TO', 'Torino'),
(22, 'TS', 'Trieste'),
(23, 'VE', 'Venezia');

-- Aslm: altitude (m); GraGio: degree-days; LatG/LatP, LongG/LongP: degrees and minutes.
CREATE TABLE comuni (idComune INTEGER PRIMARY KEY, Descr VARCHAR(50), CAP VARCHAR(5), Prov VARCHAR(2),
    Aslm DOUBLE, GraGio DOUBLE, LatG INTEGER, LatP INTEGER, LongG INTEGER, LongP INTEGER);
INSERT INTO comuni VALUES
(42002, 'ANCONA', '60100', 'AN', 16, 1688, 43, 37, 13, 31),
(7003, 'AOSTA', '11100', 'AO', 583, 2850, 45, 44, 7, 19),
(72006, 'BARI', '70100', 'BA', 5, 1185, 41, 7, 16, 52),
(37006, 'BOLOGNA', '40100', 'BO', 54, 2259, 44, 30, 11, 21),
(21008, 'BOLZANO', '39100', 'BZ', 262, 2791, 46, 30, 11, 21),
(92009, 'CAGLIARI', '09100', 'CA', 4, 990, 39, 13, 9, 7),
(70006, 'CAMPOBASSO', '86100', 'CB', 701, 2346, 41, 34, 14, 40),
(79023, 'CATANZARO', '88100', 'CZ', 320, 1328, 38, 54, 16, 35),
(48017, 'FIRENZE', '50100', 'FI', 50, 1821, 43, 46, 11, 15),
(40012, 'FORLÌ', '47121', 'FC', 34, 2087, 44, 13, 12, 3),
(10025, 'GENOVA', '16100', 'GE', 19, 1435, 44, 25, 8, 56),
(66049, 'L''AQUILA', '67100', 'AQ', 714, 2514, 42, 21, 13, 24),
(15146, 'MILANO', '20100', 'MI', 122, 2404, 45, 28, 9, 11),
(63049, 'NAPOLI', '80100', 'NA', 17, 1034, 40, 51, 14, 15),
(82053, 'PALERMO', '90100', 'PA', 14, 751, 38, 7, 13, 22),
(54039, 'PERUGIA', '06100', 'PG', 493, 2289, 43, 7, 12, 23),
(76063, 'POTENZA', '85100', 'PZ', 819, 2472, 40, 38, 15, 48),
(58091, 'ROMA', '00100', 'RM', 20, 1415, 41, 54, 12, 29),
(29041, 'ROVIGO', '45100', 'RO', 7, 2466, 45, 4, 11, 47),
(22205, 'TRENTO', '38100', 'TN', 194, 2567, 46, 4, 11, 7),
(1272, 'TORINO', '10100', 'TO', 239, 2617, 45, 4, 7, 41),
(32006, 'TRIESTE', '34100', 'TS', 2, 1929, 45, 39, 13, 47),
(27042, 'VENEZIA', '30100', 'VE', 1, 2345, 45, 26, 12, 20);
