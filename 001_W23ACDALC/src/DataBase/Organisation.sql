-- Schema of DataBase/Organisation.mdb as SQLite SQL. The OleDb stand-in (stubs/OleDb) creates the
-- database file from this script the first time the program opens a missing Organisation.mdb.
-- Tables and columns: what the entity classes (W23ACEntity: table name, GetObjName, OleDbType)
-- and the SQL of the data-access code read and write. Dates are stored as text
-- 'yyyy-MM-dd HH:mm:ss'; Yes/No as -1/0; text compares without regard to case, as in Access.
-- The tables the code reaches under the Organisation database name (DatabaseSetup.DBOrganisation).

CREATE TABLE [Application] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ApplicationName] TEXT COLLATE NOCASE,
  [Code] INT
);

CREATE TABLE [AsseesseeLogin] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [ClassCategories] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CATEGORY_CODE] TEXT COLLATE NOCASE
);

CREATE TABLE [CLASSTABLE] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CLASS_CODE] TEXT COLLATE NOCASE
);

CREATE TABLE [Code_Detail_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CodeId] INT,
  [MasterCode] TEXT COLLATE NOCASE,
  [MasterTable] TEXT COLLATE NOCASE,
  [NewColumnName] TEXT COLLATE NOCASE
);

CREATE TABLE [Code_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ColumnName] TEXT COLLATE NOCASE,
  [FieldLength] TEXT COLLATE NOCASE,
  [MasterName] TEXT COLLATE NOCASE,
  [Status] INT
);

CREATE TABLE [ComapnyDataTable] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [COMP_CODE] TEXT COLLATE NOCASE,
  [DB_FILENAME] TEXT COLLATE NOCASE
);

CREATE TABLE [Company] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Status] INT
);

CREATE TABLE [DesignationMas] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [D] TEXT COLLATE NOCASE,
  [Designation] TEXT COLLATE NOCASE,
  [IsActive] TEXT COLLATE NOCASE
);

CREATE TABLE [Errormessage_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Application] TEXT COLLATE NOCASE,
  [Code] INT,
  [ErrorID] INT,
  [ErrorId_Type] TEXT COLLATE NOCASE,
  [ErrorMessage] TEXT COLLATE NOCASE,
  [Errortype] TEXT COLLATE NOCASE,
  [SolutionMessage] TEXT COLLATE NOCASE
);

CREATE TABLE [ErrorType] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Code] INT,
  [Description] TEXT COLLATE NOCASE
);

CREATE TABLE [Login] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [LoginPWSetting] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PWSetting] INT,
  [PWStrength] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [DelFlag] INT
);

CREATE TABLE [ProductGroupMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ProductName] TEXT COLLATE NOCASE,
  [productCode] TEXT COLLATE NOCASE
);

CREATE TABLE [UnitOfMeasureTable] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [REV_NO] INT,
  [TOKEN_NO] INT,
  [UNIT_CODE] TEXT COLLATE NOCASE,
  [UNIT_NAME] TEXT COLLATE NOCASE
);

CREATE TABLE [UOM] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [REV_NO] INT,
  [TOKEN_NO] INT,
  [UOM_CODE] TEXT COLLATE NOCASE,
  [UOM_NAME] TEXT COLLATE NOCASE
);
