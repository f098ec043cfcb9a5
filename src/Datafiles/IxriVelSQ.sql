-- IxriVelSQ.mdb: SQ Series Capacitors (menu Capacitor > RF > SQ Series).
-- One size from each SQ tolerance group: SQCA (with SQCB) and SQCS (with SQCF).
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
('SQCA', 'https://www.vendor.example/capacitors/sq/sqca/pad-layout.pdf', 'https://www.vendor.example/capacitors/sq/sqca/spec-sheet.pdf', 'https://www.vendor.example/capacitors/sq/sqca/s-parameters.zip'),
('SQCS', 'https://www.vendor.example/capacitors/sq/sqcs/pad-layout.pdf', 'https://www.vendor.example/capacitors/sq/sqcs/spec-sheet.pdf', 'https://www.vendor.example/capacitors/sq/sqcs/s-parameters.zip');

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
('SQCA1A1R0', 'SQCA', '1R0 = 1.0pF', 1, 'A = NP0', '1 = 100V', 0.1, 20, 1000, 10, 1000, 80, 'NO'),
('SQCA1A101', 'SQCA', '101 = 100pF', 100, 'A = NP0', '1 = 100V', 0.1, 20, 1000, 10, 1000, 80, 'YES'),
('SQCS1A1R0', 'SQCS', '1R0 = 1.0pF', 1, 'A = NP0', '1 = 100V', 0.12, 20, 1000, 10, 1000, 80, 'NO'),
('SQCS1A101', 'SQCS', '101 = 100pF', 100, 'A = NP0', '1 = 100V', 0.12, 20, 1000, 10, 1000, 80, 'YES');

-- The part list the program reads: C1MHz = capacitance at 1 MHz, SRF = self-resonant
-- frequency (MHz, from Ind1 and C1MHz); SRFold is the earlier published SRF, as text.
CREATE TABLE FENVINIX_Caps (
    [Part Number] TEXT PRIMARY KEY COLLATE NOCASE,
    SRFold TEXT,
    SRF REAL,
    C1MHz REAL
);
INSERT INTO FENVINIX_Caps ([Part Number], SRFold, SRF, C1MHz) VALUES
('SQCA1A1R0', '15.91 GHz', 15915, 1),
('SQCA1A101', '1.59 GHz', 1592, 100),
('SQCS1A1R0', '14.53 GHz', 14529, 1),
('SQCS1A101', '1.45 GHz', 1453, 100);

-- ESR and Q of the S-parameter parts on the S-parameter frequencies (the same model the
-- program computes from tblPart).
CREATE TABLE tblESR (
    PartNumber TEXT COLLATE NOCASE,
    Mhz INTEGER,
    ESR REAL,
    Q REAL
);
INSERT INTO tblESR (PartNumber, Mhz, ESR, Q) VALUES
('SQCA1A101', 20, 0.014537, 5473.2),
('SQCA1A101', 50, 0.016406, 1938.3),
('SQCA1A101', 100, 0.021164, 749.03),
('SQCA1A101', 200, 0.028912, 270.89),
('SQCA1A101', 500, 0.045056, 63.674),
('SQCA1A101', 1000, 0.063516, 15.165),
('SQCS1A101', 20, 0.014956, 5319.7),
('SQCS1A101', 50, 0.017068, 1862.7),
('SQCS1A101', 100, 0.022101, 716.7),
('SQCS1A101', 200, 0.030238, 258.19),
('SQCS1A101', 500, 0.047152, 59.512),
('SQCS1A101', 1000, 0.066479, 12.599);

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
('SQCA1A101', 'S11', 20, -4.1164, -51.49),
('SQCA1A101', 'S11', 50, -10.3712, -72.33),
('SQCA1A101', 'S11', 100, -16.1075, -80.92),
('SQCA1A101', 'S11', 200, -22.1514, -85.31),
('SQCA1A101', 'S11', 500, -30.8520, -87.46),
('SQCA1A101', 'S11', 1000, -40.3125, -85.68),
('SQCA1A101', 'S12', 20, -2.1308, 38.50),
('SQCA1A101', 'S12', 50, -0.4196, 17.64),
('SQCA1A101', 'S12', 100, -0.1096, 9.01),
('SQCA1A101', 'S12', 200, -0.0291, 4.48),
('SQCA1A101', 'S12', 500, -0.0075, 1.64),
('SQCA1A101', 'S12', 1000, -0.0059, 0.55),
('SQCA1A101', 'S21', 20, -2.1308, 38.50),
('SQCA1A101', 'S21', 50, -0.4196, 17.64),
('SQCA1A101', 'S21', 100, -0.1096, 9.01),
('SQCA1A101', 'S21', 200, -0.0291, 4.48),
('SQCA1A101', 'S21', 500, -0.0075, 1.64),
('SQCA1A101', 'S21', 1000, -0.0059, 0.55),
('SQCA1A101', 'S22', 20, -4.1164, -51.49),
('SQCA1A101', 'S22', 50, -10.3712, -72.33),
('SQCA1A101', 'S22', 100, -16.1075, -80.92),
('SQCA1A101', 'S22', 200, -22.1514, -85.31),
('SQCA1A101', 'S22', 500, -30.8520, -87.46),
('SQCA1A101', 'S22', 1000, -40.3125, -85.68),
('SQCS1A101', 'S11', 20, -4.1165, -51.49),
('SQCS1A101', 'S11', 50, -10.3728, -72.33),
('SQCS1A101', 'S11', 100, -16.1143, -80.92),
('SQCS1A101', 'S11', 200, -22.1793, -85.32),
('SQCS1A101', 'S11', 500, -31.0442, -87.43),
('SQCS1A101', 'S11', 1000, -41.5184, -84.98),
('SQCS1A101', 'S12', 20, -2.1307, 38.50),
('SQCS1A101', 'S12', 50, -0.4195, 17.63),
('SQCS1A101', 'S12', 100, -0.1095, 9.00),
('SQCS1A101', 'S12', 200, -0.0290, 4.46),
('SQCS1A101', 'S12', 500, -0.0075, 1.61),
('SQCS1A101', 'S12', 1000, -0.0061, 0.48),
('SQCS1A101', 'S21', 20, -2.1307, 38.50),
('SQCS1A101', 'S21', 50, -0.4195, 17.63),
('SQCS1A101', 'S21', 100, -0.1095, 9.00),
('SQCS1A101', 'S21', 200, -0.0290, 4.46),
('SQCS1A101', 'S21', 500, -0.0075, 1.61),
('SQCS1A101', 'S21', 1000, -0.0061, 0.48),
('SQCS1A101', 'S22', 20, -4.1165, -51.49),
('SQCS1A101', 'S22', 50, -10.3728, -72.33),
('SQCS1A101', 'S22', 100, -16.1143, -80.92),
('SQCS1A101', 'S22', 200, -22.1793, -85.32),
('SQCS1A101', 'S22', 500, -31.0442, -87.43),
('SQCS1A101', 'S22', 1000, -41.5184, -84.98);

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
