-- Catalogue tables of the acoustic dialogs: window types with their Rw and corrections
-- (frmRwSerr, after DIN 4109 Bbl. 1 Tab. 40) and resilient layers with their dynamic stiffness
-- (FrmDeltaLw). frmRwSerr takes the grid row number as ID, so IDs run 1, 2, 3 ...
CREATE TABLE finestre (ID INTEGER PRIMARY KEY, descr TEXT, Rw DOUBLE DEFAULT 0, Kra INTEGER DEFAULT 0, Kds INTEGER DEFAULT 0, Kfg INTEGER DEFAULT 0, Kf15 INTEGER DEFAULT 0, Kgb INTEGER DEFAULT 0);
INSERT INTO finestre VALUES (1, 'Vetro singolo 4 mm, telaio senza guarnizioni', 25, 0, 0, 0, 2, -1);
INSERT INTO finestre VALUES (2, 'Vetrocamera 4-12-4, una guarnizione', 30, -2, -1, -1, 2, -1);
INSERT INTO finestre VALUES (3, 'Vetrocamera 6-12-4, una guarnizione', 32, -2, -1, -1, 2, -1);
INSERT INTO finestre VALUES (4, 'Vetrocamera 8-16-4, due guarnizioni', 35, -2, -1, -1, 2, -1);
INSERT INTO finestre VALUES (5, 'Vetrocamera stratificato 10/4-16-6, due guarnizioni', 38, -2, -2, -1, 2, -1);
INSERT INTO finestre VALUES (6, 'Doppio serramento, due guarnizioni', 42, -2, -2, -2, 2, -2);
CREATE TABLE rig (ID INTEGER PRIMARY KEY, descr TEXT, rig DOUBLE DEFAULT 0);
INSERT INTO rig VALUES (1, 'Fibra di poliestere 10 mm', 9);
INSERT INTO rig VALUES (2, 'Lana di roccia 20 mm', 12);
INSERT INTO rig VALUES (3, 'Polietilene espanso reticolato 5 mm', 75);
INSERT INTO rig VALUES (4, 'Polietilene espanso reticolato 10 mm', 40);
INSERT INTO rig VALUES (5, 'Gomma riciclata 6 mm', 30);
INSERT INTO rig VALUES (6, 'Sughero granulare 10 mm', 55);
