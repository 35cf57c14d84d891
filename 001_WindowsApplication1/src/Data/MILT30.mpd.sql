-- MILT30.mpd: the pattern library (frmPattern.connPattern, opened from strPathLocal & "MILT30.mpd"),
-- kept as a SQLite file under that name for the Jet OLE DB stand-in (stubs/OleDb).
-- Make it with:  sqlite3 MILT30.mpd < MILT30.mpd.sql

-- The catalogue frmPattern lists; Image names a picture in Resource\PatternBrowser\ next to the
-- program, LabelName a tblLabelDef.Name.
CREATE TABLE tblPatterns (
  ID          INTEGER PRIMARY KEY,
  LabelType   TEXT COLLATE NOCASE,
  MediaType   TEXT COLLATE NOCASE,
  PatternName TEXT COLLATE NOCASE,
  LabelName   TEXT COLLATE NOCASE,
  Barcode     TEXT COLLATE NOCASE,
  Image       TEXT COLLATE NOCASE
);

-- A library pattern's rows, laid out as MILT30.mdb's tblFieldDef and tblMyBarCodes with
-- PatternID = tblPatterns.ID: what frmPatternInstall copies into MILT30.mdb.
CREATE TABLE tblFieldDef (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  PatternID     INTEGER DEFAULT 0,
  Type          TEXT COLLATE NOCASE,
  Data          TEXT COLLATE NOCASE,
  FontName      TEXT COLLATE NOCASE,
  FontSize      INTEGER DEFAULT 0,
  FontColor     TEXT COLLATE NOCASE,
  BackColor     TEXT COLLATE NOCASE,
  FontBold      BOOLEAN NOT NULL DEFAULT 0,
  FontItalic    BOOLEAN NOT NULL DEFAULT 0,
  FontUnderline BOOLEAN NOT NULL DEFAULT 0,
  Align         TEXT COLLATE NOCASE,
  "Top"         INTEGER DEFAULT 0,
  "Left"        INTEGER DEFAULT 0,
  Bottom        INTEGER DEFAULT 0,
  "Right"       INTEGER DEFAULT 0,
  Rotate        INTEGER DEFAULT 0,
  "Order"       INTEGER DEFAULT 0,
  RoundX        INTEGER DEFAULT 0,
  RoundY        INTEGER DEFAULT 0
);

CREATE TABLE tblMyBarCodes (
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  PatternID INTEGER DEFAULT 0,
  Type      TEXT COLLATE NOCASE,
  Label     TEXT COLLATE NOCASE,
  Label2    TEXT COLLATE NOCASE,
  Label3    TEXT COLLATE NOCASE,
  Label4    TEXT COLLATE NOCASE,
  Log1      TEXT COLLATE NOCASE,
  Log2      TEXT COLLATE NOCASE,
  F1 INTEGER DEFAULT 0, F2 INTEGER DEFAULT 0, F3 INTEGER DEFAULT 0, F4 INTEGER DEFAULT 0,
  F5 INTEGER DEFAULT 0, F6 INTEGER DEFAULT 0, F7 INTEGER DEFAULT 0,
  A1 INTEGER DEFAULT 0, A2 INTEGER DEFAULT 0, A3 INTEGER DEFAULT 0, A4 INTEGER DEFAULT 0,
  A5 INTEGER DEFAULT 0, A6 INTEGER DEFAULT 0, A7 INTEGER DEFAULT 0,
  Title     TEXT COLLATE NOCASE
);

-- A few library patterns for the seeded stock (placeholder).
INSERT INTO tblPatterns (ID, LabelType, MediaType, PatternName, LabelName, Barcode, Image) VALUES
  (1, 'Lid Label', 'Laser', 'Unit Dose',        'Medi-Dose Lid Label Laser - MD240/230 Series', 'None', 'PB-UnitDose.jpg'),
  (2, 'Lid Label', 'Laser', 'Oral Liquid',      'Medi-Dose Lid Label Laser - MD240/230 Series', 'None', 'PB-OralLiquid.jpg'),
  (3, 'Lid Label', 'Laser', 'Controlled Drug',  'Medi-Dose Lid Label Laser - MD240/230 Series', 'None', 'PB-ControlledDrug.jpg');

INSERT INTO tblFieldDef (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor,
                         FontBold, FontItalic, FontUnderline, Align, "Top", "Left", Bottom, "Right",
                         Rotate, "Order", RoundX, RoundY) VALUES
  (1, 'DataField', 'btnLabel1',  'Arial', 12, 'Black', 'White', 1, 0, 0, 'Left',  8, 8, 0, 0, 0, 2, 0, 0),
  (1, 'DataField', 'btnLabel2',  'Arial', 10, 'Black', 'White', 0, 0, 0, 'Left', 30, 8, 0, 0, 0, 3, 0, 0),
  (1, 'DataField', 'btnLabel7',  'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left', 70, 8, 0, 0, 0, 4, 0, 0),
  (2, 'DataField', 'btnLabel1',  'Arial', 12, 'Black', 'White', 1, 0, 0, 'Left',  8, 8, 0, 0, 0, 2, 0, 0),
  (2, 'DataField', 'btnLabel6',  'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left', 30, 8, 0, 0, 0, 3, 0, 0),
  (2, 'DataField', 'btnLabel7',  'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left', 70, 8, 0, 0, 0, 4, 0, 0),
  (3, 'DataField', 'btnLabel1',  'Arial', 12, 'Black', 'White', 1, 0, 0, 'Left',  8, 8, 0, 0, 0, 2, 0, 0),
  (3, 'DataField', 'btnLabel15', 'Arial', 10, 'Red',   'White', 1, 0, 0, 'Left', 30, 8, 0, 0, 0, 3, 0, 0),
  (3, 'DataField', 'btnLabel4',  'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left', 52, 8, 0, 0, 0, 4, 0, 0);
