-- Layers of the elements of the façade, partition and impact-noise calculations (modIO.SalvaElemMat /
-- ApriElemMat), keyed by calculation ID, tipo and element slot IDelem. Its columns are those of
-- modIO.CreaTabElemMat.
CREATE TABLE IF NOT EXISTS elemMat (ID INT DEFAULT 0, tipo INT DEFAULT 0, IDelem INT DEFAULT 0, nr INT DEFAULT 0, cat TEXT, descr TEXT, spess DOUBLE DEFAULT 0, rho DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, bUte BYTE DEFAULT 0);
