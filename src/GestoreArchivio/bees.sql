-- Archive database (materials and their categories, walls, windows, thermal bridges and their
-- layers, generators, frames, glass-frame bridges, solar factors). The build turns this text into
-- the SQLite file GestoreArchivio/bees.mdb beside BEES.exe, read and written through the SQLite3
-- ODBC driver (My.Settings.beesConnectionString).
-- Columns as the DataSets bind them; every table has a key, the AUTOINCREMENT ones are assigned by
-- the database on insert. No NOT NULL and no foreign keys: the command builder inserts every
-- column, and layers are saved before their component.
-- SALVATAGGIO: 1 default item (read-only), 2 user item, 3/4 temporary.
-- Materials: LAMBDA W/(m K), DENSITA kg/m3, CALORE_SPECIFICO J/(kg K), PERMEABILITA to vapour
-- 10^-12 kg/(m s Pa); STATO_AGGREGAZIONE above 100 is a layer given by its thickness (PVA) and
-- resistance (PVU). Wall layers are in cm, door/window layers in mm; layer RESISTENZA = s/LAMBDA,
-- TRASMITTANZA = 1/RESISTENZA, and a component's RESISTENZA is the sum over its layers.

CREATE TABLE tbTipoMateriali (CATEGORIA VARCHAR(50) PRIMARY KEY, SALVATAGGIO INTEGER);
INSERT INTO tbTipoMateriali VALUES
('Intonaci e malte', 1),
('Murature in laterizio', 1),
('Calcestruzzi', 1),
('Isolanti', 1),
('Legnami', 1),
('Vetri', 1),
('Intercapedini', 1);

CREATE TABLE tbMateriali (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), DESCR VARCHAR(50),
  CODICE_UNI VARCHAR(50), CATEGORIA VARCHAR(50), STATO_AGGREGAZIONE INTEGER, LAMBDA DOUBLE,
  DENSITA DOUBLE, CALORE_SPECIFICO DOUBLE, PERMEABILITA DOUBLE, MAGGIOR DOUBLE, PVA DOUBLE, PVU DOUBLE,
  DESCRIZIONE_AGG TEXT, SALVATAGGIO INTEGER, RESISTENZA_NC DOUBLE, SPESSORE_NC DOUBLE);
INSERT INTO tbMateriali VALUES
(1, 'Intonaco di calce e gesso', 'Intonaco interno', 'UNI 10351', 'Intonaci e malte', 0, 0.70, 1400, 1000, 18, 0, 0, 0, 'Intonaco per interni', 1, 0, 0),
(2, 'Intonaco di calce e cemento', 'Intonaco esterno', 'UNI 10351', 'Intonaci e malte', 0, 0.90, 1800, 1000, 9.7, 0, 0, 0, 'Intonaco per esterni', 1, 0, 0),
(3, 'Mattone pieno', 'Laterizio pieno', 'UNI 10351', 'Murature in laterizio', 0, 0.72, 1800, 840, 19, 0, 0, 0, 'Mattoni pieni con giunti di malta', 1, 0, 0),
(4, 'Mattone forato', 'Laterizio forato', 'UNI 10351', 'Murature in laterizio', 0, 0.36, 800, 840, 28, 0, 0, 0, 'Conduttività equivalente del forato con giunti', 1, 0, 0),
(5, 'Calcestruzzo armato', 'Cls armato (1% acciaio)', 'UNI EN ISO 10456', 'Calcestruzzi', 0, 2.30, 2300, 1000, 2.4, 0, 0, 0, 'Calcestruzzo armato ordinario', 1, 0, 0),
(6, 'Polistirene espanso EPS', 'Pannello EPS', 'UNI EN 13163', 'Isolanti', 0, 0.035, 25, 1450, 3.2, 0, 0, 0, 'Polistirene espanso sinterizzato in lastre', 1, 0, 0),
(7, 'Lana di roccia', 'Pannello in lana di roccia', 'UNI EN 13162', 'Isolanti', 0, 0.040, 40, 1030, 150, 0, 0, 0, 'Fibre minerali di roccia in pannelli', 1, 0, 0),
(8, 'Legno di abete', 'Legno tenero', 'UNI EN ISO 10456', 'Legnami', 0, 0.13, 450, 1600, 3.9, 0, 0, 0, 'Abete, flusso perpendicolare alle fibre', 1, 0, 0),
(9, 'Vetro float', 'Vetro sodo-calcico', 'UNI EN 572', 'Vetri', 0, 1.00, 2500, 750, 0, 0, 0, 0, 'Lastra di vetro, impermeabile al vapore', 1, 0, 0),
(10, 'Intercapedine aria 3 cm', 'Aria non ventilata', 'UNI EN ISO 6946', 'Intercapedini', 101, 0, 1.23, 1008, 190, 0, 3, 0.18, 'Intercapedine verticale di parete (spessore in cm)', 1, 0, 0),
(11, 'Intercapedine vetrocamera 12 mm', 'Aria secca', 'UNI EN 673', 'Intercapedini', 101, 0, 1.23, 1008, 190, 0, 12, 0.17, 'Intercapedine di vetrocamera (spessore in mm)', 1, 0, 0);

CREATE TABLE tbPareti (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), NUM_ELEMS INTEGER,
  TRASMITTANZA DOUBLE, RESISTENZA DOUBLE, SALVATAGGIO INTEGER, COERENZA_MAT INTEGER);
INSERT INTO tbPareti VALUES
(1, 'Muratura in mattoni pieni 28 cm', 3, 2.571, 0.389, 1, 1),
(2, 'Muratura a cassa vuota isolata', 5, 0.347, 2.879, 1, 1),
(3, 'Parete in c.a. con cappotto', 4, 0.335, 2.985, 1, 1);

CREATE TABLE tcParetiMateriali (ID INTEGER PRIMARY KEY AUTOINCREMENT, ID_MATERIALI INTEGER,
  ID_COMPONENTI INTEGER, POSIZIONE INTEGER, NOME VARCHAR(50), CODICE_UNI VARCHAR(50), DESCR VARCHAR(50),
  LAMBDA DOUBLE, TRASMITTANZA DOUBLE, RESISTENZA DOUBLE, SPESSORE DOUBLE, DENSITA DOUBLE,
  CALORE_SPECIFICO DOUBLE, PERMEABILITA DOUBLE, SALVATAGGIO INTEGER, STATO_AGGREGAZIONE INTEGER,
  RESISTENZA_NC DOUBLE, SPESSORE_NC DOUBLE);
INSERT INTO tcParetiMateriali (ID_MATERIALI, ID_COMPONENTI, POSIZIONE, NOME, CODICE_UNI, DESCR, LAMBDA,
  TRASMITTANZA, RESISTENZA, SPESSORE, DENSITA, CALORE_SPECIFICO, PERMEABILITA, SALVATAGGIO,
  STATO_AGGREGAZIONE, RESISTENZA_NC, SPESSORE_NC) VALUES
(1, 1, 0, 'Intonaco di calce e gesso', 'UNI 10351', 'Intonaco interno', 0.70, 47.619, 0.021, 1.5, 1400, 1000, 18, 1, 0, 0, 0),
(3, 1, 1, 'Mattone pieno', 'UNI 10351', 'Laterizio pieno', 0.72, 2.882, 0.347, 25, 1800, 840, 19, 1, 0, 0, 0),
(2, 1, 2, 'Intonaco di calce e cemento', 'UNI 10351', 'Intonaco esterno', 0.90, 47.619, 0.021, 1.9, 1800, 1000, 9.7, 1, 0, 0, 0),
(1, 2, 0, 'Intonaco di calce e gesso', 'UNI 10351', 'Intonaco interno', 0.70, 47.619, 0.021, 1.5, 1400, 1000, 18, 1, 0, 0, 0),
(4, 2, 1, 'Mattone forato', 'UNI 10351', 'Laterizio forato', 0.36, 3.003, 0.333, 12, 800, 840, 28, 1, 0, 0, 0),
(6, 2, 2, 'Polistirene espanso EPS', 'UNI EN 13163', 'Pannello EPS', 0.035, 0.437, 2.286, 8, 25, 1450, 3.2, 1, 0, 0, 0),
(4, 2, 3, 'Mattone forato', 'UNI 10351', 'Laterizio forato', 0.36, 4.505, 0.222, 8, 800, 840, 28, 1, 0, 0, 0),
(2, 2, 4, 'Intonaco di calce e cemento', 'UNI 10351', 'Intonaco esterno', 0.90, 58.824, 0.017, 1.5, 1800, 1000, 9.7, 1, 0, 0, 0),
(1, 3, 0, 'Intonaco di calce e gesso', 'UNI 10351', 'Intonaco interno', 0.70, 47.619, 0.021, 1.5, 1400, 1000, 18, 1, 0, 0, 0),
(5, 3, 1, 'Calcestruzzo armato', 'UNI EN ISO 10456', 'Cls armato (1% acciaio)', 2.30, 11.494, 0.087, 20, 2300, 1000, 2.4, 1, 0, 0, 0),
(6, 3, 2, 'Polistirene espanso EPS', 'UNI EN 13163', 'Pannello EPS', 0.035, 0.350, 2.857, 10, 25, 1450, 3.2, 1, 0, 0, 0),
(2, 3, 3, 'Intonaco di calce e cemento', 'UNI 10351', 'Intonaco esterno', 0.90, 50.000, 0.020, 1.8, 1800, 1000, 9.7, 1, 0, 0, 0);

CREATE TABLE tbPorteFinestre (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), NUM_ELEMS INTEGER,
  NUM_ANTE INTEGER, LARG_LEGNO DOUBLE, SPESSORE DOUBLE, TRASM_TELAIO DOUBLE, TRASM_VETRO DOUBLE,
  TRASM_PONTE DOUBLE, FATT_SOLARE_G DOUBLE, PERM_ARIA DOUBLE, TRASMITTANZA DOUBLE, RESISTENZA DOUBLE,
  SALVATAGGIO INTEGER, COERENZA_MAT INTEGER, TIPO_LEGNO VARCHAR(50));
INSERT INTO tbPorteFinestre VALUES
(1, 'Finestra legno vetro singolo', 1, 2, 8, 56, 2.0, 250, 0, 85, 0, 0, 0, 1, 1, 'Legno tenero 56 mm'),
(2, 'Finestra legno vetrocamera 4-12-4', 3, 2, 8, 68, 1.8, 5.618, 0.06, 75, 0, 0, 0, 1, 1, 'Legno tenero 68 mm');

CREATE TABLE tcPorteMateriali (ID INTEGER PRIMARY KEY AUTOINCREMENT, ID_MATERIALI INTEGER,
  ID_COMPONENTI INTEGER, POSIZIONE INTEGER, NOME VARCHAR(50), CODICE_UNI VARCHAR(50), DESCR VARCHAR(50),
  LAMBDA DOUBLE, TRASMITTANZA DOUBLE, RESISTENZA DOUBLE, SPESSORE DOUBLE, DENSITA DOUBLE,
  CALORE_SPECIFICO DOUBLE, PERMEABILITA DOUBLE, SALVATAGGIO INTEGER, STATO_AGGREGAZIONE INTEGER,
  RESISTENZA_NC DOUBLE, SPESSORE_NC DOUBLE);
INSERT INTO tcPorteMateriali (ID_MATERIALI, ID_COMPONENTI, POSIZIONE, NOME, CODICE_UNI, DESCR, LAMBDA,
  TRASMITTANZA, RESISTENZA, SPESSORE, DENSITA, CALORE_SPECIFICO, PERMEABILITA, SALVATAGGIO,
  STATO_AGGREGAZIONE, RESISTENZA_NC, SPESSORE_NC) VALUES
(9, 1, 0, 'Vetro float', 'UNI EN 572', 'Vetro sodo-calcico', 1.00, 250, 0.004, 4, 2500, 750, 0, 1, 0, 0, 0),
(9, 2, 0, 'Vetro float', 'UNI EN 572', 'Vetro sodo-calcico', 1.00, 250, 0.004, 4, 2500, 750, 0, 1, 0, 0, 0),
(11, 2, 1, 'Intercapedine vetrocamera 12 mm', 'UNI EN 673', 'Aria secca', 0, 5.882, 0.17, 12, 1.23, 1008, 190, 1, 101, 0, 0),
(9, 2, 2, 'Vetro float', 'UNI EN 572', 'Vetro sodo-calcico', 1.00, 250, 0.004, 4, 2500, 750, 0, 1, 0, 0, 0);

CREATE TABLE tbPontiTermici (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), DESCR VARCHAR(50),
  DESCR_AGG TEXT, TRASMITTANZA DOUBLE, SALVATAGGIO INTEGER);
INSERT INTO tbPontiTermici (NOME, DESCR, DESCR_AGG, TRASMITTANZA, SALVATAGGIO) VALUES
('Angolo tra pareti esterne', 'Angolo sporgente', 'Parete isolata in intercapedine, dimensioni esterne', 0.10, 1),
('Balcone a sbalzo', 'Solaio passante', 'Soletta del balcone continua con il solaio interno', 0.95, 1),
('Pilastro in parete', 'Pilastro in c.a.', 'Pilastro a filo della muratura, non isolato', 0.90, 1),
('Giunto solaio-parete esterna', 'Solaio intermedio', 'Cordolo di solaio non isolato', 0.80, 1),
('Contorno finestra', 'Spalla e architrave', 'Serramento a filo interno della muratura', 0.45, 1);

CREATE TABLE tbGeneratori (ID_CALDAIA INTEGER PRIMARY KEY AUTOINCREMENT, Descrizione VARCHAR(100),
  Tipo INTEGER, Note TEXT, Potenza DOUBLE, Pd DOUBLE, Pf DOUBLE, Pfbs DOUBLE, RTU100 DOUBLE, RTU30 DOUBLE,
  Marca VARCHAR(50), Modello VARCHAR(50), PBruc DOUBLE, TFluido DOUBLE, Fluido INTEGER,
  Combustibile INTEGER, SALVATAGGIO INTEGER);
-- Tipo 0-6, Fluido 0-1, Combustibile 0-5 are the indexes of the window's lists; TFluido a whole
-- number of degrees.
INSERT INTO tbGeneratori (Descrizione, Tipo, Note, Potenza, Pd, Pf, Pfbs, RTU100, RTU30, Marca, Modello,
  PBruc, TFluido, Fluido, Combustibile, SALVATAGGIO) VALUES
('Generica Standard 24', 0, 'Caldaia tradizionale a camera aperta', 24, 1.5, 8, 0.5, 90, 88, 'Generica', 'Standard 24', 0, 70, 0, 0, 1),
('Generica Condensazione 28', 4, 'Caldaia a condensazione a metano', 28, 0.5, 2, 0.1, 97.5, 99, 'Generica', 'Condensazione 28', 90, 50, 0, 0, 1),
('Generica Bassa Temperatura 35', 2, 'Caldaia a bassa temperatura a gpl', 35, 1, 6, 0.3, 92, 91, 'Generica', 'Bassa Temperatura 35', 150, 60, 0, 1, 1);

CREATE TABLE tbLegni (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), TRASMITTANZA DOUBLE, SALVATAGGIO INTEGER);
INSERT INTO tbLegni (NOME, TRASMITTANZA, SALVATAGGIO) VALUES
('Legno tenero 56 mm', 2.0, 1),
('Legno tenero 68 mm', 1.8, 1),
('Legno duro 68 mm', 2.2, 1),
('PVC tre camere', 2.0, 1),
('Alluminio con taglio termico', 3.2, 1),
('Alluminio senza taglio termico', 7.0, 1);

CREATE TABLE tbPonteVetroTelaio (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), TRASMITTANZA DOUBLE, SALVATAGGIO INTEGER);
INSERT INTO tbPonteVetroTelaio (NOME, TRASMITTANZA, SALVATAGGIO) VALUES
('Legno o PVC, vetrocamera normale', 0.06, 1),
('Legno o PVC, vetrocamera basso emissivo', 0.08, 1),
('Metallo a taglio termico, vetrocamera normale', 0.08, 1),
('Metallo a taglio termico, basso emissivo', 0.11, 1),
('Metallo senza taglio termico, vetrocamera', 0.02, 1);

CREATE TABLE tbFattoreG (ID INTEGER PRIMARY KEY AUTOINCREMENT, NOME VARCHAR(50), FATTOREG DOUBLE, SALVATAGGIO INTEGER);
INSERT INTO tbFattoreG (NOME, FATTOREG, SALVATAGGIO) VALUES
('Vetro singolo', 85, 1),
('Doppio vetro normale', 75, 1),
('Doppio vetro basso emissivo', 67, 1),
('Triplo vetro normale', 70, 1),
('Triplo vetro basso emissivo', 50, 1);
