-- Data for C:\FENVINIX\Datafiles\IxriVelIDC.mdb (menu Capacitor > Low Inductance > IDC, chip "Low Inductance - IDC").
-- Part number = size prefix (0508 -> W2L1, 0612 -> W3L1) & voltage code & dielectric code & cap code,
-- e.g. W2L1 & 4 & C & 104 = W2L14C104.
-- Units: frequency MHz, capacitance pF, inductance nH, ESR and |Z| ohm, S-parameters dB and degrees.

-- Sizes in list order, with the pad-layout, spec-sheet and S2P-file links of each size.
CREATE TABLE tblSize (
    SortOrder     INTEGER,
    Size          TEXT COLLATE NOCASE,
    hyperlinkPAD  TEXT,
    hyperlinkSPEC TEXT,
    hyperlinkS2P  TEXT
);
INSERT INTO tblSize VALUES (1, '0508', 'https://www.vendor.example/idc/0508/pad-layout.pdf', 'https://www.vendor.example/idc/0508/datasheet.pdf', 'https://www.vendor.example/idc/0508/w2l1.s2p');
INSERT INTO tblSize VALUES (2, '0612', 'https://www.vendor.example/idc/0612/pad-layout.pdf', 'https://www.vendor.example/idc/0612/datasheet.pdf', 'https://www.vendor.example/idc/0612/w3l1.s2p');

-- Orderable combinations as the lists show them: "CCC = <number>pF", "<code> = <dielectric>", "<code> = <n>V".
CREATE TABLE tblOption (
    SortOrder INTEGER,
    Size      TEXT COLLATE NOCASE,
    Cap       TEXT COLLATE NOCASE,
    Temp      TEXT COLLATE NOCASE,
    Voltage   TEXT COLLATE NOCASE
);
INSERT INTO tblOption VALUES (1, '0508', '104 = 100000pF', 'C = X7R', '4 = 4V');
INSERT INTO tblOption VALUES (2, '0612', '104 = 100000pF', 'C = X7R', '4 = 4V');

-- Looked up on every part-number change: C1MHz (pF) becomes the capacitance GetESR uses, SRF (MHz) is shown.
CREATE TABLE FENVINIX_Caps (
    [Part Number] TEXT COLLATE NOCASE PRIMARY KEY,
    C1MHz         REAL,
    SRF           REAL
);
INSERT INTO FENVINIX_Caps VALUES ('W2L14C104', 100000, 50.3);
INSERT INTO FENVINIX_Caps VALUES ('W3L14C104', 100000, 48);

-- Part header. SRF and sweep LowF..HighF in MHz, C1Mhz in pF, Ind1 and ESLval in nH, ESRatSRF in ohm,
-- CalcQ1 = Q at 1 MHz, PointsPerDecade is read but not used by these families. SParam 'YES' offers the
-- S-parameter views. PC1/PL1/PL2/PR1/PR2 are the equivalent-circuit texts shown as they are.
-- The sweeps stop below the SRF, so the effective capacitance C/(1 - (2 pi f)^2 L C) stays positive.
CREATE TABLE tblPart (
    PartNumber      TEXT COLLATE NOCASE PRIMARY KEY,
    SRF             REAL,
    PointsPerDecade INTEGER,
    C1Mhz           REAL,
    Ind1            REAL,
    LowF            REAL,
    HighF           REAL,
    CalcQ1          REAL,
    ESRatSRF        REAL,
    SParam          TEXT,
    ESLval          REAL,
    PC1             TEXT,
    PL1             TEXT,
    PL2             TEXT,
    PR1             TEXT,
    PR2             TEXT
);
INSERT INTO tblPart VALUES ('W2L14C104', 50.3, 10, 100000, 0.1, 12, 40, 589, 0.0133, 'YES', 0.1, '100nF', '0.05nH', '0.05nH', '0.0035', '0.0035');
INSERT INTO tblPart VALUES ('W3L14C104', 48, 10, 100000, 0.11, 12, 40, 612, 0.0108, 'NO', 0.11, '100nF', '0.055nH', '0.055nH', '0.003', '0.003');

-- Measured sweep of each part: ESRval and Impval (|Z|) in ohm, Qval, LVal (inductance) in nH.
CREATE TABLE tblPartFreq (
    PartNumber TEXT COLLATE NOCASE,
    Mhz        REAL,
    ESRval     REAL,
    Impval     REAL,
    Qval       REAL,
    LVal       REAL
);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 12, 0.0070, 0.1251, 17.85, 0.102);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 15, 0.0077, 0.0969, 12.54, 0.101);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 20, 0.0088, 0.0676,  7.61, 0.100);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 26, 0.0099, 0.0461,  4.55, 0.099);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 30, 0.0105, 0.0360,  3.28, 0.099);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 35, 0.0113, 0.0265,  2.12, 0.098);
INSERT INTO tblPartFreq VALUES ('W2L14C104', 40, 0.0120, 0.0193,  1.26, 0.098);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 12, 0.0060, 0.1243, 20.70, 0.112);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 15, 0.0066, 0.0959, 14.49, 0.111);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 20, 0.0074, 0.0662,  8.89, 0.110);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 26, 0.0083, 0.0442,  5.23, 0.109);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 30, 0.0088, 0.0337,  3.69, 0.109);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 35, 0.0094, 0.0237,  2.31, 0.108);
INSERT INTO tblPartFreq VALUES ('W3L14C104', 40, 0.0100, 0.0161,  1.26, 0.108);

-- S-parameters in a 50 ohm series-through fixture (dB, degrees). The parts are symmetric and reciprocal,
-- so the views give S22 = S11 and S12 = S21. Parts with SParam 'NO' have rows too: the loaders read them
-- into the cursor readouts, only the S-parameter views are not offered for those parts.
CREATE TABLE tblSParam (
    PartNumber TEXT COLLATE NOCASE,
    Mhz        REAL,
    S11dB      REAL,
    S11Phase   REAL,
    S21dB      REAL,
    S21Phase   REAL
);
INSERT INTO tblSParam VALUES ('W2L14C104', 12, -58.0531, -86.72, -0.00061, 0.07);
INSERT INTO tblSParam VALUES ('W2L14C104', 15, -60.2750, -85.39, -0.00067, 0.06);
INSERT INTO tblSParam VALUES ('W2L14C104', 20, -63.4036, -82.48, -0.00077, 0.04);
INSERT INTO tblSParam VALUES ('W2L14C104', 26, -66.7239, -77.58, -0.00086, 0.03);
INSERT INTO tblSParam VALUES ('W2L14C104', 30, -68.8851, -73.00, -0.00091, 0.02);
INSERT INTO tblSParam VALUES ('W2L14C104', 35, -71.5504, -64.70, -0.00098, 0.01);
INSERT INTO tblSParam VALUES ('W2L14C104', 40, -74.2748, -51.63, -0.00104, 0.01);
INSERT INTO tblSParam VALUES ('W3L14C104', 12, -58.1091, -87.16, -0.00053, 0.07);
INSERT INTO tblSParam VALUES ('W3L14C104', 15, -60.3670, -86.00, -0.00058, 0.05);
INSERT INTO tblSParam VALUES ('W3L14C104', 20, -63.5875, -83.54, -0.00064, 0.04);
INSERT INTO tblSParam VALUES ('W3L14C104', 26, -67.0936, -79.15, -0.00072, 0.02);
INSERT INTO tblSParam VALUES ('W3L14C104', 30, -69.4544, -74.83, -0.00076, 0.02);
INSERT INTO tblSParam VALUES ('W3L14C104', 35, -72.5172, -66.59, -0.00082, 0.01);
INSERT INTO tblSParam VALUES ('W3L14C104', 40, -75.8527, -51.66, -0.00087, 0.01);

-- Axis setup per View item text ("Log" = logarithmic axis; XValue/YValue are the axis captions).
CREATE TABLE tblGraphSetup (
    GID       INTEGER PRIMARY KEY AUTOINCREMENT,
    GraphName TEXT COLLATE NOCASE,
    XAxisType TEXT,
    YAxisType TEXT,
    XValue    TEXT,
    YValue    TEXT
);
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('S11/S22 vs FREQ (smith)', 'Linear', 'Linear', 'Mhz', 'dB');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('S12/21 vs FREQ (smith)', 'Linear', 'Linear', 'Mhz', 'dB');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('ESR vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Ohms');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('Q vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Q');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('S11/S22 vs FREQ (x,y)', 'Log', 'Linear', 'Mhz', 'dB');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('S12/S21 vs FREQ (x,y)', 'Log', 'Linear', 'Mhz', 'dB');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('Current vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Amps');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('Impedance vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Ohms');
INSERT INTO tblGraphSetup (GraphName, XAxisType, YAxisType, XValue, YValue) VALUES ('Inductance vs FREQ (x,y)', 'Log', 'Linear', 'Mhz', 'L');

-- Saved queries. Param(n) is the n-th value the program adds to the command.
CREATE VIEW qry_SizeSelect AS
SELECT Size FROM tblSize ORDER BY SortOrder;

-- 1 = size text
CREATE VIEW qry_CapSelect AS
SELECT Cap FROM tblOption WHERE Size = Param(1) COLLATE NOCASE
GROUP BY Cap ORDER BY MIN(SortOrder);

-- 1 = size text, 2 = cap text
CREATE VIEW qry_DialSelect AS
SELECT Temp FROM tblOption WHERE Size = Param(1) COLLATE NOCASE AND Cap = Param(2) COLLATE NOCASE
GROUP BY Temp ORDER BY MIN(SortOrder);

-- 1 = size text, 2 = cap text, 3 = dielectric text
CREATE VIEW qry_voltselect AS
SELECT Voltage FROM tblOption
WHERE Size = Param(1) COLLATE NOCASE AND Cap = Param(2) COLLATE NOCASE AND Temp = Param(3) COLLATE NOCASE
GROUP BY Voltage ORDER BY MIN(SortOrder);

-- 1 = size text
CREATE VIEW qryGetSizeVariables AS
SELECT hyperlinkPAD, hyperlinkSPEC, hyperlinkS2P FROM tblSize WHERE Size = Param(1) COLLATE NOCASE;

-- 1 = part number key. One row per frequency, each with the part's own fields.
CREATE VIEW qryGetPART AS
SELECT p.SRF, p.PointsPerDecade, p.C1Mhz, p.Ind1, p.LowF, p.HighF, p.CalcQ1, p.ESRatSRF, p.SParam, p.ESLval,
       p.PC1, p.PL1, p.PL2, p.PR1, p.PR2, f.Mhz, f.ESRval, f.Impval, f.Qval, f.LVal
FROM tblPart p JOIN tblPartFreq f ON f.PartNumber = p.PartNumber
WHERE p.PartNumber = Param(1) COLLATE NOCASE
ORDER BY Mhz;

-- 1 = part number key
CREATE VIEW qry_LoadSPnative AS
SELECT Mhz, S11dB, S11Phase, S21dB AS S12dB, S21Phase AS S12Phase, S21dB, S11dB AS S22dB
FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;

-- 1 = part number key (all the views below)
CREATE VIEW qryESRvsFREQ AS
SELECT Mhz AS Freq, ESRval AS ESR, Qval AS Q FROM tblPartFreq WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;

CREATE VIEW qryS11pnumFLY AS
SELECT Mhz, S11dB AS dB, S11Phase AS Phase FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
CREATE VIEW qryS12pnumFLY AS
SELECT Mhz, S21dB AS dB, S21Phase AS Phase FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
CREATE VIEW qryS21pnumFLY AS
SELECT Mhz, S21dB AS dB, S21Phase AS Phase FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
CREATE VIEW qryS22pnumFLY AS
SELECT Mhz, S11dB AS dB, S11Phase AS Phase FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;

CREATE VIEW qryXYSParam11 AS
SELECT Mhz, S11dB AS dB FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
CREATE VIEW qryXYSParam12 AS
SELECT Mhz, S21dB AS dB FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
CREATE VIEW qryXYSParam21 AS
SELECT Mhz, S21dB AS dB FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
CREATE VIEW qryXYSParam22 AS
SELECT Mhz, S11dB AS dB FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;

-- 1 = View item text
CREATE VIEW qry_GraphSetup AS
SELECT XAxisType, YAxisType, XValue, YValue FROM tblGraphSetup WHERE GraphName = Param(1) COLLATE NOCASE;
