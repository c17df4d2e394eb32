-- The Telsatix (DALSANIX) products read by FrmParete and Database.ApriMatTelsatix: matTelsatix
-- lists them by category (ISO, IMP, CLS, GEO: the categories FrmParete offers them for), with C in
-- kcal/kgK; matTelsatixSpess holds, for the products chosen by thickness (ISO, and IMP outside IDs
-- 16 to 35 apart from 20), one row per thickness, ind being the product's ID. A row of thickness 0
-- leaves the thickness free (the membranes, also added under STIROBIT by cboImp's index + 11).
CREATE TABLE matTelsatix (ID INTEGER, cat TEXT, descr TEXT, spess DOUBLE DEFAULT 0, rho DOUBLE DEFAULT 0,
  lambda DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, res DOUBLE DEFAULT 0, C DOUBLE DEFAULT 0, mu DOUBLE DEFAULT 0);
CREATE TABLE matTelsatixSpess (ID INTEGER, ind INTEGER, cat TEXT, descr TEXT, spess DOUBLE DEFAULT 0, rho DOUBLE DEFAULT 0,
  lambda DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, res DOUBLE DEFAULT 0, C DOUBLE DEFAULT 0, mu DOUBLE DEFAULT 0);

INSERT INTO matTelsatix (ID,cat,descr,spess,rho,lambda,massaSup,res,C,mu) VALUES
 (1,'ISO','DALSANIX EPS 100 polistirene espanso sinterizzato',0,20,0.036,0,0,0.346,60),
 (2,'ISO','DALSANIX EPS 150 grafite',0,25,0.031,0,0,0.346,60),
 (3,'ISO','STIRODACH EPS 200 pannello sottotegola',0,30,0.034,0,0,0.346,70),
 (4,'ISO','STIROBIT EPS 150 accoppiato a membrana',0,25,0.035,0,0,0.346,60),
 (5,'ISO','DALSANIX XPS 300 polistirene estruso',0,33,0.034,0,0,0.346,150),
 (11,'IMP','Bitume-polimero Poliestere 3 kg/mq',0,1000,0.17,3,0,0.239,50000),
 (12,'IMP','Bitume-polimero Poliestere 4 kg/mq',0,1000,0.17,4,0,0.239,50000),
 (13,'IMP','Bitume-polimero Poliestere Ardesiato 3,5 kg/mq',0,1000,0.17,3.5,0,0.239,50000),
 (14,'IMP','Bitume-polimero Velovetro 2 kg/mq',0,1000,0.17,2,0,0.239,50000),
 (15,'IMP','Bitume-polimero Velovetro 3 kg/mq',0,1000,0.17,3,0,0.239,50000),
 (16,'IMP','Barriera al vapore in polietilene 0,2 mm',0.0002,920,0.33,0.184,0.001,0.525,100000),
 (17,'IMP','Telo traspirante sottotegola in polipropilene',0.0006,250,0.22,0.15,0.003,0.406,50),
 (1,'CLS','Calcestruzzo alleggerito con argilla espansa',0.05,1000,0.3,50,0.167,0.239,6),
 (2,'CLS','Calcestruzzo alleggerito con perle di EPS',0.08,400,0.12,32,0.667,0.239,10),
 (3,'CLS','Massetto sabbia-cemento',0.05,2000,1.4,100,0.036,0.239,30),
 (1,'GEO','Geotessile non tessuto in polipropilene 200 g/mq',0.002,100,0.22,0.2,0.009,0.43,20),
 (2,'GEO','Geotessile non tessuto in poliestere 300 g/mq',0.003,100,0.2,0.3,0.015,0.31,20);

INSERT INTO matTelsatixSpess (ID,ind,cat,descr,spess,rho,lambda,massaSup,res,C,mu) VALUES
 (1,1,'ISO','DALSANIX EPS 100 polistirene espanso sinterizzato',0.02,20,0.036,0.4,0.556,0.346,60),
 (2,1,'ISO','DALSANIX EPS 100 polistirene espanso sinterizzato',0.04,20,0.036,0.8,1.111,0.346,60),
 (3,1,'ISO','DALSANIX EPS 100 polistirene espanso sinterizzato',0.06,20,0.036,1.2,1.667,0.346,60),
 (4,1,'ISO','DALSANIX EPS 100 polistirene espanso sinterizzato',0.08,20,0.036,1.6,2.222,0.346,60),
 (5,2,'ISO','DALSANIX EPS 150 grafite',0.04,25,0.031,1,1.29,0.346,60),
 (6,2,'ISO','DALSANIX EPS 150 grafite',0.08,25,0.030,2,2.667,0.346,60),
 (7,2,'ISO','DALSANIX EPS 150 grafite',0.12,25,0.030,3,4,0.346,60),
 (8,3,'ISO','STIRODACH EPS 200 pannello sottotegola',0.06,30,0.034,1.8,1.765,0.346,70),
 (9,3,'ISO','STIRODACH EPS 200 pannello sottotegola',0.08,30,0.034,2.4,2.353,0.346,70),
 (10,4,'ISO','STIROBIT EPS 150 accoppiato a membrana',0.04,25,0.035,1,1.143,0.346,60),
 (11,4,'ISO','STIROBIT EPS 150 accoppiato a membrana',0.06,25,0.035,1.5,1.714,0.346,60),
 (12,5,'ISO','DALSANIX XPS 300 polistirene estruso',0.03,33,0.034,0.99,0.882,0.346,150),
 (13,5,'ISO','DALSANIX XPS 300 polistirene estruso',0.05,33,0.035,1.65,1.429,0.346,150),
 (14,11,'IMP','Bitume-polimero Poliestere 3 kg/mq',0,1000,0.17,3,0,0.239,50000),
 (15,12,'IMP','Bitume-polimero Poliestere 4 kg/mq',0,1000,0.17,4,0,0.239,50000),
 (16,13,'IMP','Bitume-polimero Poliestere Ardesiato 3,5 kg/mq',0,1000,0.17,3.5,0,0.239,50000),
 (17,14,'IMP','Bitume-polimero Velovetro 2 kg/mq',0,1000,0.17,2,0,0.239,50000),
 (18,15,'IMP','Bitume-polimero Velovetro 3 kg/mq',0,1000,0.17,3,0,0.239,50000);
