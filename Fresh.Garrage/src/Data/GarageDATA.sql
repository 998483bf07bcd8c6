-- The garage database: tables and the first rows the program needs (T-SQL).

CREATE TABLE FirmDetails (FirmName nvarchar(200) NOT NULL, FirmAddress nvarchar(500) NOT NULL, ContactPerson nvarchar(100) NOT NULL,
    PhoneNo nvarchar(50) NOT NULL, MobileNo nvarchar(50) NOT NULL, TINNo nvarchar(50) NOT NULL);
CREATE TABLE YearMaster (YearID int NOT NULL PRIMARY KEY, YearName nvarchar(20) NOT NULL, StartDate datetime NOT NULL, EndDate datetime NOT NULL);
CREATE TABLE RoleMaster (RoleID int NOT NULL PRIMARY KEY, RoleName nvarchar(50) NOT NULL);
CREATE TABLE UserMaster (UserID int NOT NULL PRIMARY KEY, UserName nvarchar(50) NOT NULL, Passward nvarchar(200) NULL, FullName nvarchar(200) NULL,
    RoleID int NOT NULL REFERENCES RoleMaster (RoleID), IsBlocked bit NULL);
CREATE TABLE FormMaster (FormID int NOT NULL PRIMARY KEY, FormName nvarchar(100) NOT NULL, MenuName nvarchar(100) NOT NULL);
CREATE TABLE UserRights (RoleID int NOT NULL REFERENCES RoleMaster (RoleID), FormID int NOT NULL REFERENCES FormMaster (FormID),
    ViewRight bit NULL, AddRight bit NULL, EditRight bit NULL, DeleteRight bit NULL, PRIMARY KEY (RoleID, FormID));
CREATE TABLE RegisterMaster (SerialNo nvarchar(100) NOT NULL PRIMARY KEY, Regkey nvarchar(100) NULL, Isregistered bit NULL, RegDateTime datetime NULL);

CREATE TABLE LedgerGroup (LedgerGroupID int NOT NULL PRIMARY KEY, LedgerGroupName nvarchar(100) NOT NULL, Type nvarchar(50) NOT NULL);
CREATE TABLE Ledger (LedgerID int NOT NULL PRIMARY KEY, LedgerGroupID int NOT NULL REFERENCES LedgerGroup (LedgerGroupID),
    LedgerName nvarchar(120) NOT NULL, LedgerType nvarchar(10) NULL, PartyName nvarchar(120) NULL, Address nvarchar(255) NULL,
    City nvarchar(50) NULL, Phone nvarchar(50) NULL, Mobile nvarchar(50) NULL, Email nvarchar(150) NULL, FaxNo nvarchar(50) NULL,
    DrOpening float NULL, CrOpening float NULL, TaxRate float NULL);
CREATE TABLE AccountVoucher (VoucherID int NOT NULL PRIMARY KEY, VoucherNo nvarchar(10) NULL, VoucherDate datetime NULL,
    VoucherType nvarchar(20) NULL, Narration nvarchar(250) NULL, ChequeNo nvarchar(20) NULL, ReconciliationDate datetime NULL,
    RefranceID int NULL, SourceType nvarchar(10) NULL, YearID int NULL);
CREATE TABLE AccountVoucherDet (VoucherDetID int NOT NULL, VoucherID int NOT NULL REFERENCES AccountVoucher (VoucherID) ON DELETE CASCADE, LedgerID int NOT NULL REFERENCES Ledger (LedgerID),
    DrAmount float NULL, CrAmount float NULL, PRIMARY KEY (VoucherID, VoucherDetID));
CREATE TABLE tmpAccountLedger (TAG int NULL, VoucherDate datetime NULL, VoucherNO nvarchar(10) NULL, ChequeNo nvarchar(20) NULL,
    VoucherType nvarchar(20) NULL, MainLedgerID int NULL, LedgerName nvarchar(120) NULL, DrAmount float NULL, CrAmount float NULL);

CREATE TABLE DesignationMaster (DesignationID int NOT NULL PRIMARY KEY, Designation varchar(50) NOT NULL);
CREATE TABLE EmployeeMaster (EmployeeID int NOT NULL PRIMARY KEY, EmployeeName nvarchar(255) NOT NULL, CityName nvarchar(50) NULL,
    Address nvarchar(500) NULL, DesignationID int NULL REFERENCES DesignationMaster (DesignationID), JoinDate datetime NULL,
    PANCardNo nvarchar(100) NULL, IsLeft bit NULL, LeaveDate datetime NULL);

CREATE TABLE UnitMaster (UnitID int NOT NULL PRIMARY KEY, UnitName nvarchar(50) NOT NULL, ShortName nvarchar(10) NULL);
CREATE TABLE PartGroup (PartGroupID int NOT NULL PRIMARY KEY, PartGroupName varchar(200) NOT NULL);
CREATE TABLE Make (MakeID int NOT NULL PRIMARY KEY, MakeName nvarchar(200) NOT NULL);
CREATE TABLE Model (ModelID int NOT NULL PRIMARY KEY, MakeID int NOT NULL REFERENCES Make (MakeID), ModelName nvarchar(200) NOT NULL);
CREATE TABLE PartMaster (PartID int NOT NULL PRIMARY KEY, PartGroupID int NULL REFERENCES PartGroup (PartGroupID),
    ModelID int NULL REFERENCES Model (ModelID), PartNo nvarchar(20) NULL, PartName nvarchar(100) NOT NULL,
    UnitID int NULL REFERENCES UnitMaster (UnitID), RackNo nvarchar(50) NULL, Packing nvarchar(50) NULL,
    PurchaseRate float NULL, SaleRate float NULL, OpQty float NULL,
    LastSaleRate AS (SaleRate), LastPurchaseRate AS (PurchaseRate));
CREATE TABLE StockLedger (StockTrnid int NOT NULL, TrnType nvarchar(10) NULL, PartID int NOT NULL REFERENCES PartMaster (PartID),
    TrDate datetime NULL, InwardQty float NULL, OutwardQty float NULL, Rate float NULL, VatLedgerID int NULL, VatRate float NULL,
    VatAmount float NULL, FinalRate float NULL, FinalAmount float NULL, YearID int NULL);
CREATE TABLE PurchaseMaster (StockTrnid int NOT NULL PRIMARY KEY, SupplierLadgerID int NULL REFERENCES Ledger (LedgerID),
    SupplierName nvarchar(100) NULL, PostingLedgerID int NULL REFERENCES Ledger (LedgerID), BillNo nvarchar(20) NULL, BillDate datetime NULL,
    TrnType nvarchar(10) NULL, TotalAmount float NULL, TotalTax float NULL, TotalDiscount float NULL, FinalAmount float NULL,
    VoucherID int NULL, YearID int NULL, Remark ntext NULL);
CREATE TABLE SalesMaster (StockTrnid int NOT NULL PRIMARY KEY, CustmerLadgerID int NULL REFERENCES Ledger (LedgerID),
    CustmerName nvarchar(100) NULL, PostingLedgerID int NULL REFERENCES Ledger (LedgerID), BillNo nvarchar(20) NULL, BillDate datetime NULL,
    TrnType nvarchar(10) NULL, TotalAmount float NULL, TotalTax float NULL, TotalDiscount float NULL, FinalAmount float NULL,
    VoucherID int NULL, YearID int NULL, Remark ntext NULL);

CREATE TABLE VehicleRegister (VeichaleID int NOT NULL PRIMARY KEY, LedgerID int NULL REFERENCES Ledger (LedgerID), RegNo nvarchar(50) NULL,
    RegistationDate datetime NULL, MfgDate datetime NULL, EngineNo nvarchar(50) NULL, ChassisNo nvarchar(50) NULL, PudchaseDate datetime NULL,
    FitnessCertNo nvarchar(50) NULL, FitnessVdate datetime NULL, PucVailedFrom datetime NULL, PucVailedTo datetime NULL, ModelID int NULL REFERENCES Model (ModelID),
    BodyType nvarchar(50) NULL, Class nvarchar(50) NULL, FuleUse nvarchar(50) NULL, TaxUpto datetime NULL, InsuranceNo nvarchar(50) NULL,
    InsuranceCompany nvarchar(250) NULL, CoAddress nvarchar(255) NULL, InsuranceFrom datetime NULL, InsuranceTo datetime NULL,
    Remark nvarchar(255) NULL, YearID int NULL);
CREATE TABLE WorkType (WorkTypeID int NOT NULL PRIMARY KEY, WorkType varchar(50) NOT NULL);
CREATE TABLE WorkMaster (WorkID int NOT NULL PRIMARY KEY, WorkTypeID int NULL REFERENCES WorkType (WorkTypeID),
    WorkHeading nvarchar(100) NULL, Description nvarchar(255) NULL);
CREATE TABLE WorkDetail (WorkDetailID int NOT NULL PRIMARY KEY, WorkID int NOT NULL REFERENCES WorkMaster (WorkID),
    ModelID int NULL REFERENCES Model (ModelID), WorkShopCharges float NULL, CompanyCharges float NULL, YearID int NULL,
    TAXLedgerID int NULL, TAXRate float NULL);

CREATE TABLE JobCardMaster (JobCardID int NOT NULL PRIMARY KEY, JobCardNo nvarchar(50) NULL, VeichaleID int NULL REFERENCES VehicleRegister (VeichaleID),
    RegNo nvarchar(20) NULL, ModelID int NULL, BillTo nvarchar(250) NULL, JobDate datetime NULL, ServiceType nvarchar(50) NULL,
    ServiceBookNo nvarchar(50) NULL, ServiceCoupanNo nvarchar(50) NULL, KMCoverd float NULL, AccidentDate datetime NULL, YearID int NULL,
    StockTrnid int NULL, JobLedgerID int NULL, PaymentLedgerID int NULL, LabourCharge float NULL, LabourChargeTax float NULL,
    PartAmount float NULL, PartTax float NULL, OutSourAmount float NULL, OutSourTax float NULL, TotalPayble float NULL,
    TotalDiscount float NULL, TotalPaid float NULL, JobStatus nvarchar(50) NULL);
CREATE TABLE JobVehicleDetailsMaster (DetailsHeading nvarchar(150) NOT NULL PRIMARY KEY);
CREATE TABLE JobVehicleDetailsTrn (JobCardID int NOT NULL REFERENCES JobCardMaster (JobCardID), DetailsHeading nvarchar(150) NOT NULL,
    VehicleDetails nvarchar(50) NULL, Description nvarchar(255) NULL);
CREATE TABLE JobWorkAdvice (WorkDetailID int NULL REFERENCES WorkDetail (WorkDetailID), JobCardID int NOT NULL REFERENCES JobCardMaster (JobCardID),
    WorkDetail nvarchar(255) NULL, EstAmount float NULL);
CREATE TABLE JobCardEmpWorked (JobCardID int NOT NULL REFERENCES JobCardMaster (JobCardID), EmployeeID int NOT NULL REFERENCES EmployeeMaster (EmployeeID),
    PRIMARY KEY (JobCardID, EmployeeID));
CREATE TABLE JobCardLebourCharge (JobCardID int NOT NULL REFERENCES JobCardMaster (JobCardID), WorkDetailID int NULL REFERENCES WorkDetail (WorkDetailID),
    WorkDescription nvarchar(250) NULL, WorkCharges float NULL, WorkDiscount float NULL, TAXLedgerID int NULL, TAXRate float NULL,
    TAXAmount float NULL, WorkTotalAmount float NULL);
CREATE TABLE JobCardOutSource (JobCardID int NOT NULL REFERENCES JobCardMaster (JobCardID), OutSourceDescription nvarchar(255) NULL,
    OutSourRate float NULL, OutSourTaxLedgerID int NULL, OutSourTaxRate float NULL, OutSourTaxAmount float NULL, OutSourAmount float NULL,
    OutSourLedgerID int NULL);

INSERT INTO FirmDetails (FirmName, FirmAddress, ContactPerson, PhoneNo, MobileNo, TINNo) VALUES ('My Garage', 'Address line', 'Owner', '', '', '');
INSERT INTO YearMaster (YearID, YearName, StartDate, EndDate) VALUES (1, '2026-27', '2026-04-01 00:00:00', '2027-03-31 23:59:59');
INSERT INTO RoleMaster (RoleID, RoleName) VALUES (1, 'Super Admin');
INSERT INTO RoleMaster (RoleID, RoleName) VALUES (2, 'Admin');
INSERT INTO RoleMaster (RoleID, RoleName) VALUES (3, 'Operator');
INSERT INTO UserMaster (UserID, UserName, Passward, FullName, RoleID, IsBlocked) VALUES (1, 'Admin', 'admin', 'Administrator', 1, 0);

INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (1, 'FrmMakeModel', 'mnuM_MakeModel');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (2, 'FrmPartGroup', 'mnuM_PartGroup');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (3, 'FrmPartMaster', 'mnuM_PartMaster');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (4, 'FrmDesignation', 'mnuM_DesignationMaster');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (5, 'FrmEmployeeMaster', 'mnuM_EmployeeMaster');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (6, 'FrmWorkType', 'mnuM_WorkType');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (7, 'FrmLabourCharges', 'mnuM_laboureCharges');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (8, 'FrmAccountLedger', 'mnuM_LedgerMaster');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (9, 'FrmVeichaleRegister', 'mnuM_VeichaleRegister');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (10, 'FrmJobCard', 'MnuT_JobCard');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (11, 'FrmPurchase', 'MnuT_Purchase');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (12, 'FrmSales', 'MnuT_Sale');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (13, 'FrmAccVoucher', 'MnuT_Voucher');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (14, 'FrmGarrageRpt', 'MnuR_GarrageReports');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (15, 'FrmAccountRpt', 'MnuR_AccountReports');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (16, 'FrmUserMaster', 'MnuU_UserMaster');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (17, 'FrmRoleMaster', 'MnuU_RoleMaster');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (18, 'FrmUserRights', 'MnuU_UserRights');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (19, 'FrmRegister', 'MnuT_RegisterSoftware');
INSERT INTO FormMaster (FormID, FormName, MenuName) VALUES (20, 'FrmChangePassward', 'MnuU_ChangePassward');
INSERT INTO UserRights (RoleID, FormID, ViewRight, AddRight, EditRight, DeleteRight) SELECT 1, FormID, 1, 1, 1, 1 FROM FormMaster;

INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (1, 'Veichale Owner', 'Sundry Debtors');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (2, 'Supplier', 'Sundry Creditors');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (3, 'Out Side Repairer', 'Sundry Creditors');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (4, 'Duties & Taxes', 'TAX');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (5, 'Cash-in-Hand', 'Cash');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (6, 'Bank Accounts', 'Bank');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (7, 'Sales Accounts', 'Sale');
INSERT INTO LedgerGroup (LedgerGroupID, LedgerGroupName, Type) VALUES (8, 'Purchase Accounts', 'Purchase');
INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, DrOpening, CrOpening, TaxRate) VALUES (1, 5, 'Cash', 'OTHER', 'Cash', 0, 0, 0);
INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, DrOpening, CrOpening, TaxRate) VALUES (2, 6, 'Bank', 'OTHER', 'Bank', 0, 0, 0);
INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, DrOpening, CrOpening, TaxRate) VALUES (3, 7, 'Sales Account', 'OTHER', 'Sales Account', 0, 0, 0);
INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, DrOpening, CrOpening, TaxRate) VALUES (4, 8, 'Purchase Account', 'OTHER', 'Purchase Account', 0, 0, 0);
INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, DrOpening, CrOpening, TaxRate) VALUES (5, 7, 'Output VAT 5%', 'TAX', 'Output VAT 5%', 0, 0, 5);
INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, DrOpening, CrOpening, TaxRate) VALUES (6, 8, 'Input VAT 5%', 'TAX', 'Input VAT 5%', 0, 0, 5);

INSERT INTO UnitMaster (UnitID, UnitName, ShortName) VALUES (1, 'Numbers', 'Nos');
INSERT INTO UnitMaster (UnitID, UnitName, ShortName) VALUES (2, 'Litre', 'Ltr');
INSERT INTO UnitMaster (UnitID, UnitName, ShortName) VALUES (3, 'Set', 'Set');
INSERT INTO JobVehicleDetailsMaster (DetailsHeading) VALUES ('Spare Wheel');
INSERT INTO JobVehicleDetailsMaster (DetailsHeading) VALUES ('Jack');
INSERT INTO JobVehicleDetailsMaster (DetailsHeading) VALUES ('Tool Kit');
INSERT INTO JobVehicleDetailsMaster (DetailsHeading) VALUES ('Stereo');
INSERT INTO JobVehicleDetailsMaster (DetailsHeading) VALUES ('Fuel Level');
