-- The program's database, as SQLite: the build makes it empty beside the exe when none is there.
-- DOB and AppDate hold OLE Automation day numbers (0 is 30/12/1899).
CREATE TABLE CUSTOMER (
  CustomerID INTEGER PRIMARY KEY AUTOINCREMENT,
  CustomerName TEXT, FirstName TEXT, LastName TEXT, MiddleName TEXT, Title TEXT,
  DOB REAL, Gender INTEGER, Marital INTEGER,
  Address1 TEXT, Address2 TEXT, Address3 TEXT, Address4 TEXT, PostCode TEXT, Country TEXT,
  WorkPhone TEXT, Mobile TEXT, HomePhone TEXT, Fax TEXT, Email TEXT,
  Details TEXT, Summary TEXT, Notes TEXT,
  Product TEXT, Version TEXT, Contract TEXT, ContractStatus TEXT);
CREATE TABLE APPOINTMENT (
  AppID INTEGER PRIMARY KEY AUTOINCREMENT,
  CustomerID INTEGER, AppName TEXT, AppStatus INTEGER, AppDate REAL, AppTime TEXT,
  AppDetails TEXT, AppProblem TEXT, AppSolution TEXT);
CREATE TABLE ACCOUNT (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  LoginName TEXT, LoginPassword TEXT, ReadWrite INTEGER);
CREATE TABLE LICENSE (
  LicenseID INTEGER PRIMARY KEY AUTOINCREMENT,
  LicenseSerial TEXT, LicenseKey TEXT, LicenseDate TEXT);
