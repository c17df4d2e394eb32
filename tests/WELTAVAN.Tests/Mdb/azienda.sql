-- A company file (*.mdb, no password) in the Jet stand-in's form: elements keyed by ID with
-- titolo, materials keyed by ind, absorbers with azienda, and the calculations of an old project.
CREATE TABLE pareti (ID INT, cat TEXT, titolo TEXT, descrDett TEXT, cod TEXT, azienda TEXT, orient INT, spess DOUBLE, massaSup DOUBLE, Rw DOUBLE, Lnw DOUBLE);
INSERT INTO pareti VALUES (4,'TPA','Blocco cassero 30 intonacato','Blocco cassero in calcestruzzo 30 cm, intonaco sulle due facce','BC30','Acme Laterizi',1,0.33,560,56,0);
CREATE TABLE strati (ID INT, nr INT, cat TEXT, descr TEXT, spess DOUBLE, massaSup DOUBLE, lambda DOUBLE, C DOUBLE, mu DOUBLE, bUte INT);
INSERT INTO strati VALUES (4,1,'INT','Intonaco di calce e cemento',0.015,27,0.9,0.24,20,0),
 (4,2,'MUR','Blocco cassero in calcestruzzo',0.3,510,0.8,0.24,10,0),
 (4,3,'INT','Intonaco di calce e cemento',0.015,27,0.9,0.24,20,0);
CREATE TABLE materiali (ind INT, cat TEXT, nome TEXT, spess DOUBLE, rho DOUBLE, lambda DOUBLE, C DOUBLE, mu DOUBLE, rigDin DOUBLE);
INSERT INTO materiali VALUES (7,'RES','Materassino in polietilene reticolato 5 mm',0.005,30,0.04,0.43,1000,50);
CREATE TABLE alpha (ID INT, azienda TEXT, descr TEXT, Hz125 DOUBLE, Hz250 DOUBLE, Hz500 DOUBLE, kHz1 DOUBLE, kHz2 DOUBLE, kHz4 DOUBLE);
INSERT INTO alpha VALUES (3,'Acme Laterizi','Pannello in lana di roccia 40 mm',0.2,0.55,0.9,0.95,0.9,0.85);
CREATE TABLE facciate (ID INT, descr TEXT, vol DOUBLE, corrK INT, indForma INT, indH INT, indAlpha INT, destUso INT, Mui INT);
INSERT INTO facciate VALUES (2,'Facciata camera su strada',40,0,-1,0,0,1,1);
CREATE TABLE faccElem (ID INT, nr INT, cat TEXT, cod TEXT, descr TEXT, descrDett TEXT, area DOUBLE, Rw DOUBLE, Dnew DOUBLE);
INSERT INTO faccElem VALUES (2,1,'TPA','BC30','Blocco cassero 30 intonacato','',10,56,0),
 (2,2,'SU','','Finestra doppio vetro','',2,36,0);
CREATE TABLE elemStrati (ID INT, tipo INT, IDelem INT, nr INT, cat TEXT, descr TEXT, spess DOUBLE, massaSup DOUBLE, bUte INT);
INSERT INTO elemStrati VALUES (2,1,1,1,'MUR','Blocco cassero in calcestruzzo',0.3,510,0),
 (5,2,0,1,'MUR','Laterizio forato 12 cm',0.12,96,0);
CREATE TABLE divisori (ID INT, tipo INT, descr TEXT, destUso INT, vol DOUBLE, Mui INT);
INSERT INTO divisori VALUES (5,2,'Parete tra alloggi',1,50,1);
CREATE TABLE divElem (ID INT, nr INT, cat TEXT, cod TEXT, orient INT, descr TEXT, descrDett TEXT, massaSup DOUBLE, area DOUBLE, Rw DOUBLE);
INSERT INTO divElem VALUES (5,0,'TPA','',1,'Laterizio forato 12 cm intonacato','',150,12,45);
CREATE TABLE divAdd (ID INT, nr INT, cat TEXT, cod TEXT, orient INT, descr TEXT, titolo TEXT, descrDett TEXT, massaSup DOUBLE, DRw DOUBLE, datoAdd DOUBLE);
INSERT INTO divAdd VALUES (5,0,'APA','',1,'Controparete in cartongesso su lana minerale','','',20,8,0.05);
CREATE TABLE divGiunti (ID INT, nr INT, tipo INT, lungh DOUBLE);
INSERT INTO divGiunti VALUES (5,1,1,4),(5,2,1,3),(5,3,1,4),(5,4,1,3);
CREATE TABLE calpestio (ID INT, tipo INT, descr TEXT, destUso INT, Mui INT);
INSERT INTO calpestio VALUES (6,0,'Solaio tra alloggi',1,1);
CREATE TABLE assorb (ID INT, descr TEXT, tipo INT, vol DOUBLE, destUso INT, tipoScuola INT, Mui INT);
INSERT INTO assorb VALUES (8,'Aula didattica',1,180,7,1,1);
CREATE TABLE assElem (ID INT, nr INT, tipo INT, descr TEXT, area DOUBLE, Hz125 DOUBLE, Hz250 DOUBLE, Hz500 DOUBLE, kHz1 DOUBLE, kHz2 DOUBLE, kHz4 DOUBLE);
INSERT INTO assElem VALUES (8,1,0,'Controsoffitto fonoassorbente',60,0.3,0.6,0.8,0.85,0.85,0.8),
 (8,2,1,'Persone sedute',25,0.15,0.25,0.4,0.45,0.45,0.45);
