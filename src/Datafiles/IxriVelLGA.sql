-- Data for C:\FENVINIX\Datafiles\IxriVelLGA.mdb (menu Capacitor > Low Inductance > LGA, chip "Low Inductance - LGA").
-- Part number = size prefix (0306 -> LG22, 0508 -> LG32) & voltage code & dielectric code & cap code,
-- e.g. LG22 & 4 & C & 104 = LG224C104.
-- Units: frequency MHz, capacitance pF, inductance nH, ESR and |Z| ohm, S-parameters dB and degrees.

-- Sizes in list order, with the pad-layout, spec-sheet and S2P-file links of each size.
CREATE TABLE tblSize (
    SortOrder     INTEGER,
    Size          TEXT COLLATE NOCASE,
    hyperlinkPAD  TEXT,
    hyperlinkSPEC TEXT,
    hyperlinkS2P  TEXT
);
INSERT INTO tblSize VALUES (1, '0306', 'https://www.vendor.example/lga/0306/pad-layout.pdf', 'https://www.vendor.example/lga/0306/datasheet.pdf', 'https://www.vendor.example/lga/0306/lg22.s2p');
INSERT INTO tblSize VALUES (2, '0508', 'https://www.vendor.example/lga/0508/pad-layout.pdf', 'https://www.vendor.example/lga/0508/datasheet.pdf', 'https://www.vendor.example/lga/0508/lg32.s2p');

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
INSERT INTO FENVINIX_Caps VALUES ('LG224C104', 100000, 50.3);
INSERT INTO FENVINIX_Caps VALUES ('LG324C104', 100000, 48);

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
INSERT INTO tblPart VALUES ('LG224C104', 50.3, 10, 100000, 0.1, 12, 40, 332, 0.0176, 'YES', 0.1, '100nF', '0.05nH', '0.05nH', '0.005', '0.005');
INSERT INTO tblPart VALUES ('LG324C104', 48, 10, 100000, 0.11, 12, 40, 430, 0.0141, 'NO', 0.11, '100nF', '0.055nH', '0.055nH', '0.004', '0.004');

-- Measured sweep of each part: ESRval and Impval (|Z|) in ohm, Qval, LVal (inductance) in nH.
CREATE TABLE tblPartFreq (
    PartNumber TEXT COLLATE NOCASE,
    Mhz        REAL,
    ESRval     REAL,
    Impval     REAL,
    Qval       REAL,
    LVal       REAL
);
INSERT INTO tblPartFreq VALUES ('LG224C104', 12, 0.0100, 0.1252, 12.48, 0.104);
INSERT INTO tblPartFreq VALUES ('LG224C104', 15, 0.0109, 0.0970,  8.84, 0.103);
INSERT INTO tblPartFreq VALUES ('LG224C104', 20, 0.0121, 0.0678,  5.52, 0.102);
INSERT INTO tblPartFreq VALUES ('LG224C104', 26, 0.0134, 0.0467,  3.34, 0.101);
INSERT INTO tblPartFreq VALUES ('LG224C104', 30, 0.0142, 0.0369,  2.40, 0.101);
INSERT INTO tblPartFreq VALUES ('LG224C104', 35, 0.0151, 0.0279,  1.56, 0.100);
INSERT INTO tblPartFreq VALUES ('LG224C104', 40, 0.0160, 0.0217,  0.92, 0.100);
INSERT INTO tblPartFreq VALUES ('LG324C104', 12, 0.0080, 0.1243, 15.50, 0.114);
INSERT INTO tblPartFreq VALUES ('LG324C104', 15, 0.0087, 0.0958, 10.97, 0.113);
INSERT INTO tblPartFreq VALUES ('LG324C104', 20, 0.0098, 0.0662,  6.68, 0.112);
INSERT INTO tblPartFreq VALUES ('LG324C104', 26, 0.0109, 0.0444,  3.95, 0.111);
INSERT INTO tblPartFreq VALUES ('LG324C104', 30, 0.0115, 0.0341,  2.79, 0.111);
INSERT INTO tblPartFreq VALUES ('LG324C104', 35, 0.0123, 0.0246,  1.73, 0.110);
INSERT INTO tblPartFreq VALUES ('LG324C104', 40, 0.0130, 0.0178,  0.93, 0.110);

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
INSERT INTO tblSParam VALUES ('LG224C104', 12, -58.0496, -85.35, -0.00088, 0.07);
INSERT INTO tblSParam VALUES ('LG224C104', 15, -60.2646, -83.49, -0.00095, 0.06);
INSERT INTO tblSParam VALUES ('LG224C104', 20, -63.3704, -79.69, -0.00105, 0.04);
INSERT INTO tblSParam VALUES ('LG224C104', 26, -66.6188, -73.29, -0.00116, 0.03);
INSERT INTO tblSParam VALUES ('LG224C104', 30, -68.6704, -67.32, -0.00123, 0.02);
INSERT INTO tblSParam VALUES ('LG224C104', 35, -71.0837, -57.24, -0.00131, 0.01);
INSERT INTO tblSParam VALUES ('LG224C104', 40, -73.2730, -42.48, -0.00139, 0.01);
INSERT INTO tblSParam VALUES ('LG324C104', 12, -58.1119, -86.24, -0.00070, 0.07);
INSERT INTO tblSParam VALUES ('LG324C104', 15, -60.3690, -84.74, -0.00076, 0.05);
INSERT INTO tblSParam VALUES ('LG324C104', 20, -63.5795, -81.45, -0.00085, 0.04);
INSERT INTO tblSParam VALUES ('LG324C104', 26, -67.0459, -75.78, -0.00095, 0.02);
INSERT INTO tblSParam VALUES ('LG324C104', 30, -69.3396, -70.29, -0.00100, 0.02);
INSERT INTO tblSParam VALUES ('LG324C104', 35, -72.1890, -59.96, -0.00107, 0.01);
INSERT INTO tblSParam VALUES ('LG324C104', 40, -74.9981, -43.04, -0.00113, 0.01);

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
