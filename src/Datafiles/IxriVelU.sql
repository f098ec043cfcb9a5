-- IxriVelU.mdb: U Series Capacitors (menu Capacitor > RF > U Series).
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
('0603', 'https://www.vendor.example/capacitors/u-series/0603/pad-layout.pdf', 'https://www.vendor.example/capacitors/u-series/0603/spec-sheet.pdf', 'https://www.vendor.example/capacitors/u-series/0603/s-parameters.zip'),
('0805', 'https://www.vendor.example/capacitors/u-series/0805/pad-layout.pdf', 'https://www.vendor.example/capacitors/u-series/0805/spec-sheet.pdf', 'https://www.vendor.example/capacitors/u-series/0805/s-parameters.zip');

-- One row per part. PartNumber = Size & first character of Voltage & first of Temp & first
-- three of Cap. Cap, Temp and Voltage are the texts shown in selCap, selTemp and
-- selVoltage; pF is the nominal value (list order). Ind1 is the series inductance;
-- the program computes ESR, Q, |Z| and current from LowF to HighF (PointsPerDecade steps)
-- with CalcQ1 and ESRatSRF (milliohms). SParam YES: the part has S-parameters.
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
('06032A1R0', '0603', '1R0 = 1.0pF', 1, 'A = NP0', '2 = 200V', 0.45, 20, 1000, 10, 800, 120, 'NO'),
('06032A220', '0603', '220 = 22pF', 22, 'A = NP0', '2 = 200V', 0.45, 20, 1000, 10, 800, 120, 'NO'),
('08052A1R0', '0805', '1R0 = 1.0pF', 1, 'A = NP0', '2 = 200V', 0.55, 20, 1000, 10, 800, 120, 'YES'),
('08052A220', '0805', '220 = 22pF', 22, 'A = NP0', '2 = 200V', 0.55, 20, 1000, 10, 800, 120, 'YES');

-- The part list the program reads: C1MHz = capacitance at 1 MHz, SRF = self-resonant
-- frequency (MHz, from Ind1 and C1MHz); SRFold is the earlier published SRF, as text.
CREATE TABLE FENVINIX_Caps (
    [Part Number] TEXT PRIMARY KEY COLLATE NOCASE,
    SRFold TEXT,
    SRF REAL,
    C1MHz REAL
);
INSERT INTO FENVINIX_Caps ([Part Number], SRFold, SRF, C1MHz) VALUES
('06032A1R0', '7.50 GHz', 7503, 1),
('06032A220', '1.60 GHz', 1600, 22),
('08052A1R0', '6.79 GHz', 6786, 1),
('08052A220', '1.45 GHz', 1447, 22);

-- ESR and Q of the S-parameter parts on the S-parameter frequencies (the same model the
-- program computes from tblPart).
CREATE TABLE tblESR (
    PartNumber TEXT COLLATE NOCASE,
    Mhz INTEGER,
    ESR REAL,
    Q REAL
);
INSERT INTO tblESR (PartNumber, Mhz, ESR, Q) VALUES
('08052A1R0', 20, 0.70282, 11323),
('08052A1R0', 50, 0.28882, 11020),
('08052A1R0', 100, 0.15383, 10344),
('08052A1R0', 200, 0.090231, 8811.6),
('08052A1R0', 500, 0.060425, 5239.2),
('08052A1R0', 1000, 0.059991, 2595.4),
('08052A220', 20, 0.045758, 7903.4),
('08052A220', 50, 0.034967, 4132.9),
('08052A220', 100, 0.037876, 1900.9),
('08052A220', 200, 0.047778, 742.61),
('08052A220', 500, 0.071805, 177.43),
('08052A220', 1000, 0.10039, 37.638);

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
('08052A1R0', 'S11', 20, -0.0007, -0.72),
('08052A1R0', 'S11', 50, -0.0043, -1.80),
('08052A1R0', 'S11', 100, -0.0172, -3.60),
('08052A1R0', 'S11', 200, -0.0683, -7.17),
('08052A1R0', 'S11', 500, -0.4135, -17.53),
('08052A1R0', 'S11', 1000, -1.5014, -32.70),
('08052A1R0', 'S12', 20, -38.0164, 89.27),
('08052A1R0', 'S12', 50, -30.0608, 88.20),
('08052A1R0', 'S12', 100, -24.0517, 86.40),
('08052A1R0', 'S12', 200, -18.0765, 82.82),
('08052A1R0', 'S12', 500, -10.4232, 72.46),
('08052A1R0', 'S12', 1000, -5.3471, 57.27),
('08052A1R0', 'S21', 20, -38.0164, 89.27),
('08052A1R0', 'S21', 50, -30.0608, 88.20),
('08052A1R0', 'S21', 100, -24.0517, 86.40),
('08052A1R0', 'S21', 200, -18.0765, 82.82),
('08052A1R0', 'S21', 500, -10.4232, 72.46),
('08052A1R0', 'S21', 1000, -5.3471, 57.27),
('08052A1R0', 'S22', 20, -0.0007, -0.72),
('08052A1R0', 'S22', 50, -0.0043, -1.80),
('08052A1R0', 'S22', 100, -0.0172, -3.60),
('08052A1R0', 'S22', 200, -0.0683, -7.17),
('08052A1R0', 'S22', 500, -0.4135, -17.53),
('08052A1R0', 'S22', 1000, -1.5014, -32.70),
('08052A220', 'S11', 20, -0.3203, -15.46),
('08052A220', 'S11', 50, -1.7002, -34.68),
('08052A220', 'S11', 100, -4.6696, -54.23),
('08052A220', 'S11', 200, -9.5188, -70.40),
('08052A220', 'S11', 500, -17.9720, -82.42),
('08052A220', 'S11', 1000, -28.4653, -86.32),
('08052A220', 'S12', 20, -11.4859, 74.54),
('08052A220', 'S12', 50, -4.8983, 55.31),
('08052A220', 'S12', 100, -1.8159, 35.74),
('08052A220', 'S12', 200, -0.5186, 19.53),
('08052A220', 'S12', 500, -0.0761, 7.26),
('08052A220', 'S12', 1000, -0.0149, 2.16),
('08052A220', 'S21', 20, -11.4859, 74.54),
('08052A220', 'S21', 50, -4.8983, 55.31),
('08052A220', 'S21', 100, -1.8159, 35.74),
('08052A220', 'S21', 200, -0.5186, 19.53),
('08052A220', 'S21', 500, -0.0761, 7.26),
('08052A220', 'S21', 1000, -0.0149, 2.16),
('08052A220', 'S22', 20, -0.3203, -15.46),
('08052A220', 'S22', 50, -1.7002, -34.68),
('08052A220', 'S22', 100, -4.6696, -54.23),
('08052A220', 'S22', 200, -9.5188, -70.40),
('08052A220', 'S22', 500, -17.9720, -82.42),
('08052A220', 'S22', 1000, -28.4653, -86.32);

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

CREATE VIEW qryGetPART AS
    SELECT c.SRF, p.PointsPerDecade, c.C1MHz AS C1Mhz, p.Ind1, p.LowF, p.HighF, p.CalcQ1, p.ESRatSRF, p.SParam
    FROM tblPart p JOIN FENVINIX_Caps c ON c.[Part Number] = p.PartNumber
    WHERE p.PartNumber = Param(1) COLLATE NOCASE;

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
    SELECT Mhz AS Freq, ESR, Q FROM tblESR WHERE PartNumber = Param(1) COLLATE NOCASE ORDER BY Mhz;
