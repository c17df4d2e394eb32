-- An old user file echo7ute.mdb (under modCom.psswdEcho) in the Jet stand-in's form: elements
-- keyed by IDpar with descr, materials keyed by ind, absorbers with tipo (coefficients from the
-- sixth column); no calculations.
CREATE TABLE pareti (IDpar INT, cat TEXT, descr TEXT, descrDett TEXT, orient INT, spess DOUBLE, massaSup DOUBLE, Rw DOUBLE, Lnw DOUBLE);
INSERT INTO pareti VALUES (2,'TSU','Solaio in laterocemento 20+4','',0,0.24,300,50,80);
CREATE TABLE strati (ID INT, nr INT, cat TEXT, descr TEXT, spess DOUBLE, massaSup DOUBLE, bUte INT);
INSERT INTO strati VALUES (2,1,'SOL','Solaio in laterocemento 20+4',0.24,300,0);
CREATE TABLE materiali (ind INT, cat TEXT, nome TEXT, spess DOUBLE, rho DOUBLE, lambda DOUBLE, C DOUBLE, mu DOUBLE);
INSERT INTO materiali VALUES (1,'LEG','Pannello OSB',0.018,650,0.13,0.41,200);
CREATE TABLE alpha (ID INT, nr INT, tipo INT, azienda TEXT, descr TEXT, Hz125 DOUBLE, Hz250 DOUBLE, Hz500 DOUBLE, kHz1 DOUBLE, kHz2 DOUBLE, kHz4 DOUBLE);
INSERT INTO alpha VALUES (1,1,0,'UTE','Intonaco liscio',0.01,0.01,0.02,0.02,0.02,0.03);
