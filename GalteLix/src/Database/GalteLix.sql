-- GalteLix's database: its tables, its stored procedures and the rows a new installation needs to start.
-- T-SQL for Microsoft SQL Server; the SQL Server stand-in (stubs/SqlServer) runs it when it creates a database.
-- First run: the set-up panel asks for the unit; give it the unit code 101 that control names. Then log in as
-- admin / admin123 (rights A) with the financial year that FYear holds.

CREATE TABLE HeadMaster (HeadID decimal(18, 0), HeadName varchar(100), HeadCode1 varchar(2), HeadCode2 varchar(1),
    HeadCode3 varchar(3), HeadCode4 varchar(1), HeadCode5 varchar(2), HeadType varchar(15), SrNo decimal(1, 0),
    ParentID decimal(18, 0), GroupType varchar(50), CombinedCode varchar(20), Child int, Opening_Balance decimal(18, 2),
    CityID int, CreditLimit decimal(18, 2), CreditDays int, CSTNo varchar(15), CSTDate datetime, TinNo varchar(15),
    TinDate datetime, PartyType bit, CompanyID int, AccountType varchar(2), AutoID int, AccountMainCode varchar(20),
    PANNO varchar(50), Address varchar(100), Status int, LinkedTo int DEFAULT 0, UnitID int, LedgerType char(1), ManualCode char(10))
GO
CREATE TABLE Voucher_Entry (Voucher_Id int, Voucher_No int, Voucher_Sr_No int, Voucher_Type varchar(2), Voucher_Date datetime,
    Voucher_Account_Id int, Voucher_Amount decimal(18, 2), Voucher_Amount_Type varchar(1), Voucher_Cheque_No varchar(15),
    Voucher_Cheque_Date datetime, Voucher_Unit_ID int, Narration varchar(200), Voucher_Account_Code varchar(20), Region_Id int,
    ReferenceID int, Voucher_Type1 varchar(1), CostCenterCode varchar(20), CostCenterName varchar(100), VNo1 varchar(2))
GO
CREATE TABLE HISTORY (Voucher_Id int, Voucher_No int, Voucher_Sr_No int, Voucher_Type varchar(2), Voucher_Date datetime,
    Voucher_Account_Id int, Voucher_Amount decimal(18, 2), Voucher_Amount_Type varchar(1), Voucher_Cheque_No varchar(15),
    Voucher_Cheque_Date datetime, Voucher_Unit_ID int, Narration varchar(200), Voucher_Account_Code varchar(20), Region_Id int,
    ReferenceID varchar(15), Voucher_Type1 varchar(1), CostCenterCode varchar(20), CostCenterName varchar(100), VNo1 varchar(2),
    Staff varchar(15), HDate datetime, hTime varchar(5), Flag varchar(1))
GO
CREATE TABLE UnitOpeningBalance (UnitID int, AccountID int, OBalance decimal(18, 2), FYear varchar(8))
GO
CREATE TABLE LinkMaster (LinkID int, LinkName varchar(50))
GO
CREATE TABLE HeaderMaster (HeaderCode int, HeaderName varchar(50))
GO
CREATE TABLE CodeMaster (SrNo int, CodeName varchar(50))
GO
CREATE TABLE Master_Region (Region_ID int, Region_Name varchar(50), Region_Code varchar(10), Region_Company_ID int,
    Region_Remarks varchar(200))
GO
CREATE TABLE Master_Region_Unit (Unit_ID int, Unit_Name varchar(100), Unit_Code varchar(10), Unit_Region_ID int,
    Unit_Remarks varchar(200), Unit_Company_ID int, Address1 varchar(100), Address2 varchar(100), CityID int,
    DateFrom datetime, DateTo datetime)
GO
CREATE TABLE Master_Parameter (Parameter_ID int, Unit_ID int, Region_ID int, WorkingDate datetime, CashAccountCode varchar(20) DEFAULT '',
    CashVoucherNo int DEFAULT 0, JournalVoucherNo int DEFAULT 0, PaymentVoucherNo int DEFAULT 0, ReceiptVoucherNo int DEFAULT 0,
    ChangeTimeCash int DEFAULT 2, ChangeTimeJournal int DEFAULT 2, ChangeTimeReceipt int DEFAULT 2, ChangeTimePayment int DEFAULT 2,
    MonthlyDateCash datetime, MonthlyDateJournal datetime)
GO
CREATE TABLE Master_Country (Country_ID int, Country_Code varchar(10), Country_Name varchar(50), Country_Remarks varchar(200),
    Country_Company_ID int)
GO
CREATE TABLE Master_State (State_ID int, State_Code varchar(10), State_Name varchar(50), State_Remarks varchar(200),
    State_Country_ID int, State_Company_ID int)
GO
CREATE TABLE Master_City (City_ID int, City_Code varchar(10), City_Name varchar(50), City_Remarks varchar(200),
    City_State_ID int, City_Company_ID int)
GO
CREATE TABLE Master_User (User_ID int, User_Name varchar(50), User_Pwd varchar(50), User_Unit_ID int, Rights char(1))
GO
CREATE TABLE UserUnitInformation (SID int, UserID int, UnitID int, RegionID int)
GO
CREATE TABLE FYear (FYear varchar(8), FID int)
GO
CREATE TABLE CompanyType (SetupType varchar(10), Unit_ID int, Region_ID int, WorkingDate datetime)
GO
CREATE TABLE control (unitcode varchar(10), expFrom datetime, expTo datetime)
GO
CREATE TABLE ReportHeading (Heading1 varchar(100), Heading2 varchar(100), Heading3 varchar(100))
GO
CREATE TABLE SaleHead (HeadCode varchar(20), SaleHead varchar(50), ACCode varchar(20), NewName varchar(100))
GO
CREATE TABLE TaxMaster (TaxName varchar(50), TaxCode varchar(20), NewName varchar(100))
GO
CREATE TABLE DataBasePath (DataBaseString3 varchar(500), DataBaseString4 varchar(500), DataBaseString5 varchar(500),
    DataBaseString6 varchar(500))
GO
CREATE TABLE MasterHistory (HeadID decimal(18, 0), HeadName varchar(100), HeadCode1 varchar(2), HeadCode2 varchar(1),
    HeadCode3 varchar(3), HeadCode4 varchar(1), HeadCode5 varchar(2), HeadType varchar(15), SrNo decimal(1, 0),
    ParentID decimal(18, 0), GroupType varchar(50), CombinedCode varchar(20), Child int, Opening_Balance decimal(18, 2),
    CityID int, CreditLimit decimal(18, 2), CreditDays int, CSTNo varchar(15), CSTDate datetime, TinNo varchar(15),
    TinDate datetime, PartyType bit, CompanyID int, AccountType varchar(2), AutoID int, AccountMainCode varchar(20),
    PANNO varchar(50), Address varchar(100), Status int, LinkedTo int, UnitID int, LedgerType char(1), ManualCode char(10),
    Staff varchar(15), HDate datetime, hTime varchar(5), Flag varchar(1))
GO
CREATE TABLE Ledger_Book (VoucherDate datetime, VoucherNo varchar(20), VNo varchar(10), Narration varchar(200),
    Debit decimal(18, 2), Credit decimal(18, 2), Balance decimal(18, 2), BalanceType varchar(5), VoucherID int,
    IPAddress varchar(50), AccountName varchar(150), UnitCode varchar(20))
GO
CREATE TABLE Tran_Trading_Account (RecordID int, Cr_Group_ID int, Cr_Group_Name varchar(100), Cr_Amount decimal(18, 2),
    LastYearAmount decimal(18, 2), AmountType char(1))
GO
CREATE TABLE TempHeadNameSchedule (RecordID int, SrNo int, Code1 varchar(50), Name1 varchar(200), Debit varchar(30),
    Credit varchar(30), DebitLastYear varchar(30), CreditLastYear varchar(30), sno varchar(20), Type char(1))
GO
CREATE TABLE TempHeadName (RecordID int, SrNo int, Code1 varchar(20), Name1 varchar(100), Code2 varchar(20), Name2 varchar(100),
    Code3 varchar(20), Name3 varchar(100), Code4 varchar(20), Name4 varchar(100), Code5 varchar(20), Name5 varchar(100))
GO
CREATE TABLE Account_List (Code varchar(20), HeadName1 varchar(100), HeadName2 varchar(100), HeadName3 varchar(100),
    HeadName4 varchar(100), HeadName5 varchar(100), AccountID int)
GO

CREATE PROCEDURE Save_Region_Information @Region_ID int, @Region_Name varchar(50), @Region_Code varchar(10),
    @Company_ID int, @Region_Remarks varchar(200)
AS
INSERT INTO Master_Region (Region_ID, Region_Name, Region_Code, Region_Company_ID, Region_Remarks)
VALUES (@Region_ID, @Region_Name, @Region_Code, @Company_ID, @Region_Remarks)
GO
CREATE PROCEDURE Update_Region_Information @Region_ID int, @Region_Name varchar(50), @Region_Code varchar(10),
    @Company_ID int, @Region_Remarks varchar(200)
AS
UPDATE Master_Region SET Region_Name = @Region_Name, Region_Code = @Region_Code, Region_Company_ID = @Company_ID,
    Region_Remarks = @Region_Remarks WHERE Region_ID = @Region_ID
GO
CREATE PROCEDURE Save_Unit_Information @Unit_ID int, @Unit_Name varchar(100), @Unit_Code varchar(10), @Unit_Region_ID int,
    @Unit_Remarks varchar(200), @Company_ID int, @Address1 varchar(100), @Address2 varchar(100), @CityID int
AS
INSERT INTO Master_Region_Unit (Unit_ID, Unit_Name, Unit_Code, Unit_Region_ID, Unit_Remarks, Unit_Company_ID, Address1,
    Address2, CityID)
VALUES (@Unit_ID, @Unit_Name, @Unit_Code, @Unit_Region_ID, @Unit_Remarks, @Company_ID, @Address1, @Address2, @CityID)
GO
CREATE PROCEDURE Update_Unit_Information @Unit_ID int, @Unit_Name varchar(100), @Unit_Code varchar(10), @Unit_Region_ID int,
    @Company_ID int, @Unit_Remarks varchar(200), @Address1 varchar(100), @Address2 varchar(100), @CityID int
AS
UPDATE Master_Region_Unit SET Unit_Name = @Unit_Name, Unit_Code = @Unit_Code, Unit_Region_ID = @Unit_Region_ID,
    Unit_Company_ID = @Company_ID, Unit_Remarks = @Unit_Remarks, Address1 = @Address1, Address2 = @Address2,
    CityID = @CityID WHERE Unit_ID = @Unit_ID
GO
CREATE PROCEDURE Save_Country_Information @Country_ID int, @Country_Name varchar(50), @Country_Code varchar(10),
    @Company_ID int, @Country_Remarks varchar(200)
AS
INSERT INTO Master_Country (Country_ID, Country_Code, Country_Name, Country_Remarks, Country_Company_ID)
VALUES (@Country_ID, @Country_Code, @Country_Name, @Country_Remarks, @Company_ID)
GO
CREATE PROCEDURE Save_State_Information @State_ID int, @State_Name varchar(50), @State_Code varchar(10),
    @State_Country_ID int, @State_Remarks varchar(200), @Company_ID int
AS
INSERT INTO Master_State (State_ID, State_Code, State_Name, State_Remarks, State_Country_ID, State_Company_ID)
VALUES (@State_ID, @State_Code, @State_Name, @State_Remarks, @State_Country_ID, @Company_ID)
GO
CREATE PROCEDURE Save_City_Information @City_ID int, @City_Name varchar(50), @City_Code varchar(10), @City_State_ID int,
    @City_Remarks varchar(200), @Company_ID int
AS
INSERT INTO Master_City (City_ID, City_Code, City_Name, City_Remarks, City_State_ID, City_Company_ID)
VALUES (@City_ID, @City_Code, @City_Name, @City_Remarks, @City_State_ID, @Company_ID)
GO

INSERT INTO control (unitcode) VALUES ('101');
INSERT INTO FYear (FYear, FID) VALUES (CONVERT(varchar(4), YEAR(GETDATE()) - CASE WHEN MONTH(GETDATE()) < 4 THEN 1 ELSE 0 END)
    + CONVERT(varchar(4), YEAR(GETDATE()) + 1 - CASE WHEN MONTH(GETDATE()) < 4 THEN 1 ELSE 0 END), 1);
INSERT INTO Master_User VALUES (1, 'admin', 'admin123', 1, 'A');
INSERT INTO UserUnitInformation VALUES (1, 1, 1, 1);
INSERT INTO HeaderMaster VALUES (1, 'ASSETS');
INSERT INTO HeaderMaster VALUES (2, 'LIABILITIES');
INSERT INTO HeaderMaster VALUES (3, 'INCOME');
INSERT INTO HeaderMaster VALUES (4, 'EXPENDITURE');
INSERT INTO CodeMaster VALUES (1, 'Main Group');
INSERT INTO CodeMaster VALUES (2, 'Group');
INSERT INTO CodeMaster VALUES (3, 'Sub Group');
INSERT INTO CodeMaster VALUES (4, 'Ledger');
INSERT INTO CodeMaster VALUES (5, 'Sub Ledger');
INSERT INTO LinkMaster VALUES (1, 'OPEN');
INSERT INTO LinkMaster VALUES (2, 'EMPLOYEE');
INSERT INTO LinkMaster VALUES (3, 'ADVANCE');
INSERT INTO HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID,
    GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType)
VALUES (1, 'CURRENT ASSETS', '41', '0', '000', '0', '00', 'ASSETS', 0, 1, 'M', '41', 0, 0, 1, 1, 'G', 0, 'G');
INSERT INTO HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID,
    GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType)
VALUES (2, 'CASH IN HAND', '41', '1', '000', '0', '00', 'ASSETS', 1, 1, 'S', '41.1.000.0.00', 0, 0, 1, 1, 'G', 0, 'L');
INSERT INTO HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID,
    GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType)
VALUES (3, 'BANK ACCOUNTS', '41', '3', '000', '0', '00', 'ASSETS', 1, 1, 'S', '41.3.000.0.00', 1, 0, 1, 1, 'G', 0, 'G');
INSERT INTO HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID,
    GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType)
VALUES (4, 'BANK', '41', '3', '001', '0', '00', 'ASSETS', 2, 3, 'S', '41.3.001.0.00', 0, 0, 1, 1, 'G', 0, 'L');
