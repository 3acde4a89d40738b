-- Stand-in for the receiver program's database BaseStation.sqb: the schema of its Aircraft, Flights and
-- Sessions tables as DataSet1 has them. Make a database with: sqlite3 BaseStation.sqb < BaseStation.sql
PRAGMA foreign_keys = OFF;   -- System.Data.SQLite leaves FK enforcement off unless the connection string sets "Foreign Keys=True"

BEGIN TRANSACTION;

-- Sessions (DataSet1.Designer.vb:1095-1107). The program only reads and deletes rows here;
-- the receiver program writes them. "Latest session" is found with ORDER BY SessionID DESC.
CREATE TABLE Sessions (
    SessionID   INTEGER PRIMARY KEY AUTOINCREMENT,
    LocationID  INTEGER NOT NULL,
    StartTime   DATETIME NOT NULL,
    EndTime     DATETIME
);

-- Aircraft (DataSet1.Designer.vb:1840-1989). The program inserts rows without setting
-- AircraftID (Form1.BSILoad, .Update, .GASLoadAndDelete, .ImportCSV, .UserFieldsAndImport,
-- .ImportCSVExcel), and the INSERT binds @AircraftID = NULL, so AircraftID must
-- be an INTEGER PRIMARY KEY (rowid alias). ModeS is unique in DataSet1 (Constraint1), and the
-- code looks rows up by ModeS expecting at most one.
CREATE TABLE Aircraft (
    AircraftID        INTEGER PRIMARY KEY AUTOINCREMENT,
    FirstCreated      DATETIME NOT NULL,
    LastModified      DATETIME NOT NULL,
    ModeS             VARCHAR(6) NOT NULL UNIQUE,
    ModeSCountry      VARCHAR(24),
    Country           VARCHAR(24),
    Registration      VARCHAR(20),
    CurrentRegDate    VARCHAR(10),
    PreviousID        VARCHAR(10),
    FirstRegDate      VARCHAR(10),
    Status            VARCHAR(10),
    DeRegDate         VARCHAR(10),
    Manufacturer      VARCHAR(60),
    ICAOTypeCode      VARCHAR(10),
    Type              VARCHAR(40),
    SerialNo          VARCHAR(30),
    PopularName       VARCHAR(20),
    GenericName       VARCHAR(20),
    AircraftClass     VARCHAR(20),
    Engines           VARCHAR(40),
    OwnershipStatus   VARCHAR(10),
    RegisteredOwners  VARCHAR(100),
    MTOW              VARCHAR(10),
    TotalHours        VARCHAR(20),
    YearBuilt         VARCHAR(4),
    CofACategory      VARCHAR(30),
    CofAExpiry        VARCHAR(10),
    UserNotes         VARCHAR(300),
    Interested        BOOLEAN NOT NULL,
    UserTag           VARCHAR(5),
    InfoURL           VARCHAR(150),
    PictureURL1       VARCHAR(150),
    PictureURL2       VARCHAR(150),
    PictureURL3       VARCHAR(150),
    UserBool1         BOOLEAN NOT NULL,
    UserBool2         BOOLEAN NOT NULL,
    UserBool3         BOOLEAN NOT NULL,
    UserBool4         BOOLEAN NOT NULL,
    UserBool5         BOOLEAN NOT NULL,
    UserString1       VARCHAR(20),
    UserString2       VARCHAR(20),
    UserString3       VARCHAR(20),
    UserString4       VARCHAR(20),
    UserString5       VARCHAR(20),
    UserInt1          INTEGER,
    UserInt2          INTEGER,
    UserInt3          INTEGER,
    UserInt4          INTEGER,
    UserInt5          INTEGER,
    OperatorFlagCode  VARCHAR(20)
);

-- Flights (DataSet1.Designer.vb:791-872). The program only reads rows here. SessionID follows the
-- DataSet relation FK_Flights_SessionID_ (DataSet1.Designer.vb:233). AircraftID follows the
-- Flights.AircraftID = Aircraft.AircraftID joins in HistoryForm.vb and
-- SessionsManagementForm.vb; DataSet1 has no relation for it.
-- Aircraft must NOT get a StartTime column, or "... From Flights,Aircraft ... ORDER BY StartTime"
-- becomes ambiguous.
CREATE TABLE Flights (
    FlightID             INTEGER PRIMARY KEY AUTOINCREMENT,
    SessionID            INTEGER NOT NULL REFERENCES Sessions (SessionID),
    AircraftID           INTEGER NOT NULL REFERENCES Aircraft (AircraftID),
    StartTime            DATETIME NOT NULL,
    EndTime              DATETIME,
    Callsign             VARCHAR(20),
    NumPosMsgRec         INTEGER,
    NumADSBMsgRec        INTEGER,
    NumModeSMsgRec       INTEGER,
    NumIDMsgRec          INTEGER,
    NumSurPosMsgRec      INTEGER,
    NumAirPosMsgRec      INTEGER,
    NumAirVelMsgRec      INTEGER,
    NumSurAltMsgRec      INTEGER,
    NumSurIDMsgRec       INTEGER,
    NumAirToAirMsgRec    INTEGER,
    NumAirCallRepMsgRec  INTEGER,
    FirstIsOnGround      BOOLEAN,
    LastIsOnGround       BOOLEAN,
    FirstLat             REAL,
    LastLat              REAL,
    FirstLon             REAL,
    LastLon              REAL,
    FirstGroundSpeed     REAL,
    LastGroundSpeed      REAL,
    FirstAltitude        INTEGER,
    LastAltitude         INTEGER,
    FirstVerticalRate    INTEGER,
    LastVerticalRate     INTEGER,
    FirstTrack           REAL,
    LastTrack            REAL,
    FirstSquawk          INTEGER,
    LastSquawk           INTEGER,
    HadAlert             BOOLEAN,
    HadEmergency         BOOLEAN,
    HadSPI               BOOLEAN,
    UserNotes            VARCHAR(300)
);

-- Optional extra, not needed for any statement to run. The delete prompts say that deleting a
-- Session (SessionsManagementForm.vb:195/197) or an Aircraft (Form1.GASLoadAndDelete.vb:389,
-- Form1.CountriesAndExport.vb:232-233, BulkDeleteForm.vb:25) removes its "Flights" too, but the
-- code deletes only the parent row.
-- Its connections ("data source=...") never turn on foreign keys, so only triggers can do the
-- cascade.
CREATE TRIGGER SessionsDeleteFlights AFTER DELETE ON Sessions
BEGIN
    DELETE FROM Flights WHERE SessionID = OLD.SessionID;
END;

CREATE TRIGGER AircraftDeleteFlights AFTER DELETE ON Aircraft
BEGIN
    DELETE FROM Flights WHERE AircraftID = OLD.AircraftID;
END;

COMMIT;
