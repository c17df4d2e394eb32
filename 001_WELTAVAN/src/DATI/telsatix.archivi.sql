-- Archives of the catalogue read by the layered-wall, material and element archives.
-- materiali: materials by source (norma = the Tag of FrmParete's source buttons); specific heat C
-- in kcal/(kg K); masonry and floors (MUR, SOL) also give surface mass and resistance; vent of an
-- air layer: 0 none, 1 slightly, 2 well ventilated.
CREATE TABLE materiali (ID INT DEFAULT 0, cat VARCHAR(5), norma VARCHAR(10), descr TEXT, spess DOUBLE DEFAULT 0,
  rho DOUBLE DEFAULT 0, lambda DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, res DOUBLE DEFAULT 0, C DOUBLE DEFAULT 0,
  mu DOUBLE DEFAULT 0, rigDin DOUBLE DEFAULT 0, vent TINYINT DEFAULT 0);
INSERT INTO materiali (ID,cat,norma,descr,spess,rho,lambda,C,mu,vent) VALUES
 (1,'INA','6946','Intercapedine d''aria non ventilata',0,1.23,0.025,0.24,1,0),
 (2,'INA','6946','Intercapedine d''aria debolmente ventilata',0,1.23,0.025,0.24,1,1),
 (3,'INA','6946','Intercapedine d''aria fortemente ventilata',0,1.23,0.025,0.24,1,2);
INSERT INTO materiali (ID,cat,norma,descr,spess,rho,lambda,C,mu,rigDin) VALUES
 (10,'CLS','10456','Calcestruzzo armato (1% acciaio)',0.2,2300,2.3,0.239,80,0),
 (11,'CLS','10456','Calcestruzzo di media densità',0.05,2000,1.35,0.239,60,0),
 (20,'INT','10351','Intonaco di calce e gesso',0.015,1400,0.7,0.239,10,0),
 (21,'INT','10351','Malta di calce o di calce e cemento',0.015,1800,0.9,0.239,20,0),
 (30,'ISO','10351','Polistirene espanso sinterizzato (EPS)',0.05,20,0.035,0.346,60,0),
 (31,'ISO','10351','Pannello in lana di roccia',0.05,40,0.037,0.246,1,0),
 (32,'ISO','10456','Polistirene espanso estruso (XPS)',0.04,35,0.034,0.346,150,0),
 (40,'LEG','10456','Legno di abete',0.02,450,0.12,0.382,50,0),
 (41,'LEG','10456','Pannello di scaglie orientate (OSB)',0.018,650,0.13,0.406,30,0),
 (50,'IMP','10456','Membrana bituminosa',0.004,1100,0.23,0.239,50000,0),
 (51,'IMP','10456','Barriera al vapore in polietilene',0.0002,980,0.33,0.43,100000,0),
 (60,'PAV','10456','Piastrelle in ceramica',0.01,2300,1.3,0.201,200,0),
 (70,'VAR','10456','Lastra in cartongesso',0.0125,900,0.25,0.239,10,0),
 (80,'RES','10456','Polietilene espanso reticolato',0.005,30,0.04,0.346,1000,40),
 (81,'RES','10456','Feltro in fibra di poliestere',0.01,40,0.04,0.346,1,15);
INSERT INTO materiali (ID,cat,norma,descr,spess,rho,lambda,massaSup,res,C,mu) VALUES
 (90,'MUR','10355','Parete in laterizio forato 8 cm',0.08,825,0.4,66,0.2,0.2,7),
 (91,'MUR','10355','Parete in laterizio forato 12 cm',0.12,750,0.387,90,0.31,0.2,7),
 (92,'MUR','10355','Blocco in laterizio semipieno 25 cm',0.25,900,0.472,225,0.53,0.2,7),
 (95,'SOL','10355','Solaio in laterocemento 16+4',0.2,1250,0.667,250,0.3,0.2,7),
 (96,'SOL','10355','Solaio in laterocemento 20+4',0.24,1208,0.686,290,0.35,0.2,7);
-- Pareti: the predefined elements of each category, in the order of FrmImageList's pictures of that
-- category (file = the My.Resources key). For windows and small elements spess holds the area, as
-- modEcho.CaricaElementi shows it; linings and screeds keep DeltaRw in Rw, DeltaLw in Lnw and the
-- dynamic stiffness or cavity in datoAdd (tipoDeltaL 0: the screed's DeltaLw is the one listed, not
-- recomputed from mass and stiffness); small elements keep Dnew in Lnw.
CREATE TABLE Pareti (IDpar INT DEFAULT 0, cat VARCHAR(10), descr TEXT, descrDett TEXT, file VARCHAR(255), azienda VARCHAR(255),
  spess DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, areaTot DOUBLE DEFAULT 0, orient INT DEFAULT 0, Rw DOUBLE DEFAULT 0,
  Lnw DOUBLE DEFAULT 0, datoAdd DOUBLE DEFAULT 0, tipoDeltaR TINYINT DEFAULT 0, tipoDeltaL TINYINT DEFAULT 0);
INSERT INTO Pareti (IDpar,cat,descr,descrDett,file,spess,massaSup,areaTot,orient,Rw,Lnw,datoAdd,tipoDeltaL) VALUES
 (1,'TPS','Laterizio forato 8 cm intonacato','Forato 8x25x25 con intonaco di 1,5 cm sulle due facce','TPS1',0.11,110,0,1,40,0,0,0),
 (2,'TPS','Laterizio forato 12 cm intonacato','Forato 12x25x25 con intonaco di 1,5 cm sulle due facce','TPS2',0.15,140,0,1,42,0,0,0),
 (3,'TPS','Blocco semipieno 25 cm intonacato','Blocco in laterizio semipieno con intonaco di 1,5 cm sulle due facce','TPS3',0.28,300,0,1,50,0,0,0),
 (10,'TPD','Doppia parete 8+8 cm con isolante 4 cm','Due forati da 8 cm, intercapedine con lana minerale, intonacata','TPD1',0.26,190,0,1,50,0,0,0),
 (11,'TPD','Doppia parete 12+8 cm con isolante 5 cm','Forati da 12 e 8 cm, intercapedine con lana minerale, intonacata','TPD2',0.31,230,0,1,53,0,0,0),
 (20,'TPL','Cartongesso 1+1 lastre, orditura 75 mm','Una lastra per lato su orditura metallica da 75 mm con lana minerale','TPL1',0.1,25,0,1,47,0,0,0),
 (21,'TPL','Cartongesso 2+2 lastre, orditura 75 mm','Due lastre per lato su orditura metallica da 75 mm con lana minerale','TPL2',0.125,45,0,1,55,0,0,0),
 (30,'TPC','Forato 12 cm con controparete in cartongesso','Controparete su orditura da 50 mm con lana minerale','TPC1',0.22,165,0,1,52,0,0,0),
 (31,'TPC','Blocco 25 cm con controparete in cartongesso','Controparete su orditura da 50 mm con lana minerale','TPC2',0.35,320,0,1,58,0,0,0),
 (40,'TSL','Solaio in laterocemento 20+4 intonacato','Travetti e pignatte 20 cm, soletta 4 cm, intonaco 1,5 cm','TSL1',0.255,330,0,0,50,80,0,0),
 (41,'TSL','Solaio in laterocemento 16+4 intonacato','Travetti e pignatte 16 cm, soletta 4 cm, intonaco 1,5 cm','TSL2',0.215,280,0,0,48,82,0,0),
 (50,'TSP','Solaio a predalles 5+20+5','Lastra predalles 5 cm, alleggerimento 20 cm, getto 5 cm','TSP1',0.3,420,0,0,55,77,0,0),
 (60,'AME','Massetto 5 cm su polietilene espanso 5 mm','Massetto sabbia e cemento su strato resiliente in polietilene espanso reticolato','AME1',0.055,100,0,0,3,21,40,0),
 (61,'AME','Massetto 6 cm su feltro di poliestere 10 mm','Massetto sabbia e cemento su feltro in fibra di poliestere','AME2',0.07,120,0,0,4,28,15,0),
 (70,'SE','Finestra in PVC con vetrocamera 4-16-4','Telaio in PVC, vetrocamera 4-16-4','',1.8,0,1.8,1,32,0,0,0),
 (71,'SE','Porta-finestra in legno con vetro stratificato','Telaio in legno, vetro 33.1-15-4','',2.6,0,2.6,1,38,0,0,0),
 (80,'PE','Presa d''aria di ventilazione d. 100 mm','Foro passante con griglia','',0.0079,0,0.0079,1,0,38,0,0);
