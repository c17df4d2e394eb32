-- A user file zenvozoU.db (SQLite, no password) in the layout the program writes its user
-- database in: one item of each kind.
CREATE TABLE materiali (ID INT, cat VARCHAR(5), descr TEXT, spess DOUBLE, rho DOUBLE, lambda DOUBLE, C DOUBLE, mu DOUBLE, rigDin DOUBLE, azienda VARCHAR(255) DEFAULT 'UTE');
INSERT INTO materiali VALUES (3,'ISO','Fibra di legno 160 kg/m3',0.06,160,0.04,0.5,5,0,'UTE');
CREATE TABLE alpha (nr INT, tipo TINYINT, azienda VARCHAR(255) DEFAULT 'UTE', descr TEXT, Hz125 DOUBLE, Hz250 DOUBLE, Hz500 DOUBLE, kHz1 DOUBLE, kHz2 DOUBLE, kHz4 DOUBLE);
INSERT INTO alpha VALUES (2,0,'UTE','Moquette su sottofondo',0.08,0.24,0.57,0.69,0.71,0.73);
CREATE TABLE facciate (ID INT, descr TEXT, vol DOUBLE, corrK TINYINT, indForma INT, indH TINYINT, indAlpha INT, indice DOUBLE, destUso TINYINT, Mui INT);
INSERT INTO facciate VALUES (1,'Facciata soggiorno',60,0,-1,0,0,0,1,1);
CREATE TABLE faccElem (ID INT, nr INT, cat VARCHAR(5), descr VARCHAR(255), descrDett TEXT, area DOUBLE, Rw DOUBLE, Dnew DOUBLE, cod VARCHAR(255));
INSERT INTO faccElem VALUES (1,1,'TPU','Muratura a cassa vuota','',15,52,0,'');
CREATE TABLE elemMat (ID INT, tipo INT, IDelem INT, nr INT, cat TEXT, descr TEXT, spess DOUBLE, rho DOUBLE, massaSup DOUBLE, bUte INT);
INSERT INTO elemMat VALUES (1,1,1,1,'MUR','Laterizio forato 8 cm',0.08,0,64,0);
CREATE TABLE divisori (ID INT, tipo TINYINT, descr TEXT, vol DOUBLE, indice DOUBLE, DnTw DOUBLE, destUso TINYINT, Mui INT);
INSERT INTO divisori VALUES (1,2,'Parete tra camere',45,0,0,1,1);
CREATE TABLE divElem (ID INT, nr TINYINT, cat VARCHAR(5), descr VARCHAR(255), descrDett TEXT, massaSup DOUBLE, area DOUBLE, Rw DOUBLE, cod VARCHAR(5), orient INT);
INSERT INTO divElem VALUES (1,0,'TPU','Laterizio 25 cm','',250,11,50,'',1);
CREATE TABLE divAdd (ID INT, nr TINYINT, cat VARCHAR(5), descr VARCHAR(255), descrDett TEXT, massaSup DOUBLE, DRw DOUBLE, datoAdd DOUBLE, cod VARCHAR(255), orient INT);
CREATE TABLE divGiunti (ID INT, nr TINYINT, tipo TINYINT, lungh DOUBLE);
INSERT INTO divGiunti VALUES (1,1,1,4),(1,2,1,3),(1,3,1,4),(1,4,1,3);
CREATE TABLE calpestio (ID INT, tipo TINYINT, descr TEXT, indice DOUBLE, destUso TINYINT, Mui INT, bLijLab TINYINT);
INSERT INTO calpestio VALUES (1,3,'Solaio soggiorno',0,1,1,0);
CREATE TABLE calpElem (ID INT, nr TINYINT, cat VARCHAR(5), descr VARCHAR(255), descrDett TEXT, massaSup DOUBLE, area DOUBLE, Rw DOUBLE, Lnw REAL, orient INT);
INSERT INTO calpElem VALUES (1,0,'TSU','Solaio laterocemento 20+4','',300,20,50,80,0);
CREATE TABLE calpAdd (ID INT, nr TINYINT, cat VARCHAR(5), descr VARCHAR(255), descrDett TEXT, massaSup DOUBLE, DRw DOUBLE, DLw DOUBLE, datoAdd DOUBLE, orient INT);
CREATE TABLE calpGiunti (ID INT, nr TINYINT, tipo TINYINT, lungh DOUBLE);
CREATE TABLE assorb (ID INT, descr TEXT, tipo TINYINT, vol DOUBLE, indice DOUBLE, destUso INT, tipoScuola TINYINT);
INSERT INTO assorb VALUES (1,'Palestra',2,900,0,7,2);
CREATE TABLE assElem (ID INT, nr INT, tipo TINYINT, descr TEXT, area DOUBLE, Hz125 DOUBLE, Hz250 DOUBLE, Hz500 DOUBLE, kHz1 DOUBLE, kHz2 DOUBLE, kHz4 DOUBLE);
INSERT INTO assElem VALUES (1,1,0,'Parete in legno',300,0.15,0.11,0.1,0.07,0.06,0.07);
CREATE TABLE pareti (IDpar INT, cat VARCHAR(10), descr TEXT, descrDett TEXT, file VARCHAR(255), azienda VARCHAR(255), spess DOUBLE, massaSup DOUBLE, areaTot DOUBLE, orient INT, Rw DOUBLE, Lnw DOUBLE, datoAdd DOUBLE, tipoDeltaR TINYINT, tipoDeltaL TINYINT);
INSERT INTO pareti VALUES (5,'TPU','Parete in laterizio intonacata','','','',0.28,280,0,1,51,0,0,0,0);
CREATE TABLE paretiMat (IDpar INT, nr INT, ID INT, cat VARCHAR(5), descr TEXT, spess DOUBLE, rho DOUBLE, lambda DOUBLE, C DOUBLE, mu DOUBLE, rigDin DOUBLE, vent TINYINT, epsEst DOUBLE, epsInt DOUBLE, bUte TINYINT);
INSERT INTO paretiMat VALUES (5,1,1,'INT','Intonaco di calce',0.015,1800,0.9,0.24,20,0,0,0.9,0.9,0),
 (5,2,2,'MUR','Laterizio porizzato',0.25,1000,0.2,0.24,10,0,0,0.9,0.9,0);
