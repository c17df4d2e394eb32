-- Tables of the project template that the saving code writes without creating them:
-- samples and readings of a field test, client data, layers of the elements.
CREATE TABLE calc (tipo INTEGER DEFAULT 0, ID INTEGER DEFAULT 0, descr TEXT, Mh INTEGER DEFAULT 0, Ch INTEGER DEFAULT 0, mui INTEGER DEFAULT 0, Xh DOUBLE DEFAULT 0);
CREATE TABLE mis (tipo INTEGER DEFAULT 0, ID INTEGER DEFAULT 0, IDmis INTEGER DEFAULT 0, X DOUBLE DEFAULT 0);
CREATE TABLE anagr (committente TEXT, indirizzo TEXT, telefono TEXT, email TEXT, esecutore TEXT, commento TEXT);
CREATE TABLE elemMat (ID INTEGER DEFAULT 0, tipo INTEGER DEFAULT 0, IDelem INTEGER DEFAULT 0, nr INTEGER DEFAULT 0, cat TEXT, descr TEXT, spess DOUBLE DEFAULT 0, rho DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, bUte INTEGER DEFAULT 0);
