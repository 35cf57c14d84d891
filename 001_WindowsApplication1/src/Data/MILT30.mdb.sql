-- MILT30.mdb: the program's main database (Main.conn, opened from strPathNet & strDBNet), kept as
-- a SQLite file under the Access file's name for the Jet OLE DB stand-in (stubs/OleDb).
-- Make it with:  sqlite3 MILT30.mdb < MILT30.mdb.sql
-- Types: INTEGER reads back as Int64, BOOLEAN (Yes/No, stored 0/1, never Null) as Boolean,
-- DATETIME (stored as 'yyyy-MM-dd HH:mm:ss') as DateTime, TEXT as String. TEXT columns are
-- COLLATE NOCASE because Jet compares and sorts text without regard to case. Number columns
-- default to 0 as Access Number fields do.


CREATE TABLE tblSettings (
  ID          INTEGER PRIMARY KEY,           -- only ID=1 is ever updated
  "Date"      TEXT COLLATE NOCASE,           -- .NET date pattern, e.g. 'MM/dd/yyyy'
  "Time"      TEXT COLLATE NOCASE,           -- .NET time pattern, e.g. 'hh:mm tt'
  DateCalc    TEXT COLLATE NOCASE,           -- 'Today' | 'Today Plus' | 'Last' | 'Saved' | 'Off'
  Days        INTEGER DEFAULT 0,
  Months      INTEGER DEFAULT 0,
  Years       INTEGER DEFAULT 0,
  HideTime    BOOLEAN NOT NULL DEFAULT 0,    -- assigned to dtpExpTime.Visible
  MFGDate     TEXT COLLATE NOCASE,           -- 'Y' | 'N'
  SEQ         INTEGER DEFAULT 0,             -- Patch_3004: LONG
  RND         INTEGER DEFAULT 0,             -- Patch_3004: LONG
  MinPassword INTEGER DEFAULT 0,             -- Patch_3003: LONG
  MaxPassword INTEGER DEFAULT 0,             -- Patch_3003: LONG
  ExpireDays  INTEGER DEFAULT 0,             -- Patch_3003: LONG
  Expire      BOOLEAN NOT NULL DEFAULT 0,    -- Patch_3003: BIT
  TimeOutH    TEXT COLLATE NOCASE,           -- '(None)' | '5 Minutes' ... '60 Minutes'
  TimeOutM    TEXT COLLATE NOCASE,
  TimeOutL    TEXT COLLATE NOCASE
);

CREATE TABLE tblWorkflowSteps (
  ID     INTEGER PRIMARY KEY,                -- 1 Create, 2 Pre-Check, 3 Print, 4 Post-Check, 5 Report
  Name   TEXT COLLATE NOCASE,
  Active BOOLEAN NOT NULL DEFAULT 0,
  Color  TEXT COLLATE NOCASE,                -- a tblColor.Name
  High   TEXT COLLATE NOCASE,                -- 'Allowed' | 'Required' | 'Denied'
  Medium TEXT COLLATE NOCASE,
  Low    TEXT COLLATE NOCASE
);

CREATE TABLE tblRights (
  ID     INTEGER PRIMARY KEY,                -- 1 Formulary, 2 Data Fields, 3 Label Pattern
  Name   TEXT COLLATE NOCASE,
  High   TEXT COLLATE NOCASE,                -- 'Manage' | 'Edit' | 'View'
  Medium TEXT COLLATE NOCASE,
  Low    TEXT COLLATE NOCASE
);

CREATE TABLE tblColor (
  Name       TEXT COLLATE NOCASE,            -- 'Blue','Yellow','Orange','Purple','Pink','Red','Green'
  LightRed   INTEGER DEFAULT 0,              -- 0..255 each (Color.FromArgb)
  LightGreen INTEGER DEFAULT 0,
  LightBlue  INTEGER DEFAULT 0,
  DarkRed    INTEGER DEFAULT 0,
  DarkGreen  INTEGER DEFAULT 0,
  DarkBlue   INTEGER DEFAULT 0
);

CREATE TABLE tblFields (                     -- one row with Type='Names': captions of the 17 fields
  Type   TEXT COLLATE NOCASE,
  Line1  TEXT COLLATE NOCASE, Line2  TEXT COLLATE NOCASE, Line3  TEXT COLLATE NOCASE,
  Line4  TEXT COLLATE NOCASE, Line5  TEXT COLLATE NOCASE, Line6  TEXT COLLATE NOCASE,
  Line7  TEXT COLLATE NOCASE, Line8  TEXT COLLATE NOCASE, Line9  TEXT COLLATE NOCASE,
  Line10 TEXT COLLATE NOCASE, Line11 TEXT COLLATE NOCASE, Line12 TEXT COLLATE NOCASE,
  Line13 TEXT COLLATE NOCASE, Line14 TEXT COLLATE NOCASE, Line15 TEXT COLLATE NOCASE,
  Line18 TEXT COLLATE NOCASE, Line19 TEXT COLLATE NOCASE
);

CREATE TABLE tblLocks (
  Label  TEXT COLLATE NOCASE,                -- button Tag: 'Line1' .. 'Line19'
  Field  TEXT COLLATE NOCASE,                -- button Name: 'btnLabel1' .. 'btnLabel19'
  Locked BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE tblUsers (
  UserID       TEXT COLLATE NOCASE,          -- stored upper-case; 'SUP' is the built-in super user
  FirstName    TEXT COLLATE NOCASE,
  LastName     TEXT COLLATE NOCASE,
  MiddleInit   TEXT COLLATE NOCASE,
  Password     TEXT COLLATE NOCASE,
  Authority    TEXT COLLATE NOCASE,          -- 'HIGH' | 'MEDIUM' | 'LOW'
  Introduction BOOLEAN NOT NULL DEFAULT 0,
  MustChange   BOOLEAN NOT NULL DEFAULT 0,
  PasswordAge  DATETIME,                     -- frmUsers writes #Now()# here
  Warnings     INTEGER DEFAULT 0,            -- frmUsers writes 5 or 0 here
  -- "<step>Sort1..3": tree sort choices per workflow step (column name built from strMode);
  -- not written on INSERT, read without error handling, so they need defaults
  -- (0 / 1 / 17 = the combo indexes Main_Load starts with).
  CreateSort1        INTEGER DEFAULT 0,  CreateSort2        INTEGER DEFAULT 1,  CreateSort3        INTEGER DEFAULT 17,
  "Pre-CheckSort1"   INTEGER DEFAULT 0,  "Pre-CheckSort2"   INTEGER DEFAULT 1,  "Pre-CheckSort3"   INTEGER DEFAULT 17,
  PrintSort1         INTEGER DEFAULT 0,  PrintSort2         INTEGER DEFAULT 1,  PrintSort3         INTEGER DEFAULT 17,
  "Post-CheckSort1"  INTEGER DEFAULT 0,  "Post-CheckSort2"  INTEGER DEFAULT 1,  "Post-CheckSort3"  INTEGER DEFAULT 17,
  ReportSort1        INTEGER DEFAULT 0,  ReportSort2        INTEGER DEFAULT 1,  ReportSort3        INTEGER DEFAULT 17
);

CREATE TABLE tblLabelDef (                   -- label stock definitions (never inserted by the code)
  ID             INTEGER PRIMARY KEY AUTOINCREMENT,
  Name           TEXT COLLATE NOCASE,
  FileName       TEXT COLLATE NOCASE,        -- Resource\<FileName>.bmp, Layout-<FileName>.bmp, InUse-<FileName>.png
  Notes          TEXT COLLATE NOCASE,
  Active         BOOLEAN NOT NULL DEFAULT 0,
  Qty            INTEGER DEFAULT 0,          -- labels per page; must be >= 1 or printing loops forever
  Log1           INTEGER DEFAULT 0,          -- default log-label quantities
  Log2           INTEGER DEFAULT 0,
  MultiPrint     BOOLEAN NOT NULL DEFAULT 0,
  FixedLog       BOOLEAN NOT NULL DEFAULT 0,
  Label1Top INTEGER DEFAULT 0, Label1Left INTEGER DEFAULT 0, Label1Bottom INTEGER DEFAULT 0, Label1Right INTEGER DEFAULT 0,
  Label2Top INTEGER DEFAULT 0, Label2Left INTEGER DEFAULT 0, Label2Bottom INTEGER DEFAULT 0, Label2Right INTEGER DEFAULT 0,
  Label3Top INTEGER DEFAULT 0, Label3Left INTEGER DEFAULT 0, Label3Bottom INTEGER DEFAULT 0, Label3Right INTEGER DEFAULT 0,
  Label4Top INTEGER DEFAULT 0, Label4Left INTEGER DEFAULT 0, Label4Bottom INTEGER DEFAULT 0, Label4Right INTEGER DEFAULT 0,
  Log1Top   INTEGER DEFAULT 0, Log1Left   INTEGER DEFAULT 0, Log1Bottom   INTEGER DEFAULT 0, Log1Right   INTEGER DEFAULT 0,
  Log2Top   INTEGER DEFAULT 0, Log2Left   INTEGER DEFAULT 0, Log2Bottom   INTEGER DEFAULT 0, Log2Right   INTEGER DEFAULT 0,
  Rotate1 INTEGER DEFAULT 0, Rotate2 INTEGER DEFAULT 0, Rotate3 INTEGER DEFAULT 0, Rotate4 INTEGER DEFAULT 0,  -- 0..3
  Printer        TEXT COLLATE NOCASE,
  PaperSource    TEXT COLLATE NOCASE,
  "Size"         TEXT COLLATE NOCASE,
  ThermalType    TEXT COLLATE NOCASE,        -- Patch_3005 sets '' on every row
  AlignLabelLeft INTEGER DEFAULT 0,
  AlignLabelTop  INTEGER DEFAULT 0
);

CREATE TABLE tblPatternDef (
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  LabelID   INTEGER DEFAULT 0,               -- tblLabelDef.ID
  Name      TEXT COLLATE NOCASE,             -- 'Pattern 1' and 'Blank' are built in
  Active    BOOLEAN NOT NULL DEFAULT 0,
  "Default" BOOLEAN NOT NULL DEFAULT 0
);

-- Pattern field rows.  tblFieldDef: PatternID = tblPatternDef.ID.
-- tblFieldDefPrint / tblFieldDefApprove: PatternID = LabelID of the submitted
-- tblLabelPrint / tblLabelApprove row (Max(LabelID) right after the WriteLog insert).
CREATE TABLE tblFieldDef (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  PatternID     INTEGER DEFAULT 0,
  Type          TEXT COLLATE NOCASE,         -- 'DataField','Text','Function','Image','Shape','BarCode','Control-C','Control-Code'
  Data          TEXT COLLATE NOCASE,
  FontName      TEXT COLLATE NOCASE,         -- for BarCode rows: area prefix 'Label1'..'Log2'
  FontSize      INTEGER DEFAULT 0,
  FontColor     TEXT COLLATE NOCASE,
  BackColor     TEXT COLLATE NOCASE,
  FontBold      BOOLEAN NOT NULL DEFAULT 0,
  FontItalic    BOOLEAN NOT NULL DEFAULT 0,
  FontUnderline BOOLEAN NOT NULL DEFAULT 0,
  Align         TEXT COLLATE NOCASE,         -- 'Left','Center','Right','None'
  "Top"         INTEGER DEFAULT 0,
  "Left"        INTEGER DEFAULT 0,
  Bottom        INTEGER DEFAULT 0,
  "Right"       INTEGER DEFAULT 0,
  Rotate        INTEGER DEFAULT 0,           -- 0, 90, 180, 270
  "Order"       INTEGER DEFAULT 0,
  RoundX        INTEGER DEFAULT 0,
  RoundY        INTEGER DEFAULT 0
);

CREATE TABLE tblFieldDefPrint (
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

CREATE TABLE tblFieldDefApprove (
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

CREATE TABLE tblMyBarCodes (                 -- bar code layout of a pattern
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  PatternID INTEGER DEFAULT 0,               -- tblPatternDef.ID
  Type      TEXT COLLATE NOCASE,             -- a tblBarCodes.Title, e.g. 'Code 39', 'Data Matrix'
  Label     TEXT COLLATE NOCASE,             -- 'True'/'False' text ('(None)' after Patch_3003)
  Label2    TEXT COLLATE NOCASE,
  Label3    TEXT COLLATE NOCASE,
  Label4    TEXT COLLATE NOCASE,
  Log1      TEXT COLLATE NOCASE,
  Log2      TEXT COLLATE NOCASE,
  F1 INTEGER DEFAULT 0, F2 INTEGER DEFAULT 0, F3 INTEGER DEFAULT 0, F4 INTEGER DEFAULT 0,
  F5 INTEGER DEFAULT 0, F6 INTEGER DEFAULT 0, F7 INTEGER DEFAULT 0,       -- field numbers (0 = spacer)
  A1 INTEGER DEFAULT 0, A2 INTEGER DEFAULT 0, A3 INTEGER DEFAULT 0, A4 INTEGER DEFAULT 0,
  A5 INTEGER DEFAULT 0, A6 INTEGER DEFAULT 0, A7 INTEGER DEFAULT 0,       -- tblAI.Index (0 = none)
  Title     TEXT COLLATE NOCASE              -- only queried by frmNewBarCode (a form nothing opens)
);

CREATE TABLE tblBarCodes (                   -- bar code symbologies offered in frmBarCodeEdit
  Title    TEXT COLLATE NOCASE,
  Provider TEXT COLLATE NOCASE
);

CREATE TABLE tblAI (                         -- GS1-style application identifiers
  "Index"     INTEGER PRIMARY KEY,           -- assigned by the code as Max(Index)+1; must be quoted
  Title       TEXT COLLATE NOCASE,
  MRCode      TEXT COLLATE NOCASE,
  HRCode      TEXT COLLATE NOCASE,
  MinChar     INTEGER DEFAULT 0,
  MaxChar     INTEGER DEFAULT 0,
  DataType    TEXT COLLATE NOCASE,           -- 'Date', 'Numeric', ...
  Pad         BOOLEAN NOT NULL DEFAULT 0,
  PadChar     TEXT COLLATE NOCASE,
  FrontBack   TEXT COLLATE NOCASE,           -- 'FRONT' or other
  DateFormat  TEXT COLLATE NOCASE,           -- 'YYMMDD','MMDDYY','MMYYDD','MMYY','YYMM'
  ReadActive  BOOLEAN NOT NULL DEFAULT 0,
  WriteActive BOOLEAN NOT NULL DEFAULT 0,
  ReadTo      INTEGER DEFAULT 0,
  Search      BOOLEAN NOT NULL DEFAULT 0,
  Factory     BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE tblLabel (                      -- formulary ("Create" step)
  LabelID           INTEGER PRIMARY KEY AUTOINCREMENT,
  Medication        TEXT COLLATE NOCASE,
  Line2             TEXT COLLATE NOCASE,
  Line3             TEXT COLLATE NOCASE,
  Line4             TEXT COLLATE NOCASE,
  Line5             TEXT COLLATE NOCASE,
  Line6             TEXT COLLATE NOCASE,
  ExpDate           DATETIME,
  ExpTime           DATETIME,
  Note1             TEXT COLLATE NOCASE,
  Note2             TEXT COLLATE NOCASE,
  Note3             TEXT COLLATE NOCASE,
  Note4             TEXT COLLATE NOCASE,
  Note5             TEXT COLLATE NOCASE,
  MfgExp            DATETIME,
  NarcType          TEXT COLLATE NOCASE,     -- '(None)','I'..'V'
  DefaultLabel      TEXT COLLATE NOCASE,     -- tblLabelDef.Name or ''
  DefaultPattern    TEXT COLLATE NOCASE,     -- tblPatternDef.Name or ''
  -- written only by the import wizard (frmImport):
  DecInv            TEXT COLLATE NOCASE,
  Narcotic          TEXT COLLATE NOCASE,
  Prescription      TEXT COLLATE NOCASE,
  LockLine1         BOOLEAN NOT NULL DEFAULT 0,
  LockLine2         BOOLEAN NOT NULL DEFAULT 0,
  LockLine3         BOOLEAN NOT NULL DEFAULT 0,
  LockLine4         BOOLEAN NOT NULL DEFAULT 0,
  LockLine5         BOOLEAN NOT NULL DEFAULT 0,
  LockPrescription  BOOLEAN NOT NULL DEFAULT 0,
  LockExp           BOOLEAN NOT NULL DEFAULT 0,
  LockNarc          BOOLEAN NOT NULL DEFAULT 0,
  LockDec           BOOLEAN NOT NULL DEFAULT 0,
  LockName          BOOLEAN NOT NULL DEFAULT 0,
  LockLog1          BOOLEAN NOT NULL DEFAULT 0,
  LockLog2          BOOLEAN NOT NULL DEFAULT 0,
  LockLog3          BOOLEAN NOT NULL DEFAULT 0,
  LockLog4          BOOLEAN NOT NULL DEFAULT 0,
  LockLog5          BOOLEAN NOT NULL DEFAULT 0,
  MarkedforDeletion BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE tblLabelPrint (                 -- submitted labels waiting in the "Print" step
  LabelID    INTEGER PRIMARY KEY AUTOINCREMENT,
  Medication TEXT COLLATE NOCASE,
  Line2      TEXT COLLATE NOCASE,
  Line3      TEXT COLLATE NOCASE,
  Line4      TEXT COLLATE NOCASE,
  Line5      TEXT COLLATE NOCASE,
  Line6      TEXT COLLATE NOCASE,
  ExpDate    DATETIME,
  ExpTime    DATETIME,
  Note1      TEXT COLLATE NOCASE,
  Note2      TEXT COLLATE NOCASE,
  Note3      TEXT COLLATE NOCASE,
  Note4      TEXT COLLATE NOCASE,
  Note5      TEXT COLLATE NOCASE,
  MfgExp     DATETIME,
  NarcType   TEXT COLLATE NOCASE,
  Label      TEXT COLLATE NOCASE,
  Pattern    TEXT COLLATE NOCASE,
  PkgdBy     TEXT COLLATE NOCASE,
  PkgdOn     DATETIME,
  ApprovedBy TEXT COLLATE NOCASE,
  ApprovedOn DATETIME,
  Approved   BOOLEAN NOT NULL DEFAULT 0,
  QtyLabel   INTEGER DEFAULT 0,
  QtyLog1    INTEGER DEFAULT 0,
  QtyLog2    INTEGER DEFAULT 0
);

CREATE TABLE tblLabelApprove (               -- submitted labels waiting in the "Pre-Check" step
  LabelID    INTEGER PRIMARY KEY AUTOINCREMENT,
  Medication TEXT COLLATE NOCASE,
  Line2      TEXT COLLATE NOCASE,
  Line3      TEXT COLLATE NOCASE,
  Line4      TEXT COLLATE NOCASE,
  Line5      TEXT COLLATE NOCASE,
  Line6      TEXT COLLATE NOCASE,
  ExpDate    DATETIME,
  ExpTime    DATETIME,
  Note1      TEXT COLLATE NOCASE,
  Note2      TEXT COLLATE NOCASE,
  Note3      TEXT COLLATE NOCASE,
  Note4      TEXT COLLATE NOCASE,
  Note5      TEXT COLLATE NOCASE,
  MfgExp     DATETIME,
  NarcType   TEXT COLLATE NOCASE,
  Label      TEXT COLLATE NOCASE,
  Pattern    TEXT COLLATE NOCASE,
  PkgdBy     TEXT COLLATE NOCASE,
  PkgdOn     DATETIME,
  ApprovedBy TEXT COLLATE NOCASE,
  ApprovedOn DATETIME,
  Approved   BOOLEAN NOT NULL DEFAULT 0,
  QtyLabel   INTEGER DEFAULT 0,
  QtyLog1    INTEGER DEFAULT 0,
  QtyLog2    INTEGER DEFAULT 0
);

CREATE TABLE tblLog (                        -- print log ("Post-Check" and "Report" steps)
  LabelID         INTEGER PRIMARY KEY AUTOINCREMENT,
  Medication      TEXT COLLATE NOCASE,
  Line2           TEXT COLLATE NOCASE,
  Line3           TEXT COLLATE NOCASE,
  Line4           TEXT COLLATE NOCASE,
  Line5           TEXT COLLATE NOCASE,
  Line6           TEXT COLLATE NOCASE,
  ExpDate         DATETIME,
  ExpTime         DATETIME,
  Note1           TEXT COLLATE NOCASE,
  Note2           TEXT COLLATE NOCASE,
  Note3           TEXT COLLATE NOCASE,
  Note4           TEXT COLLATE NOCASE,
  Note5           TEXT COLLATE NOCASE,
  MfgExp          DATETIME,
  NarcType        TEXT COLLATE NOCASE,
  Label           TEXT COLLATE NOCASE,
  Pattern         TEXT COLLATE NOCASE,
  DefaultLabel    TEXT COLLATE NOCASE,       -- frmSave multi-select save in Report mode
  DefaultPattern  TEXT COLLATE NOCASE,
  PkgdBy          TEXT COLLATE NOCASE,
  PkgdOn          DATETIME,
  ApprovedBy      TEXT COLLATE NOCASE,
  ApprovedOn      DATETIME,
  Approved        BOOLEAN NOT NULL DEFAULT 0,
  Rejected        BOOLEAN NOT NULL DEFAULT 0,
  RejectedReason  TEXT COLLATE NOCASE,
  RejectedComment TEXT COLLATE NOCASE,
  QtyLabel        INTEGER DEFAULT 0,
  QtyLog1         INTEGER DEFAULT 0,
  QtyLog2         INTEGER DEFAULT 0,
  Image1          TEXT COLLATE NOCASE,       -- file paths (Patch_3005 widens to TEXT(100))
  Image2          TEXT COLLATE NOCASE,
  Image3          TEXT COLLATE NOCASE,
  Image4          TEXT COLLATE NOCASE,
  Imported        TEXT COLLATE NOCASE DEFAULT 'NO',  -- 'YES' for imported rows; WriteLog never sets it,
                                                     -- and Report mode only draws images when it is 'NO'
  -- written only by the import wizard (frmImport):
  DecInv          TEXT COLLATE NOCASE,
  Narcotic        TEXT COLLATE NOCASE,
  Prescription    TEXT COLLATE NOCASE,
  ReqQtyLabel     INTEGER DEFAULT 0,
  ErrorLog        BOOLEAN NOT NULL DEFAULT 0  -- import binds the STRING "True"/"False" here (see database.md)
);

CREATE TABLE tblAssignment (                 -- lookup mapping: NDC column -> label field
  ID         INTEGER PRIMARY KEY AUTOINCREMENT,
  "Database" TEXT COLLATE NOCASE,            -- 'NDC (FDA)'
  DBField    TEXT COLLATE NOCASE,            -- an ndc_denorm column name
  MDField    INTEGER DEFAULT 0               -- label field index 0..13 (written as a string)
);

CREATE TABLE tblAutoText (
  ID       INTEGER PRIMARY KEY AUTOINCREMENT,
  AutoText TEXT COLLATE NOCASE
);

CREATE TABLE tblErrorReason (
  ID     INTEGER PRIMARY KEY AUTOINCREMENT,
  Reason TEXT COLLATE NOCASE
);

CREATE TABLE tblReports (
  Title    TEXT COLLATE NOCASE,
  FileName TEXT COLLATE NOCASE               -- Crystal report file
);

CREATE TABLE tblShowMe (
  ID      INTEGER PRIMARY KEY AUTOINCREMENT,
  Title   TEXT COLLATE NOCASE,
  Process INTEGER DEFAULT 0                  -- listed when = 1
);

CREATE TABLE tblShowMeSteps (
  ShowMeID INTEGER DEFAULT 0,                -- tblShowMe.ID
  Step     INTEGER DEFAULT 0,
  Text     TEXT COLLATE NOCASE,
  Button   TEXT COLLATE NOCASE               -- control name, 'START' or 'END'
);

CREATE TABLE tblPumpSettings (               -- only with the pump licence 092992.MLT
  ID            INTEGER PRIMARY KEY,
  LengthCheck   BOOLEAN NOT NULL DEFAULT 0,
  LengthLow     INTEGER DEFAULT 0,
  LengthHigh    INTEGER DEFAULT 0,
  CharCheck     BOOLEAN NOT NULL DEFAULT 0,
  CharNumber    INTEGER DEFAULT 0,
  CharCharacter TEXT COLLATE NOCASE,
  Prefix        TEXT COLLATE NOCASE,
  ScanLow       INTEGER DEFAULT 0,
  ScanHigh      INTEGER DEFAULT 0,
  Suffix        TEXT COLLATE NOCASE,
  Label         TEXT COLLATE NOCASE,
  Pattern       TEXT COLLATE NOCASE,
  VerifyCheck   BOOLEAN NOT NULL DEFAULT 0
);

-- ---- Seed rows: what the start and the jobs need. Values marked (placeholder) cannot be known
-- ---- from the code; everything else is taken from it.

-- Read at start (Load_DateTimeFormat); the patches only probe SEQ and TimeOutH. HideTime is
-- assigned to dtpExpTime.Visible, so 1 shows the expiry time. SEQ/RND/MFGDate as Patch_3004 sets
-- them, the password values as Patch_3003, the time-outs as Patch_3005.
INSERT INTO tblSettings (ID, "Date", "Time", DateCalc, Days, Months, Years, HideTime, MFGDate,
                         SEQ, RND, MinPassword, MaxPassword, ExpireDays, Expire,
                         TimeOutH, TimeOutM, TimeOutL)
VALUES (1, 'MM/dd/yyyy', 'hh:mm tt', 'Today', 0, 0, 0, 1, 'N',
        0, 4, 3, 10, 90, 0,
        '(None)', '(None)', '(None)');

-- The five steps of frmWorkflow, all in use and allowed for every level (placeholder).
INSERT INTO tblWorkflowSteps (ID, Name, Active, Color, High, Medium, Low) VALUES
  (1, 'Create',     1, 'Blue',   'Allowed', 'Allowed', 'Allowed'),
  (2, 'Pre-Check',  1, 'Orange', 'Allowed', 'Allowed', 'Allowed'),
  (3, 'Print',      1, 'Green',  'Allowed', 'Allowed', 'Allowed'),
  (4, 'Post-Check', 1, 'Purple', 'Allowed', 'Allowed', 'Allowed'),
  (5, 'Report',     1, 'Red',    'Allowed', 'Allowed', 'Allowed');

-- The three rights of frmWorkflow; levels (placeholder).
INSERT INTO tblRights (ID, Name, High, Medium, Low) VALUES
  (1, 'Formulary',     'Manage', 'Edit', 'View'),
  (2, 'Data Fields',   'Manage', 'Edit', 'View'),
  (3, 'Label Pattern', 'Manage', 'Edit', 'View');

-- The colour names frmWorkflow offers (Main.RightsAndHelpers.vb); RGB values (placeholder).
INSERT INTO tblColor (Name, LightRed, LightGreen, LightBlue, DarkRed, DarkGreen, DarkBlue) VALUES
  ('Blue',   204, 229, 255,  51, 102, 204),
  ('Yellow', 255, 255, 204, 204, 170,   0),
  ('Orange', 255, 229, 204, 230, 120,   0),
  ('Purple', 229, 204, 255, 120,  60, 180),
  ('Pink',   255, 214, 235, 220,  90, 150),
  ('Red',    255, 204, 204, 200,  40,  40),
  ('Green',  204, 255, 204,  40, 140,  40);

-- The field captions: the designer's button texts (Main.Designer.vb).
INSERT INTO tblFields (Type, Line1, Line2, Line3, Line4, Line5, Line6, Line7, Line8, Line9, Line10,
                       Line11, Line12, Line13, Line14, Line15, Line18, Line19)
VALUES ('Names', 'Medication', 'Dose', 'Generic', 'Lot', 'NDC', 'Directions', 'Exp. Date',
        'Exp. Time', 'Log 1', 'Log 2', 'Log 3', 'Log 4', 'Log 5', 'Mfg. Exp.', 'Controlled',
        'Pkgd. On', 'Pkgd. By');

INSERT INTO tblLocks (Label, Field, Locked) VALUES
  ('Line1', 'btnLabel1', 0),   ('Line2', 'btnLabel2', 0),   ('Line3', 'btnLabel3', 0),
  ('Line4', 'btnLabel4', 0),   ('Line5', 'btnLabel5', 0),   ('Line6', 'btnLabel6', 0),
  ('Line7', 'btnLabel7', 0),   ('Line8', 'btnLabel8', 0),   ('Line9', 'btnLabel9', 0),
  ('Line10', 'btnLabel10', 0), ('Line11', 'btnLabel11', 0), ('Line12', 'btnLabel12', 0),
  ('Line13', 'btnLabel13', 0), ('Line14', 'btnLabel14', 0), ('Line15', 'btnLabel15', 0),
  ('Line18', 'btnLabel18', 0), ('Line19', 'btnLabel19', 0);

-- The built-in super user (frmUsers refuses to delete 'SUP'). frmUsers stores IDs in upper case
-- and passwords as typed (apostrophes become back-ticks). Sign in as SUP / password.
-- Names and password (placeholder).
INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority,
                      Introduction, MustChange, PasswordAge, Warnings)
VALUES ('SUP', 'Super', 'User', ' ', 'password', 'HIGH', 0, 0, '2000-01-01 00:00:00', 5);

-- The stock Main_Load selects. FileName names Resource\MDLLL.bmp (design canvas, 288 x 96),
-- Layout-MDLLL.bmp, InUse-MDLLL.png, MDLLLvoid.bmp, MDLLLblank.bmp and the report MDLLL.rpt.
-- Regions in canvas pixels: the label 0..192 x 4..96, log labels 192..288 x 4..48 and 52..96
-- (a region whose Top is 0 counts as absent when the log images are shown, Main.FormularySelect.vb).
-- Qty, Log1/Log2, geometry and notes (placeholder); printer: the CUPS queue named PDF.
INSERT INTO tblLabelDef (ID, Name, FileName, Notes, Active, Qty, Log1, Log2, MultiPrint, FixedLog,
                         Label1Top, Label1Left, Label1Bottom, Label1Right,
                         Log1Top, Log1Left, Log1Bottom, Log1Right,
                         Log2Top, Log2Left, Log2Bottom, Log2Right,
                         Printer, PaperSource, "Size", ThermalType, AlignLabelLeft, AlignLabelTop)
VALUES (1, 'Medi-Dose Lid Label Laser - MD240/230 Series', 'MDLLL',
        'Laser sheet: one lid label with two log labels.', 1, 10, 1, 0, 0, 0,
        4, 0, 96, 192,
        4, 192, 48, 288,
        52, 192, 96, 288,
        'PDF', '', '', '', 0, 0);

-- The two built-in pattern names (frmSavePattern); 'Pattern 1' is the default.
INSERT INTO tblPatternDef (ID, LabelID, Name, Active, "Default") VALUES
  (1, 1, 'Pattern 1', 1, 1),
  (2, 1, 'Blank',     1, 0);

-- 'Pattern 1': four data fields on the label, the medication on log label 1 (placeholder).
-- Defaults as frmMenu adds a data field: Black on White, left aligned.
INSERT INTO tblFieldDef (PatternID, Type, Data, FontName, FontSize, FontColor, BackColor,
                         FontBold, FontItalic, FontUnderline, Align, "Top", "Left", Bottom, "Right",
                         Rotate, "Order", RoundX, RoundY) VALUES
  (1, 'DataField', 'btnLabel1', 'Arial', 12, 'Black', 'White', 1, 0, 0, 'Left',  8,   8, 0, 0, 0, 2, 0, 0),
  (1, 'DataField', 'btnLabel2', 'Arial', 10, 'Black', 'White', 0, 0, 0, 'Left', 30,   8, 0, 0, 0, 3, 0, 0),
  (1, 'DataField', 'btnLabel4', 'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left', 52,   8, 0, 0, 0, 4, 0, 0),
  (1, 'DataField', 'btnLabel7', 'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left', 70,   8, 0, 0, 0, 5, 0, 0),
  (1, 'DataField', 'btnLabel1', 'Arial',  8, 'Black', 'White', 0, 0, 0, 'Left',  8, 198, 0, 0, 0, 6, 0, 0);

-- The symbologies MakeBarCode knows (Main.BarCode.vb). frmBarCodeEdit selects index 17 of the sorted
-- titles (UCC-128). Provider 'Image': the bar code is printed from the image TBarCode saves
-- (Main.LabelQtyAndEditing.vb); 'Font' would need a bar code font.
INSERT INTO tblBarCodes (Title, Provider) VALUES
  ('Code 39', 'Image'), ('Code 3 of 9', 'Image'), ('USS Code 39', 'Image'), ('USD-3', 'Image'),
  ('Logmars', 'Image'), ('HIBC', 'Image'), ('USS Code 128', 'Image'), ('UCC-128', 'Image'),
  ('ISBT-128', 'Image'), ('EAN-128', 'Image'), ('EAN-14', 'Image'), ('SSCC-18', 'Image'),
  ('SCC-14', 'Image'), ('UPC-A', 'Image'), ('UPC-E', 'Image'), ('EAN-13', 'Image'),
  ('RSS Expanded', 'Image'), ('RSS Expanded Stacked', 'Image'), ('UCC 128-A', 'Image'),
  ('RSS Limited', 'Image'), ('Data Matrix', 'Image'), ('PDF417', 'Image'), ('CodaBar', 'Image');

-- Factory application identifiers (GS1). ApplyAI writes Index 3 as yyMMdd. ReadTo is the
-- field a scan fills: 4 = Lot, 7 = Exp. Date (frmAI's list: 0 (None), 1..15 = Line1..Line15).
INSERT INTO tblAI ("Index", Title, MRCode, HRCode, MinChar, MaxChar, DataType, Pad, PadChar,
                   FrontBack, DateFormat, ReadActive, WriteActive, ReadTo, Search, Factory) VALUES
  (1, 'GTIN',            '01', '(01)', 14, 14, 'Numeric',       1, '0', 'FRONT',  '(NONE)', 1, 1, 0, 0, 1),
  (2, 'Batch/Lot',       '10', '(10)',  1, 20, 'Alpha-Numeric', 0, '',  '(NONE)', '(NONE)', 1, 1, 4, 1, 1),
  (3, 'Expiration Date', '17', '(17)',  6,  6, 'Date',          0, '',  '(NONE)', 'YYMMDD', 1, 1, 7, 0, 1),
  (4, 'Serial Number',   '21', '(21)',  1, 20, 'Alpha-Numeric', 0, '',  '(NONE)', '(NONE)', 1, 1, 0, 0, 1);

-- NDC lookup: which ndc_denorm column fills which label field (0 = Medication, 1 = Dose,
-- 4 = NDC; frmLookup.Fill_NDC_FDA). (placeholder)
INSERT INTO tblAssignment ("Database", DBField, MDField) VALUES
  ('NDC (FDA)', 'brand_description', 0),
  ('NDC (FDA)', 'product_strength_description', 1),
  ('NDC (FDA)', 'ndc_code', 4);

INSERT INTO tblAutoText (AutoText) VALUES ('Refrigerate'), ('Shake well'), ('For oral use only');

-- frmReject selects the first reason (it throws with none).
INSERT INTO tblErrorReason (Reason) VALUES ('Wrong data'), ('Wrong label'), ('Print quality'), ('Other');

-- frmReportList: FileName names Resource\<FileName> next to the program. (placeholder)
INSERT INTO tblReports (Title, FileName) VALUES ('Print Log', 'PrintLog.rpt');

-- One Show Me walkthrough: START and END mark the ends, Button1 is the Create step's Print button.
INSERT INTO tblShowMe (ID, Title, Process) VALUES (1, 'Print a label', 1);
INSERT INTO tblShowMeSteps (ShowMeID, Step, Text, Button) VALUES
  (1, 1, 'Select an item in the formulary, then press Next.', 'START'),
  (1, 2, 'Press Print to open the print menu.', 'Button1'),
  (1, 3, 'Choose the quantities and press Print.', 'END');

-- Pumps edition only (read at start with ID=1). Checks off; the scan's characters 1..6 name the
-- pump. (placeholder)
INSERT INTO tblPumpSettings (ID, LengthCheck, LengthLow, LengthHigh, CharCheck, CharNumber,
                             CharCharacter, Prefix, ScanLow, ScanHigh, Suffix, Label, Pattern,
                             VerifyCheck)
VALUES (1, 0, 0, 0, 0, 0, ' ', 'PUMP', 1, 6, '',
        'Medi-Dose Lid Label Laser - MD240/230 Series', 'Pattern 1', 0);
