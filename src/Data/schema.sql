-- The program's database in its plainest working form: the tables and columns that the program
-- names in plain text. sqlite3 makes AccessDatabase.sdf and BlankDB.sdf from it at build time.
-- One row a setting, read by position: Alerts, Backups, Logging, StartColor, EndColor, Security, SQLCleanup.
-- The Settings window (Settings.vb) loads and saves them here; MainLoad reads them through Company.
CREATE TABLE Settings (Name TEXT PRIMARY KEY, Value TEXT);
INSERT INTO Settings VALUES ('Alerts', 'Disabled');
INSERT INTO Settings VALUES ('Backups', 'Disabled');
INSERT INTO Settings VALUES ('Logging', 'Disabled');
INSERT INTO Settings VALUES ('StartColor', '');
INSERT INTO Settings VALUES ('EndColor', '');
INSERT INTO Settings VALUES ('Security', 'Disabled');
INSERT INTO Settings VALUES ('SQLCleanup', 'Every Exit');

-- The company's name, read by the reports (View_Stock_List, SQLSelects.GetBranch) and through Company.
CREATE TABLE Company_Details (Company_Name TEXT);
INSERT INTO Company_Details VALUES ('My Company');

-- Read by MainLoad (Main.LoadAndNavigator.vb) twice: before the licence check its rows by position, column 1 the
-- setting of the Settings row in the same place; on a registered copy Rows(0).Item("CompanyName").
CREATE VIEW Company AS SELECT (SELECT Company_Name FROM Company_Details) AS CompanyName, Value FROM Settings ORDER BY rowid;

CREATE TABLE Purge (ID TEXT PRIMARY KEY);

CREATE TABLE Log (ID GUID PRIMARY KEY, CurrentTime DATETIME, Username TEXT, ColumnName TEXT, TableName TEXT, LogData TEXT, ClientId GUID);

CREATE TABLE TempLog (id GUID PRIMARY KEY, DateTime DATETIME, Origin TEXT, Argument TEXT, Message TEXT, Level TEXT, UserID GUID);

-- Product search: Cus_Srno is searched by column, Srno gives each record's branch and company codes.
CREATE TABLE Cus_Srno (Cus_Srno TEXT PRIMARY KEY, Address TEXT, Comments TEXT, Login_Name TEXT);
CREATE TABLE Srno (Cus_Srno TEXT, Branch_Code TEXT, Company_Code TEXT);

-- Reports (Sales_Report, View_Stock_List, View_Transactions): the branch names (the company's is
-- Company_Details above), the products, the stock movements (Units: + in, - out) and the report
-- print settings.
CREATE TABLE Branch (Store_ID INTEGER PRIMARY KEY, Company_Name TEXT);
CREATE TABLE Product_Search (GroupCode TEXT PRIMARY KEY, Product_Name TEXT);
CREATE TABLE PosTransMaster (Trans_ID INTEGER PRIMARY KEY, Trans_Date DATETIME, Trans_Type TEXT, GroupCode TEXT, Store_ID INTEGER, Units REAL);
CREATE TABLE ReportPrintSettings (ReportPrintMethod TEXT);
INSERT INTO ReportPrintSettings VALUES ('Screen Print');
CREATE TABLE ReportSilentSettings (ReportSilent TEXT);
INSERT INTO ReportSilentSettings VALUES ('False');

-- Returns (Returns.vb): branches, product names, products, the recorded lines and their change log.
CREATE TABLE DB_Names (DB_Real_Name TEXT PRIMARY KEY, DB_Display_Name TEXT);
CREATE TABLE Item_List (DB_Display_Name TEXT PRIMARY KEY);
CREATE TABLE Sales (Reference_Code TEXT PRIMARY KEY, List_Name TEXT, DB_Display_Name TEXT, Record_Notes TEXT, Price_Sales NUMERIC, Item_Image BLOB);
CREATE TABLE Transactions (Record_ID GUID PRIMARY KEY, Get_Date DATETIME, Reference_Code TEXT, List_Name TEXT, Desc_Sales TEXT, Flag TEXT, Units_Sales INTEGER, Price_Sales NUMERIC, Value_Sales NUMERIC, Item_ID TEXT);
CREATE TABLE com (ID GUID PRIMARY KEY, CurrentTime DATETIME, Username TEXT, ColumnName TEXT, TableName TEXT, LogData TEXT, ClientId GUID);
