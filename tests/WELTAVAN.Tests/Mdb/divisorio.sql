-- A partition with a lining on its side 0 and eight flanking elements, in columns both the
-- company file (*.mdb, ApriDivMdb) and the user file (zenvozoU.db, ApriDiv) are read from.
CREATE TABLE divisori (ID INT, tipo INT, descr TEXT, destUso INT, vol DOUBLE, Mui INT);
INSERT INTO divisori VALUES (3,2,'Parete tra alloggi con controparete',1,50,1);
CREATE TABLE divElem (ID INT, nr INT, cat TEXT, cod TEXT, orient INT, descr TEXT, descrDett TEXT, massaSup DOUBLE, area DOUBLE, Rw DOUBLE);
INSERT INTO divElem VALUES (3,0,'TPU','',1,'Blocco semipieno 25 cm intonacato','',300,12,53),
 (3,1,'TSU','',0,'Solaio superiore','',330,0,50),(3,5,'TSU','',0,'Solaio superiore','',330,0,50),
 (3,2,'TPU','',1,'Parete di facciata','',140,0,42),(3,6,'TPU','',1,'Parete di facciata','',140,0,42),
 (3,3,'TSU','',0,'Solaio inferiore','',330,0,50),(3,7,'TSU','',0,'Solaio inferiore','',330,0,50),
 (3,4,'TPU','',1,'Parete interna','',140,0,42),(3,8,'TPU','',1,'Parete interna','',140,0,42);
CREATE TABLE divAdd (ID INT, nr INT, cat TEXT, cod TEXT, orient INT, descr TEXT, descrDett TEXT, massaSup DOUBLE, DRw DOUBLE, datoAdd DOUBLE);
INSERT INTO divAdd VALUES (3,0,'APU','',1,'Controparete in cartongesso su lana minerale','',22,11,0.05);
CREATE TABLE divGiunti (ID INT, nr INT, tipo INT, lungh DOUBLE);
INSERT INTO divGiunti VALUES (3,1,1,4),(3,2,1,3),(3,3,1,4),(3,4,1,3);
CREATE TABLE elemMat (ID INT, tipo INT, IDelem INT, nr INT, cat TEXT, descr TEXT, spess DOUBLE, massaSup DOUBLE, bUte INT);
