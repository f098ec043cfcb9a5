-- IxriVel.mdb: Accu-P RF Capacitors (opened at start-up and by the Accu-P menu).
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
('0402', 'https://www.vendor.example/capacitors/accu-p/0402/pad-layout.pdf', 'https://www.vendor.example/capacitors/accu-p/0402/spec-sheet.pdf', 'https://www.vendor.example/capacitors/accu-p/0402/s-parameters.zip'),
('0603', 'https://www.vendor.example/capacitors/accu-p/0603/pad-layout.pdf', 'https://www.vendor.example/capacitors/accu-p/0603/spec-sheet.pdf', 'https://www.vendor.example/capacitors/accu-p/0603/s-parameters.zip');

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
('04025A1R0', '0402', '1R0 = 1.0pF', 1, 'A = NP0', '5 = 50V', 0.3, 20, 1000, 10, 1000, 100, 'NO'),
('04025A100', '0402', '100 = 10pF', 10, 'A = NP0', '5 = 50V', 0.3, 20, 1000, 10, 1000, 100, 'NO'),
('06035A1R0', '0603', '1R0 = 1.0pF', 1, 'A = NP0', '5 = 50V', 0.4, 20, 1000, 10, 1000, 100, 'YES'),
('06035A100', '0603', '100 = 10pF', 10, 'A = NP0', '5 = 50V', 0.4, 20, 1000, 10, 1000, 100, 'YES');

-- The part list the program reads: C1MHz = capacitance at 1 MHz, SRF = self-resonant
-- frequency (MHz, from Ind1 and C1MHz); SRFold is the earlier published SRF, as text.
CREATE TABLE FENVINIX_Caps (
    [Part Number] TEXT PRIMARY KEY COLLATE NOCASE,
    SRFold TEXT,
    SRF REAL,
    C1MHz REAL
);
INSERT INTO FENVINIX_Caps ([Part Number], SRFold, SRF, C1MHz) VALUES
('04025A1R0', '9.19 GHz', 9189, 1),
('04025A100', '2.91 GHz', 2906, 10),
('06035A1R0', '7.96 GHz', 7958, 1),
('06035A100', '2.52 GHz', 2516, 10);

-- ESR and Q of the S-parameter parts on the S-parameter frequencies (the same model the
-- program computes from tblPart).
CREATE TABLE tblESR (
    PartNumber TEXT COLLATE NOCASE,
    Mhz INTEGER,
    ESR REAL,
    Q REAL
);
INSERT INTO tblESR (PartNumber, Mhz, ESR, Q) VALUES
('06035A1R0', 20, 0.56206, 14158),
('06035A1R0', 50, 0.23074, 13794),
('06035A1R0', 100, 0.12262, 12978),
('06035A1R0', 200, 0.071557, 11114),
('06035A1R0', 500, 0.047348, 6696.3),
('06035A1R0', 1000, 0.046589, 3362.2),
('06035A100', 20, 0.06462, 12314),
('06035A100', 50, 0.036379, 8746.4),
('06035A100', 100, 0.031077, 5113.2),
('06035A100', 200, 0.033765, 2341.9),
('06035A100', 500, 0.046807, 653.2),
('06035A100', 1000, 0.064158, 208.89);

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
('06035A1R0', 'S11', 20, -0.0007, -0.72),
('06035A1R0', 'S11', 50, -0.0043, -1.80),
('06035A1R0', 'S11', 100, -0.0172, -3.60),
('06035A1R0', 'S11', 200, -0.0682, -7.17),
('06035A1R0', 'S11', 500, -0.4122, -17.50),
('06035A1R0', 'S11', 1000, -1.4858, -32.55),
('06035A1R0', 'S12', 20, -38.0164, 89.28),
('06035A1R0', 'S12', 50, -30.0610, 88.20),
('06035A1R0', 'S12', 100, -24.0522, 86.40),
('06035A1R0', 'S12', 200, -18.0785, 82.83),
('06035A1R0', 'S12', 500, -10.4349, 72.49),
('06035A1R0', 'S12', 1000, -5.3840, 57.43),
('06035A1R0', 'S21', 20, -38.0164, 89.28),
('06035A1R0', 'S21', 50, -30.0610, 88.20),
('06035A1R0', 'S21', 100, -24.0522, 86.40),
('06035A1R0', 'S21', 200, -18.0785, 82.83),
('06035A1R0', 'S21', 500, -10.4349, 72.49),
('06035A1R0', 'S21', 1000, -5.3840, 57.43),
('06035A1R0', 'S22', 20, -0.0007, -0.72),
('06035A1R0', 'S22', 50, -0.0043, -1.80),
('06035A1R0', 'S22', 100, -0.0172, -3.60),
('06035A1R0', 'S22', 200, -0.0682, -7.17),
('06035A1R0', 'S22', 500, -0.4122, -17.50),
('06035A1R0', 'S22', 1000, -1.4858, -32.55),
('06035A100', 'S11', 20, -0.0681, -7.16),
('06035A100', 'S11', 50, -0.4094, -17.45),
('06035A100', 'S11', 100, -1.4497, -32.18),
('06035A100', 'S11', 200, -4.1503, -51.65),
('06035A100', 'S11', 500, -10.6847, -72.92),
('06035A100', 'S11', 1000, -17.5392, -82.10),
('06035A100', 'S12', 20, -18.0834, 82.83),
('06035A100', 'S12', 50, -10.4629, 72.55),
('06035A100', 'S12', 100, -5.4724, 57.81),
('06035A100', 'S12', 200, -2.1111, 38.33),
('06035A100', 'S12', 500, -0.3918, 16.99),
('06035A100', 'S12', 1000, -0.0828, 7.63),
('06035A100', 'S21', 20, -18.0834, 82.83),
('06035A100', 'S21', 50, -10.4629, 72.55),
('06035A100', 'S21', 100, -5.4724, 57.81),
('06035A100', 'S21', 200, -2.1111, 38.33),
('06035A100', 'S21', 500, -0.3918, 16.99),
('06035A100', 'S21', 1000, -0.0828, 7.63),
('06035A100', 'S22', 20, -0.0681, -7.16),
('06035A100', 'S22', 50, -0.4094, -17.45),
('06035A100', 'S22', 100, -1.4497, -32.18),
('06035A100', 'S22', 200, -4.1503, -51.65),
('06035A100', 'S22', 500, -10.6847, -72.92),
('06035A100', 'S22', 1000, -17.5392, -82.10);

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
