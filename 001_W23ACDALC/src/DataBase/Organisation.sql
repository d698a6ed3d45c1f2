-- Schema of DataBase/Organisation.mdb as SQLite SQL. The OleDb stand-in (stubs/OleDb) creates the
-- database file from this script the first time the program opens a missing Organisation.mdb.
-- Tables and columns: what the entity classes (W23ACEntity: table name, GetObjName, OleDbType)
-- and the SQL of the data-access code read and write. Dates are stored as text
-- 'yyyy-MM-dd HH:mm:ss'; Yes/No as -1/0; text compares without regard to case and numbers start
-- at 0, as in a table made in Access.
-- The tables the code reaches under the Organisation database name (DatabaseSetup.DBOrganisation).

CREATE TABLE [Application] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ApplicationName] TEXT COLLATE NOCASE,
  [Code] INT DEFAULT 0
);

CREATE TABLE [AsseesseeLogin] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AssesseeID] INT DEFAULT 0,
  [LoginID] INT DEFAULT 0,
  [DisplayName] TEXT COLLATE NOCASE
);

CREATE TABLE [ClassCategories] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CLASS_CODE] TEXT COLLATE NOCASE,
  [CATEGORY_CODE] TEXT COLLATE NOCASE,
  [CATEGORY_NAME] DOUBLE DEFAULT 0
);

CREATE TABLE [CLASSTABLE] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CLASS_CODE] TEXT COLLATE NOCASE
);

CREATE TABLE [Code_Detail_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CodeId] INT DEFAULT 0,
  [MasterCode] TEXT COLLATE NOCASE,
  [MasterTable] TEXT COLLATE NOCASE,
  [NewColumnName] TEXT COLLATE NOCASE
);

CREATE TABLE [Code_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ColumnName] TEXT COLLATE NOCASE,
  [FieldLength] TEXT COLLATE NOCASE,
  [MasterName] TEXT COLLATE NOCASE,
  [Status] INT DEFAULT 0
);

CREATE TABLE [ComapnyDataTable] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [COMP_CODE] TEXT COLLATE NOCASE,
  [DB_FILENAME] TEXT COLLATE NOCASE
);

CREATE TABLE [Company] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompanyName] TEXT COLLATE NOCASE,
  [DisplayName] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE DEFAULT 0,
  [Status] INT DEFAULT 0
);

CREATE TABLE [DesignationMas] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Designation] TEXT COLLATE NOCASE,
  [DesignationCode] TEXT COLLATE NOCASE,
  [IsActive] TEXT COLLATE NOCASE,
  [D] TEXT COLLATE NOCASE
);

CREATE TABLE [Errormessage_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Application] TEXT COLLATE NOCASE,
  [Code] INT DEFAULT 0,
  [ErrorID] INT DEFAULT 0,
  [ErrorId_Type] TEXT COLLATE NOCASE,
  [ErrorMessage] TEXT COLLATE NOCASE,
  [Errortype] TEXT COLLATE NOCASE,
  [SolutionMessage] TEXT COLLATE NOCASE
);

CREATE TABLE [ErrorType] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Code] INT DEFAULT 0,
  [Description] TEXT COLLATE NOCASE
);

CREATE TABLE [Login] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [LoginName] TEXT COLLATE NOCASE,
  [LoginPassword] TEXT COLLATE NOCASE,
  [DateCreated] TEXT COLLATE NOCASE,
  [Company_Id] INT DEFAULT 0
);

CREATE TABLE [LoginPWSetting] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PWSetting] INT DEFAULT 0,
  [PWStrength] INT DEFAULT 0,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT DEFAULT 0,
  [FlagN2] INT DEFAULT 0,
  [DelFlag] INT DEFAULT 0
);

CREATE TABLE [ProductGroupMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [productCode] TEXT COLLATE NOCASE,
  [ProductName] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE DEFAULT 0
);

CREATE TABLE [UnitOfMeasureTable] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [REV_NO] INT DEFAULT 0,
  [TOKEN_NO] INT DEFAULT 0,
  [UNIT_CODE] TEXT COLLATE NOCASE,
  [UNIT_NAME] TEXT COLLATE NOCASE
);

CREATE TABLE [UOM] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [REV_NO] INT DEFAULT 0,
  [TOKEN_NO] INT DEFAULT 0,
  [UOM_CODE] TEXT COLLATE NOCASE,
  [UOM_NAME] TEXT COLLATE NOCASE
);
