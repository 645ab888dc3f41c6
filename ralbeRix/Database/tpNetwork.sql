-- tpNetwork.mdb: the time clock stations, as an SQLite database. This is the template at database
-- version 4.0: UpdatetpNetworkDatabase (tpClockMod.NetworkDatabase.vb) brings it to the current version on the
-- program's first start, creating tbl4520, tblPhone and tblTap and adding the newer columns.
-- A Yes/No column holds False where no value or Null is given, as in Jet. The one data row is the
-- version in tblSys.

CREATE TABLE tbl2634 (
    [Serial Number] TEXT(10) PRIMARY KEY,
    [IN/OUT Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [ONSite/OffSite Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [Messaging Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [Keypad Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [Pin # Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [Version Number] TEXT(10),
    [2802 SN] TEXT(10),
    [Position] SMALLINT,
    [Logical Name] TEXT(50),
    [In/Out Tracking Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [OnSite Tracking Enable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [Display Hours] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE);

CREATE TABLE tbl2700 (
    [ComputerName] TEXT(50) PRIMARY KEY,
    [ProductNumber] TEXT(4),
    [SerialNumber] TEXT(5),
    [DateNumber] TEXT(5),
    [VersionNumber] TEXT(4),
    [ClientNumber] TEXT(6),
    [FirstName] TEXT(50),
    [LastName] TEXT(50),
    [CompanyName] TEXT(50),
    [RegisterDate] DATETIME,
    [EnableIDEntry] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableiButtonPresenceOnly] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableInOut] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableKeypad] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableMinimize] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnablePINEntry] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableOnSiteOffSite] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableOnStartup] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [HotKey] SMALLINT,
    [EnableBiometrics] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [Password] TEXT(50),
    [EnableMessaging] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnablePassword] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableViewTransactions] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [EnableHoursDisplay] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE);

CREATE TABLE tbl2800 (
    [PKey] INTEGER PRIMARY KEY AUTOINCREMENT,
    [SerialNumber] INTEGER,
    [VersionNumber] TEXT(5),
    [LogicalName] TEXT(50),
    [InOutEnable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [InOutTracking] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [OnSiteOffSiteEnable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [OnSiteTracking] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [MessagingEnable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [KeypadEnable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [PinNoEnable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [DisplayHoursEnable] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [ComputerName] TEXT(50),
    [LanguageSelection] TEXT(50));

CREATE TABLE tbl2830 (
    [PKey] INTEGER PRIMARY KEY AUTOINCREMENT,
    [LogicalName] TEXT(16),
    [SerialNumber] TEXT(12),
    [CompanyName] TEXT(16),
    [MfgDateTime] TEXT(30),
    [FirmwareVersion] TEXT(6),
    [ResetDateTime] TEXT(30),
    [LastImportDateTime] TEXT(30),
    [HeadValue] INTEGER,
    [TailValue] INTEGER,
    [StnNotes] TEXT(255));

CREATE TABLE tblBio (
    [PKey] INTEGER PRIMARY KEY AUTOINCREMENT,
    [LogicalName] TEXT(50),
    [SerialNumber] TEXT(20),
    [StationNumber] INTEGER,
    [VoicePrompt] YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE,
    [ShutdownTime] INTEGER,
    [IdleTime] INTEGER,
    [DateFormat] TEXT(20),
    [ConnectionType] TEXT(20),
    [IPAddress] TEXT(20),
    [BaudRate] INTEGER,
    [MACAddress] TEXT(50),
    [FirmwareVersion] TEXT(20));

CREATE TABLE tblComputer (
    [PKey] INTEGER PRIMARY KEY AUTOINCREMENT,
    [ComputerName] TEXT(50));

CREATE TABLE tblSys (
    [SysIndex] INTEGER PRIMARY KEY AUTOINCREMENT,
    [DatabaseVersion] TEXT(5));

INSERT INTO tblSys ([DatabaseVersion]) VALUES ('4.0');
