-- ShipData.mdb: the saved sample-request address of the RequestAddress form.
CREATE TABLE tblShipInfo (
    Customer TEXT,
    Company TEXT,
    Add1 TEXT,
    Add2 TEXT,
    CityStZip TEXT,
    Ph1 TEXT
);
INSERT INTO tblShipInfo (Customer, Company, Add1, Add2, CityStZip, Ph1) VALUES
('Pat Example', 'Example Radio Works', '100 Sample Street', 'Suite 4', 'Springfield, ST 00000', '555-0100');

CREATE VIEW qryAnyShipInfo AS
    SELECT Customer, Company, Add1, Add2, CityStZip, Ph1 FROM tblShipInfo;
