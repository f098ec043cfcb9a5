-- IxriVelSMT.mdb: Surface Mount Series Capacitors
-- (title "FENVINIX Component Simulator: Surface Mount Series Capacitors").
-- Units: frequency MHz, capacitance pF, inductance nH, ESR and impedance ohms, S-parameters dB
-- and degrees. Text keys compare without regard to case, as in Jet.

-- One row per size, with its document links.
CREATE TABLE tblSize (
    Size TEXT PRIMARY KEY COLLATE NOCASE,
    hyperlinkPAD TEXT,
    hyperlinkSPEC TEXT,
    hyperlinkS2P TEXT
);
INSERT INTO tblSize (Size, hyperlinkPAD, hyperlinkSPEC, hyperlinkS2P) VALUES
('0603', 'https://www.vendor.example/capacitors/smt/0603/pad-layout.pdf', 'https://www.vendor.example/capacitors/smt/0603/spec-sheet.pdf', 'https://www.vendor.example/capacitors/smt/0603/s-parameters.zip'),
('0805', 'https://www.vendor.example/capacitors/smt/0805/pad-layout.pdf', 'https://www.vendor.example/capacitors/smt/0805/spec-sheet.pdf', 'https://www.vendor.example/capacitors/smt/0805/s-parameters.zip');

-- One row per part. PartNumber = Size & first character of Voltage & first of Temp & first
-- three of Cap & "K". Cap, Temp and Voltage are the texts shown in selCap, selTemp and
-- selVoltage; pF is the nominal value (list order). Ind1 is the series inductance;
-- LowF and HighF span the stored sweep (tblSweep); PointsPerDecade, CalcQ1 and ESRatSRF
-- (milliohms) are the ESR model its values come from (the program only checks they are
-- present on this path). SParam YES: the part has S-parameters.
CREATE TABLE tblPart (
    PartNumber TEXT PRIMARY KEY COLLATE NOCASE,
    Size TEXT COLLATE NOCASE,
    Cap TEXT COLLATE NOCASE,
    pF REAL,
    Temp TEXT COLLATE NOCASE,
    Voltage TEXT COLLATE NOCASE,
    Ind1 REAL,
    LowF REAL, HighF REAL, PointsPerDecade INTEGER,
    CalcQ1 REAL, ESRatSRF REAL,
    SParam TEXT
);
INSERT INTO tblPart (PartNumber, Size, Cap, pF, Temp, Voltage, Ind1, LowF, HighF, PointsPerDecade, CalcQ1, ESRatSRF, SParam) VALUES
('06035A1R0K', '0603', '1R0 = 1.0pF', 1, 'A = NP0', '5 = 50V', 0.45, 20, 180, 10, 600, 150, 'YES'),
('06035A100K', '0603', '100 = 10pF', 10, 'A = NP0', '5 = 50V', 0.45, 20, 180, 10, 600, 150, 'NO'),
('06035C102K', '0603', '102 = 1000pF', 1000, 'C = X7R', '5 = 50V', 0.45, 20, 180, 10, 40, 250, 'NO'),
('08051A4R7K', '0805', '4R7 = 4.7pF', 4.7, 'A = NP0', '1 = 100V', 0.55, 20, 180, 10, 600, 150, 'NO'),
('08051A101K', '0805', '101 = 100pF', 100, 'A = NP0', '1 = 100V', 0.55, 20, 180, 10, 600, 150, 'YES'),
('08055C102K', '0805', '102 = 1000pF', 1000, 'C = X7R', '5 = 50V', 0.55, 20, 180, 10, 40, 250, 'NO'),
('08055D102K', '0805', '102 = 1000pF', 1000, 'D = X5R', '5 = 50V', 0.55, 20, 180, 10, 25, 300, 'YES');

-- The part list the program reads: C1MHz = capacitance at 1 MHz, SRF = self-resonant
-- frequency (MHz, from Ind1 and C1MHz); SRFold is the earlier published SRF, as text.
CREATE TABLE FENVINIX_Caps (
    [Part Number] TEXT PRIMARY KEY COLLATE NOCASE,
    SRFold TEXT,
    SRF REAL,
    C1MHz REAL
);
INSERT INTO FENVINIX_Caps ([Part Number], SRFold, SRF, C1MHz) VALUES
('06035A1R0K', '7.50 GHz', 7503, 1),
('06035A100K', '2.37 GHz', 2373, 10),
('06035C102K', '0.24 GHz', 237, 1000),
('08051A4R7K', '3.13 GHz', 3130, 4.7),
('08051A101K', '0.68 GHz', 679, 100),
('08055C102K', '0.21 GHz', 215, 1000),
('08055D102K', '0.21 GHz', 215, 1000);

-- Measured sweep of every part: ESR, Q and impedance |Z| per frequency.
CREATE TABLE tblSweep (
    PartNumber TEXT COLLATE NOCASE,
    Mhz INTEGER,
    ESR REAL,
    Q REAL,
    Imp REAL
);
INSERT INTO tblSweep (PartNumber, Mhz, ESR, Q, Imp) VALUES
('06035A1R0K', 20, 0.93615, 8500.4, 7957.7),
('06035A1R0K', 30, 0.62842, 8441.9, 5305.1),
('06035A1R0K', 50, 0.38361, 8297.4, 3183),
('06035A1R0K', 70, 0.27975, 8126.8, 2273.4),
('06035A1R0K', 100, 0.203, 7838.8, 1591.3),
('06035A1R0K', 140, 0.15312, 7421.8, 1136.4),
('06035A1R0K', 180, 0.12639, 6991.8, 883.69),
('06035A100K', 20, 0.10661, 7463.7, 795.72),
('06035A100K', 30, 0.078759, 6734.8, 530.43),
('06035A100K', 50, 0.05891, 5400.9, 318.17),
('06035A100K', 70, 0.052289, 4344.5, 227.17),
('06035A100K', 100, 0.04936, 3218.6, 158.87),
('06035A100K', 140, 0.049697, 2279.5, 113.29),
('06035A100K', 180, 0.051628, 1702.8, 87.91),
('06035C102K', 20, 0.08655, 91.29, 7.9017),
('06035C102K', 30, 0.09823, 53.144, 5.2213),
('06035C102K', 50, 0.1204, 25.264, 3.0441),
('06035C102K', 70, 0.13985, 14.843, 2.0804),
('06035C102K', 100, 0.16518, 7.9236, 1.3192),
('06035C102K', 140, 0.19413, 3.8168, 0.76599),
('06035C102K', 180, 0.21942, 1.7102, 0.4347),
('08051A4R7K', 20, 0.20952, 8080.6, 1693.1),
('08051A4R7K', 30, 0.14637, 7710.8, 1128.7),
('08051A4R7K', 50, 0.097972, 6911, 677.08),
('08051A4R7K', 70, 0.07887, 6130.5, 483.51),
('08051A4R7K', 100, 0.066318, 5100.9, 338.28),
('08051A4R7K', 140, 0.059943, 4027.1, 241.39),
('08051A4R7K', 180, 0.057919, 3237.3, 187.5),
('08051A101K', 20, 0.035028, 2269.9, 79.508),
('08051A101K', 30, 0.037719, 1403.8, 52.948),
('08051A101K', 50, 0.044418, 712.73, 31.658),
('08051A101K', 70, 0.050815, 442.68, 22.495),
('08051A101K', 100, 0.059422, 262.02, 15.57),
('08051A101K', 140, 0.069438, 156.75, 10.885),
('08051A101K', 180, 0.078263, 105.03, 8.2203),
('08055C102K', 20, 0.090175, 87.481, 7.8891),
('08055C102K', 30, 0.10267, 50.662, 5.2025),
('08055C102K', 50, 0.12613, 23.866, 3.013),
('08055C102K', 70, 0.14663, 13.856, 2.037),
('08055C102K', 100, 0.17328, 7.1903, 1.258),
('08055C102K', 140, 0.20373, 3.2053, 0.68406),
('08055C102K', 180, 0.2303, 1.1383, 0.34895),
('08055D102K', 20, 0.11378, 69.332, 7.8895),
('08055D102K', 30, 0.12692, 40.983, 5.203),
('08055D102K', 50, 0.15359, 19.6, 3.0142),
('08055D102K', 70, 0.17755, 11.443, 2.0395),
('08055D102K', 100, 0.20905, 5.96, 1.2634),
('08055D102K', 140, 0.24527, 2.6625, 0.69756),
('08055D102K', 180, 0.27697, 0.9465, 0.38137);

-- S-parameters of the SParam YES parts, one row per group (S11, S12, S21, S22) and frequency:
-- magnitude in dB and phase in degrees, the part as a series element between 50-ohm ports.
CREATE TABLE tblSParam (
    PartNumber TEXT COLLATE NOCASE,
    SGroup TEXT COLLATE NOCASE,
    Mhz INTEGER,
    dB REAL,
    Phase REAL
);
INSERT INTO tblSParam (PartNumber, SGroup, Mhz, dB, Phase) VALUES
('06035A1R0K', 'S11', 20, -0.0007, -0.72),
('06035A1R0K', 'S11', 30, -0.0016, -1.08),
('06035A1R0K', 'S11', 50, -0.0043, -1.80),
('06035A1R0K', 'S11', 70, -0.0084, -2.52),
('06035A1R0K', 'S11', 100, -0.0172, -3.60),
('06035A1R0K', 'S11', 140, -0.0336, -5.03),
('06035A1R0K', 'S11', 180, -0.0554, -6.46),
('06035A1R0K', 'S12', 20, -38.0164, 89.27),
('06035A1R0K', 'S12', 30, -34.4954, 88.91),
('06035A1R0K', 'S12', 50, -30.0609, 88.19),
('06035A1R0K', 'S12', 70, -27.1421, 87.47),
('06035A1R0K', 'S12', 100, -24.0520, 86.40),
('06035A1R0K', 'S12', 140, -21.1444, 84.96),
('06035A1R0K', 'S12', 180, -18.9814, 83.54),
('06035A1R0K', 'S21', 20, -38.0164, 89.27),
('06035A1R0K', 'S21', 30, -34.4954, 88.91),
('06035A1R0K', 'S21', 50, -30.0609, 88.19),
('06035A1R0K', 'S21', 70, -27.1421, 87.47),
('06035A1R0K', 'S21', 100, -24.0520, 86.40),
('06035A1R0K', 'S21', 140, -21.1444, 84.96),
('06035A1R0K', 'S21', 180, -18.9814, 83.54),
('06035A1R0K', 'S22', 20, -0.0007, -0.72),
('06035A1R0K', 'S22', 30, -0.0016, -1.08),
('06035A1R0K', 'S22', 50, -0.0043, -1.80),
('06035A1R0K', 'S22', 70, -0.0084, -2.52),
('06035A1R0K', 'S22', 100, -0.0172, -3.60),
('06035A1R0K', 'S22', 140, -0.0336, -5.03),
('06035A1R0K', 'S22', 180, -0.0554, -6.46),
('08051A101K', 'S11', 20, -4.1212, -51.50),
('08051A101K', 'S11', 30, -6.5989, -62.07),
('08051A101K', 'S11', 50, -10.4086, -72.36),
('08051A101K', 'S11', 70, -13.1770, -77.20),
('08051A101K', 'S11', 100, -16.2633, -80.94),
('08051A101K', 'S11', 140, -19.3208, -83.43),
('08051A101K', 'S11', 180, -21.7383, -84.76),
('08051A101K', 'S12', 20, -2.1295, 38.48),
('08051A101K', 'S12', 30, -1.0758, 27.89),
('08051A101K', 'S12', 50, -0.4183, 17.56),
('08051A101K', 'S12', 70, -0.2186, 12.67),
('08051A101K', 'S12', 100, -0.1091, 8.84),
('08051A101K', 'S12', 140, -0.0571, 6.21),
('08051A101K', 'S12', 180, -0.0360, 4.70),
('08051A101K', 'S21', 20, -2.1295, 38.48),
('08051A101K', 'S21', 30, -1.0758, 27.89),
('08051A101K', 'S21', 50, -0.4183, 17.56),
('08051A101K', 'S21', 70, -0.2186, 12.67),
('08051A101K', 'S21', 100, -0.1091, 8.84),
('08051A101K', 'S21', 140, -0.0571, 6.21),
('08051A101K', 'S21', 180, -0.0360, 4.70),
('08051A101K', 'S22', 20, -4.1212, -51.50),
('08051A101K', 'S22', 30, -6.5989, -62.07),
('08051A101K', 'S22', 50, -10.4086, -72.36),
('08051A101K', 'S22', 70, -13.1770, -77.20),
('08051A101K', 'S22', 100, -16.2633, -80.94),
('08051A101K', 'S22', 140, -19.3208, -83.43),
('08051A101K', 'S22', 180, -21.7383, -84.76),
('08055D102K', 'S11', 20, -22.0958, -84.67),
('08055D102K', 'S11', 30, -25.6976, -85.63),
('08055D102K', 'S11', 50, -30.4337, -85.36),
('08055D102K', 'S11', 70, -33.8268, -83.84),
('08055D102K', 'S11', 100, -37.9881, -79.76),
('08055D102K', 'S11', 140, -43.1499, -69.04),
('08055D102K', 'S11', 180, -48.3972, -43.28),
('08055D102K', 'S12', 20, -0.0368, 4.51),
('08055D102K', 'S12', 30, -0.0227, 2.97),
('08055D102K', 'S12', 50, -0.0173, 1.72),
('08055D102K', 'S12', 70, -0.0172, 1.16),
('08055D102K', 'S12', 100, -0.0188, 0.71),
('08055D102K', 'S12', 140, -0.0215, 0.37),
('08055D102K', 'S12', 180, -0.0241, 0.15),
('08055D102K', 'S21', 20, -0.0368, 4.51),
('08055D102K', 'S21', 30, -0.0227, 2.97),
('08055D102K', 'S21', 50, -0.0173, 1.72),
('08055D102K', 'S21', 70, -0.0172, 1.16),
('08055D102K', 'S21', 100, -0.0188, 0.71),
('08055D102K', 'S21', 140, -0.0215, 0.37),
('08055D102K', 'S21', 180, -0.0241, 0.15),
('08055D102K', 'S22', 20, -22.0958, -84.67),
('08055D102K', 'S22', 30, -25.6976, -85.63),
('08055D102K', 'S22', 50, -30.4337, -85.36),
('08055D102K', 'S22', 70, -33.8268, -83.84),
('08055D102K', 'S22', 100, -37.9881, -79.76),
('08055D102K', 'S22', 140, -43.1499, -69.04),
('08055D102K', 'S22', 180, -48.3972, -43.28);

-- Axis setup per View item ("Log" = logarithmic axis; XValue/YValue are the axis captions).
CREATE TABLE tblGraphSetup (
    GID INTEGER PRIMARY KEY,
    GraphName TEXT,
    XAxisType TEXT,
    YAxisType TEXT,
    XValue TEXT,
    YValue TEXT
);
INSERT INTO tblGraphSetup (GID, GraphName, XAxisType, YAxisType, XValue, YValue) VALUES
(1, 'S11/S22 vs FREQ (smith)', 'Linear', 'Linear', 'Mhz', 'dB'),
(2, 'S12/21 vs FREQ (smith)', 'Linear', 'Linear', 'Mhz', 'dB'),
(3, 'ESR vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Ohms'),
(4, 'Q vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Q'),
(5, 'S11/S22 vs FREQ (x,y)', 'Log', 'Linear', 'Mhz', 'dB'),
(6, 'S12/S21 vs FREQ (x,y)', 'Log', 'Linear', 'Mhz', 'dB'),
(7, 'Current vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Amps'),
(8, 'Impedance vs FREQ (x,y)', 'Log', 'Log', 'Mhz', 'Ohms');

-- Saved queries. Param(n) is the n-th value the program adds to the command.
CREATE VIEW qry_SizeSelect AS
    SELECT Size FROM tblSize ORDER BY Size;

CREATE VIEW qry_CapSelect AS
    SELECT Cap FROM tblPart WHERE Size = Param(1) COLLATE NOCASE
    GROUP BY Cap ORDER BY MIN(pF);

CREATE VIEW qry_DialSelect AS
    SELECT DISTINCT Temp FROM tblPart
    WHERE Size = Param(1) COLLATE NOCASE AND Cap = Param(2) COLLATE NOCASE ORDER BY Temp;

CREATE VIEW qry_voltselect AS
    SELECT DISTINCT Voltage FROM tblPart
    WHERE Size = Param(1) COLLATE NOCASE AND Cap = Param(2) COLLATE NOCASE AND Temp = Param(3) COLLATE NOCASE
    ORDER BY Voltage;

-- One row per frequency, each with the part's own fields. ESLval is the series inductance again.
CREATE VIEW qryGetPART AS
    SELECT c.SRF, p.PointsPerDecade, c.C1MHz AS C1Mhz, p.Ind1, p.LowF, p.HighF, p.CalcQ1, p.ESRatSRF, p.SParam,
           s.ESR AS ESRval, s.Imp AS Impval, s.Q AS Qval, s.Mhz, p.Ind1 AS ESLval
    FROM tblPart p JOIN FENVINIX_Caps c ON c.[Part Number] = p.PartNumber
    JOIN tblSweep s ON s.PartNumber = p.PartNumber
    WHERE p.PartNumber = Param(1) COLLATE NOCASE
    ORDER BY Mhz;

CREATE VIEW qry_LoadSPnative AS
    SELECT Mhz, MAX(CASE SGroup WHEN 'S11' THEN dB END) AS S11dB,
                MAX(CASE SGroup WHEN 'S12' THEN dB END) AS S12dB
    FROM tblSParam WHERE PartNumber = Param(1) COLLATE NOCASE
    GROUP BY Mhz ORDER BY Mhz;

CREATE VIEW qryGetSizeVariables AS
    SELECT hyperlinkPAD, hyperlinkSPEC, hyperlinkS2P FROM tblSize WHERE Size = Param(1) COLLATE NOCASE;

CREATE VIEW qry_GraphSetup AS
    SELECT XAxisType, YAxisType, XValue, YValue FROM tblGraphSetup WHERE GraphName = Param(1) COLLATE NOCASE;

CREATE VIEW qryS11pnumFLY AS
    SELECT Mhz, dB, Phase FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S11' ORDER BY Mhz;

CREATE VIEW qryS12pnumFLY AS
    SELECT Mhz, dB, Phase FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S12' ORDER BY Mhz;

CREATE VIEW qryS21pnumFLY AS
    SELECT Mhz, dB, Phase FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S21' ORDER BY Mhz;

CREATE VIEW qryS22pnumFLY AS
    SELECT Mhz, dB, Phase FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S22' ORDER BY Mhz;

CREATE VIEW qryXYSParam11 AS
    SELECT Mhz, dB FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S11' ORDER BY Mhz;

CREATE VIEW qryXYSParam12 AS
    SELECT Mhz, dB FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S12' ORDER BY Mhz;

CREATE VIEW qryXYSParam21 AS
    SELECT Mhz, dB FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S21' ORDER BY Mhz;

CREATE VIEW qryXYSParam22 AS
    SELECT Mhz, dB FROM tblSParam
    WHERE PartNumber = Param(1) COLLATE NOCASE AND SGroup = 'S22' ORDER BY Mhz;

CREATE VIEW qryESRvsFREQ AS
    SELECT Mhz AS Freq, ESR, Q FROM tblSweep WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
