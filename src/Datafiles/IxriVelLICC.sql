-- Data for C:\FENVINIX\Datafiles\IxriVelLICC.mdb (menu Capacitor > Low Inductance > LICC, chip "Low Inductance - LICC").
-- Part number = size prefix (0306 -> LD16, 0508 -> LD17) & voltage code & dielectric code & cap code,
-- e.g. LD17 & 4 & C & 104 = LD174C104. After a tolerance click the key becomes size & "XX" & cap code
-- (e.g. 0508XX104): tblPartKey maps both keys to the same part data.
-- Units: frequency MHz, capacitance pF, inductance nH, ESR and |Z| ohm, S-parameters dB and degrees.

-- Sizes in list order, with the pad-layout, spec-sheet and S2P-file links of each size.
CREATE TABLE tblSize (
    SortOrder     INTEGER,
    Size          TEXT COLLATE NOCASE,
    hyperlinkPAD  TEXT,
    hyperlinkSPEC TEXT,
    hyperlinkS2P  TEXT
);
INSERT INTO tblSize VALUES (1, '0306', 'https://www.vendor.example/licc/0306/pad-layout.pdf', 'https://www.vendor.example/licc/0306/datasheet.pdf', 'https://www.vendor.example/licc/0306/ld16.s2p');
INSERT INTO tblSize VALUES (2, '0508', 'https://www.vendor.example/licc/0508/pad-layout.pdf', 'https://www.vendor.example/licc/0508/datasheet.pdf', 'https://www.vendor.example/licc/0508/ld17.s2p');

-- Orderable combinations as the lists show them: "CCC = <number>pF", "<code> = <dielectric>", "<code> = <n>V".
CREATE TABLE tblOption (
    SortOrder INTEGER,
    Size      TEXT COLLATE NOCASE,
    Cap       TEXT COLLATE NOCASE,
    Temp      TEXT COLLATE NOCASE,
    Voltage   TEXT COLLATE NOCASE
);
INSERT INTO tblOption VALUES (1, '0306', '104 = 100000pF', 'C = X7R', '4 = 4V');
INSERT INTO tblOption VALUES (2, '0508', '104 = 100000pF', 'C = X7R', '4 = 4V');

-- Looked up on every part-number change: C1MHz (pF) becomes the capacitance GetESR uses, SRF (MHz) is shown.
CREATE TABLE FENVINIX_Caps (
    [Part Number] TEXT COLLATE NOCASE PRIMARY KEY,
    C1MHz         REAL,
    SRF           REAL
);
INSERT INTO FENVINIX_Caps VALUES ('LD164C104', 100000, 50.3);
INSERT INTO FENVINIX_Caps VALUES ('LD174C104', 100000, 48);
INSERT INTO FENVINIX_Caps VALUES ('0306XX104', 100000, 50.3);
INSERT INTO FENVINIX_Caps VALUES ('0508XX104', 100000, 48);

-- Lookup keys the program uses -> the part whose data they read.
CREATE TABLE tblPartKey (
    LookupKey  TEXT COLLATE NOCASE PRIMARY KEY,
    PartNumber TEXT COLLATE NOCASE
);
INSERT INTO tblPartKey VALUES ('LD164C104', 'LD164C104');
INSERT INTO tblPartKey VALUES ('0306XX104', 'LD164C104');
INSERT INTO tblPartKey VALUES ('LD174C104', 'LD174C104');
INSERT INTO tblPartKey VALUES ('0508XX104', 'LD174C104');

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
INSERT INTO tblPart VALUES ('LD164C104', 50.3, 10, 100000, 0.1, 12, 40, 274, 0.0186, 'NO', 0.1, '100nF', '0.05nH', '0.05nH', '0.0055', '0.0055');
INSERT INTO tblPart VALUES ('LD174C104', 48, 10, 100000, 0.11, 12, 40, 339, 0.0151, 'YES', 0.11, '100nF', '0.055nH', '0.055nH', '0.0045', '0.0045');

-- Measured sweep of each part: ESRval and Impval (|Z|) in ohm, Qval, LVal (inductance) in nH.
CREATE TABLE tblPartFreq (
    PartNumber TEXT COLLATE NOCASE,
    Mhz        REAL,
    ESRval     REAL,
    Impval     REAL,
    Qval       REAL,
    LVal       REAL
);
INSERT INTO tblPartFreq VALUES ('LD164C104', 12, 0.0110, 0.1252, 11.34, 0.105);
INSERT INTO tblPartFreq VALUES ('LD164C104', 15, 0.0119, 0.0970,  8.09, 0.104);
INSERT INTO tblPartFreq VALUES ('LD164C104', 20, 0.0131, 0.0679,  5.09, 0.103);
INSERT INTO tblPartFreq VALUES ('LD164C104', 26, 0.0144, 0.0468,  3.09, 0.102);
INSERT INTO tblPartFreq VALUES ('LD164C104', 30, 0.0152, 0.0373,  2.24, 0.101);
INSERT INTO tblPartFreq VALUES ('LD164C104', 35, 0.0161, 0.0283,  1.44, 0.101);
INSERT INTO tblPartFreq VALUES ('LD164C104', 40, 0.0170, 0.0224,  0.86, 0.100);
INSERT INTO tblPartFreq VALUES ('LD174C104', 12, 0.0090, 0.1243, 13.77, 0.115);
INSERT INTO tblPartFreq VALUES ('LD174C104', 15, 0.0097, 0.0959,  9.83, 0.114);
INSERT INTO tblPartFreq VALUES ('LD174C104', 20, 0.0108, 0.0663,  6.05, 0.113);
INSERT INTO tblPartFreq VALUES ('LD174C104', 26, 0.0119, 0.0445,  3.61, 0.112);
INSERT INTO tblPartFreq VALUES ('LD174C104', 30, 0.0125, 0.0345,  2.57, 0.111);
INSERT INTO tblPartFreq VALUES ('LD174C104', 35, 0.0133, 0.0249,  1.58, 0.111);
INSERT INTO tblPartFreq VALUES ('LD174C104', 40, 0.0140, 0.0185,  0.87, 0.110);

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
INSERT INTO tblSParam VALUES ('LD164C104', 12, -58.0491, -84.89, -0.00096, 0.07);
INSERT INTO tblSParam VALUES ('LD164C104', 15, -60.2626, -82.90, -0.00104, 0.06);
INSERT INTO tblSParam VALUES ('LD164C104', 20, -63.3625, -78.84, -0.00114, 0.04);
INSERT INTO tblSParam VALUES ('LD164C104', 26, -66.5926, -72.06, -0.00125, 0.03);
INSERT INTO tblSParam VALUES ('LD164C104', 30, -68.5775, -65.90, -0.00132, 0.02);
INSERT INTO tblSParam VALUES ('LD164C104', 35, -70.9688, -55.30, -0.00140, 0.01);
INSERT INTO tblSParam VALUES ('LD164C104', 40, -72.9789, -40.76, -0.00148, 0.01);
INSERT INTO tblSParam VALUES ('LD174C104', 12, -58.1124, -85.78, -0.00079, 0.07);
INSERT INTO tblSParam VALUES ('LD174C104', 15, -60.3689, -84.14, -0.00085, 0.05);
INSERT INTO tblSParam VALUES ('LD174C104', 20, -63.5754, -80.58, -0.00094, 0.04);
INSERT INTO tblSParam VALUES ('LD174C104', 26, -67.0268, -74.48, -0.00103, 0.02);
INSERT INTO tblSParam VALUES ('LD174C104', 30, -69.2511, -68.72, -0.00109, 0.02);
INSERT INTO tblSParam VALUES ('LD174C104', 35, -72.0736, -57.72, -0.00116, 0.01);
INSERT INTO tblSParam VALUES ('LD174C104', 40, -74.6426, -40.93, -0.00122, 0.01);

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
WHERE p.PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE)
ORDER BY Mhz;

-- 1 = part number key
CREATE VIEW qry_LoadSPnative AS
SELECT Mhz, S11dB, S11Phase, S21dB AS S12dB, S21Phase AS S12Phase, S21dB, S11dB AS S22dB
FROM tblSParam WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE)
ORDER BY Mhz;

-- 1 = part number key (all the views below)
CREATE VIEW qryESRvsFREQ AS
SELECT Mhz AS Freq, ESRval AS ESR, Qval AS Q FROM tblPartFreq
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;

CREATE VIEW qryS11pnumFLY AS
SELECT Mhz, S11dB AS dB, S11Phase AS Phase FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;
CREATE VIEW qryS12pnumFLY AS
SELECT Mhz, S21dB AS dB, S21Phase AS Phase FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;
CREATE VIEW qryS21pnumFLY AS
SELECT Mhz, S21dB AS dB, S21Phase AS Phase FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;
CREATE VIEW qryS22pnumFLY AS
SELECT Mhz, S11dB AS dB, S11Phase AS Phase FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;

CREATE VIEW qryXYSParam11 AS
SELECT Mhz, S11dB AS dB FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;
CREATE VIEW qryXYSParam12 AS
SELECT Mhz, S21dB AS dB FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;
CREATE VIEW qryXYSParam21 AS
SELECT Mhz, S21dB AS dB FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;
CREATE VIEW qryXYSParam22 AS
SELECT Mhz, S11dB AS dB FROM tblSParam
WHERE PartNumber = (SELECT PartNumber FROM tblPartKey WHERE LookupKey = Param(1) COLLATE NOCASE) ORDER BY Mhz;

-- 1 = View item text
CREATE VIEW qry_GraphSetup AS
SELECT XAxisType, YAxisType, XValue, YValue FROM tblGraphSetup WHERE GraphName = Param(1) COLLATE NOCASE;
