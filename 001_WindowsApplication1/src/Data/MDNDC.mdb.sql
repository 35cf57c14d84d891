-- MDNDC.mdb: the NDC drug database (Main.connNDC_FDA, opened from strPathLocal & strNDCFile), kept
-- as a SQLite file under the Access file's name for the Jet OLE DB stand-in (stubs/OleDb).
-- Make it with:  sqlite3 MDNDC.mdb < MDNDC.mdb.sql

CREATE TABLE tblNDCDate (
  NDCDate DATETIME                           -- release date of the NDC data
);

-- frmLookupSettings offers every column but the seven it excludes by name, frmLookup's grid shows
-- six of them, ApplyAI reads McCode.
CREATE TABLE ndc_denorm (
  ID                           INTEGER PRIMARY KEY,
  ndc_code                     TEXT COLLATE NOCASE,   -- 11-digit NDC as text
  brand_description            TEXT COLLATE NOCASE,
  product_strength_description TEXT COLLATE NOCASE,
  inner_package_size           TEXT COLLATE NOCASE,
  FirmName                     TEXT COLLATE NOCASE,
  Controlled                   TEXT COLLATE NOCASE,
  McCode                       INTEGER DEFAULT 0,     -- 1, 2 or 3: where the 10-digit code drops its zero
  RX_OTC                       TEXT COLLATE NOCASE,
  Firm                         TEXT COLLATE NOCASE,
  Drug                         TEXT COLLATE NOCASE,
  PackID                       TEXT COLLATE NOCASE,
  Packtype                     TEXT COLLATE NOCASE
);

-- CheckNDC compares this date with the network copy's; a date after 1900 keeps the local copy.
-- (placeholder)
INSERT INTO tblNDCDate (NDCDate) VALUES ('2000-01-01 00:00:00');

-- A few made-up products for the lookup (placeholder).
INSERT INTO ndc_denorm (ID, ndc_code, brand_description, product_strength_description,
                        inner_package_size, FirmName, Controlled, McCode, RX_OTC, Firm, Drug,
                        PackID, Packtype) VALUES
  (1, '12345678901', 'Acetaminophen',    '500 mg',      '100',    'Example Pharma', '',   1, 'OTC', '12345', '6789', '01', 'Bottle'),
  (2, '12345678902', 'Ibuprofen',        '200 mg',      '50',     'Example Pharma', '',   2, 'OTC', '12345', '6789', '02', 'Bottle'),
  (3, '12345678903', 'Amoxicillin',      '250 mg/5 mL', '100 mL', 'Sample Labs',    '',   3, 'RX',  '12345', '6789', '03', 'Bottle'),
  (4, '12345678904', 'Morphine Sulfate', '15 mg',       '100',    'Sample Labs',    'II', 1, 'RX',  '12345', '6789', '04', 'Blister');
