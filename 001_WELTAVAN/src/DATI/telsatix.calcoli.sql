-- Catalogue tables of the façade, partition and impact-noise calculations.
-- DeltaLfs: façade shape level difference in dB (EN 12354-3 Annex C, fig. C.1), read by
-- ClsFacciata: tipo = shape (frmFormaFacc list position 0-9), h = line-of-sight height (0: <1.5 m,
-- 1: 1.5-2.5 m, 2: >2.5 m), a0..a2 = ceiling absorption alpha_w (<=0.3, 0.6, >=0.9); cells the
-- standard leaves without a value (n.a.) hold 0.
CREATE TABLE DeltaLfs (ID INTEGER PRIMARY KEY, tipo INTEGER, h INTEGER, a0 INTEGER, a1 INTEGER, a2 INTEGER);
INSERT INTO DeltaLfs (tipo, h, a0, a1, a2) VALUES
(0,0,0,0,0),
(0,1,0,0,0),
(0,2,0,0,0),
(1,0,0,0,0),
(1,1,-1,-1,0),
(1,2,0,0,1),
(2,0,0,0,0),
(2,1,-1,0,0),
(2,2,0,1,2),
(3,0,0,0,0),
(3,1,0,0,1),
(3,2,1,2,3),
(4,0,0,0,0),
(4,1,1,1,2),
(4,2,2,3,4),
(5,0,0,0,0),
(5,1,0,0,1),
(5,2,1,1,2),
(6,0,0,0,1),
(6,1,1,1,2),
(6,2,2,2,3),
(7,0,1,1,2),
(7,1,2,2,3),
(7,2,3,4,5),
(8,0,1,1,1),
(8,1,2,2,2),
(8,2,3,3,4),
(9,0,2,2,2),
(9,1,3,3,3),
(9,2,4,4,5);
-- giunti: vibration reduction index Kij of the junctions of ClsGiunto (EN 12354-1 Annex E),
-- Kij = c0 + c1*M + c2*M^2 + cAbs*|M| + nrDeltaL*DeltaL, kept between min and max (-100/100: no
-- limit). trasm is the path (1: i-(i+4) flanking-flanking, 2: i-S, 3: S-(i+4)); tipoM picks the
-- mass ratio of M as in ClsDivisorio.CalcKij (0: S/i, 1: (i+4)/S, 2: i/S, 3: (i+4)/i).
-- Rigid cross and T (case A: the separating element abuts the continuous flanking element; case B:
-- the separating element is continuous and meets the flanking element at right angle on the
-- receiving side), with flexible interlayers (+DeltaL for each interlayer crossed), light walls
-- (lightweight double-leaf walls with homogeneous elements), corner and change of thickness.
CREATE TABLE giunti (giunto INTEGER, trasm INTEGER, c0 DOUBLE, c1 DOUBLE, c2 DOUBLE, cAbs DOUBLE, max DOUBLE, min DOUBLE, tipoM INTEGER, bMassaMedia INTEGER, nrDeltaL INTEGER);
INSERT INTO giunti (giunto, trasm, c0, c1, c2, cAbs, max, min, tipoM, bMassaMedia, nrDeltaL) VALUES
(1,1,8.7,17.1,5.7,0,100,-100,0,0,0),
(1,2,8.7,0,5.7,0,100,-100,0,0,0),
(1,3,8.7,0,5.7,0,100,-100,1,0,0),
(2,1,5.7,14.1,5.7,0,100,-100,0,0,0),
(2,2,5.7,0,5.7,0,100,-100,0,0,0),
(2,3,5.7,0,5.7,0,100,-100,1,0,0),
(3,1,5.7,0,5.7,0,100,-100,3,0,0),
(3,2,5.7,14.1,5.7,0,100,-100,3,0,0),
(3,3,5.7,0,5.7,0,100,-100,1,0,0),
(4,1,3.7,14.1,5.7,0,100,-4,0,0,0),
(4,2,5.7,0,5.7,0,100,-100,0,0,1),
(4,3,5.7,0,5.7,0,100,-100,1,0,1),
(5,1,5.7,14.1,5.7,0,100,-100,0,0,2),
(5,2,5.7,0,5.7,0,100,-100,0,0,1),
(5,3,5.7,0,5.7,0,100,-100,1,0,1),
(6,1,5.7,14.1,5.7,0,100,-100,0,0,2),
(6,2,5.7,0,5.7,0,100,-100,0,0,1),
(6,3,5.7,0,5.7,0,100,-100,1,0,1),
(7,1,5.7,14.1,5.7,0,100,-100,0,0,0),
(7,2,5.7,0,5.7,0,100,-100,0,0,1),
(7,3,5.7,0,5.7,0,100,-100,1,0,1),
(8,1,5.7,0,5.7,0,100,-100,3,0,1),
(8,2,5.7,14.1,5.7,0,100,-100,3,0,1),
(8,3,5.7,0,5.7,0,100,-100,1,0,0),
(9,1,5.7,0,5.7,0,100,-100,3,0,1),
(9,2,5.7,14.1,5.7,0,100,-100,3,0,0),
(9,3,5.7,0,5.7,0,100,-100,1,0,1),
(10,1,10,20,0,0,100,-100,0,0,0),
(10,2,10,0,0,10,100,-100,0,0,0),
(10,3,10,0,0,10,100,-100,1,0,0),
(11,1,3,-14.2,32.2,0,100,-100,0,0,0),
(11,2,10,0,0,10,100,-100,0,0,0),
(11,3,10,0,0,10,100,-100,1,0,0),
(12,1,10,20,0,0,100,-100,0,0,0),
(12,2,10,0,0,10,100,-100,0,0,0),
(12,3,10,0,0,10,100,-100,1,0,0),
(13,1,3,-14.2,32.2,0,100,-100,0,0,0),
(13,2,10,0,0,10,100,-100,0,0,0),
(13,3,10,0,0,10,100,-100,1,0,0),
(14,1,-3,0,0,15,100,-2,0,0,0),
(14,2,-3,0,0,15,100,-2,0,0,0),
(14,3,-3,0,0,15,100,-2,1,0,0),
(15,1,-5,0,5,0,100,-100,0,0,0),
(15,2,-5,0,5,0,100,-100,0,0,0),
(15,3,-5,0,5,0,100,-100,1,0,0);
-- Junction types 16-25 (CLT, timber and lightweight lists of FrmDivInt and FrmCalpestio), single-number
-- values at f = fk = 500 Hz, where the standards' 3.3 lg(f/fk) terms vanish. T case A: the separating element
-- meets the flanking elements i and i+4, which lie in line; T case B: the separating element lies in line with
-- i and i+4 meets them at right angle (as for types 2 and 3).
-- 16-19 from EN ISO 12354-1:2017 Annex E, junctions of CLT elements. Cross: K = 10 + 10 M along the continuous
-- element, 23 across it, 18 at the corners; 16 (case A) has the flanking element continuous, 17 (case B) the
-- separating element. T: K = 22 between the elements in line, 15 at the corners; 18 case A, 19 case B.
-- 20-22 from EN ISO 12354-1:2017 Annex E, junctions of lightweight (timber-frame) double-leaf elements:
-- K = 10 + 20 M in line, 10 + 10 |M| at the corners; 20 cross, 21 T case A, 22 T case B.
-- 23-25 from UNI TR 11175, junctions between lightweight elements, same relations: 23 cross, 24 T case A,
-- 25 T case B.
INSERT INTO giunti (giunto, trasm, c0, c1, c2, cAbs, max, min, tipoM, bMassaMedia, nrDeltaL) VALUES
(16,1,10,10,0,0,100,-100,0,0,0),
(16,2,18,0,0,0,100,-100,0,0,0),
(16,3,18,0,0,0,100,-100,1,0,0),
(17,1,23,0,0,0,100,-100,0,0,0),
(17,2,18,0,0,0,100,-100,0,0,0),
(17,3,18,0,0,0,100,-100,1,0,0),
(18,1,22,0,0,0,100,-100,0,0,0),
(18,2,15,0,0,0,100,-100,0,0,0),
(18,3,15,0,0,0,100,-100,1,0,0),
(19,1,15,0,0,0,100,-100,3,0,0),
(19,2,22,0,0,0,100,-100,3,0,0),
(19,3,15,0,0,0,100,-100,1,0,0),
(20,1,10,20,0,0,100,-100,0,0,0),
(20,2,10,0,0,10,100,-100,0,0,0),
(20,3,10,0,0,10,100,-100,1,0,0),
(21,1,10,20,0,0,100,-100,0,0,0),
(21,2,10,0,0,10,100,-100,0,0,0),
(21,3,10,0,0,10,100,-100,1,0,0),
(22,1,10,0,0,10,100,-100,3,0,0),
(22,2,10,20,0,0,100,-100,3,0,0),
(22,3,10,0,0,10,100,-100,1,0,0),
(23,1,10,20,0,0,100,-100,0,0,0),
(23,2,10,0,0,10,100,-100,0,0,0),
(23,3,10,0,0,10,100,-100,1,0,0),
(24,1,10,20,0,0,100,-100,0,0,0),
(24,2,10,0,0,10,100,-100,0,0,0),
(24,3,10,0,0,10,100,-100,1,0,0),
(25,1,10,0,0,10,100,-100,3,0,0),
(25,2,10,20,0,0,100,-100,3,0,0),
(25,3,10,0,0,10,100,-100,1,0,0);
