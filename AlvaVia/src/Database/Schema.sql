-- AlvaVia database: one table per table the program and the GalvaRia reports read or write, with the columns they use.

CREATE TABLE Company (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(100) NOT NULL,
    Address1 varchar(100) NOT NULL,
    Address2 varchar(100) NOT NULL,
    City varchar(50) NOT NULL,
    State varchar(50) NOT NULL,
    Zip varchar(20) NOT NULL,
    Phone varchar(50) NOT NULL,
    Fax varchar(50) NOT NULL,
    Email varchar(100) NOT NULL,
    Website varchar(100) NOT NULL,
    MinAppVersion int NOT NULL
);

CREATE TABLE Users (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    UserName varchar(50) NOT NULL,
    Password varchar(255) NOT NULL,
    FirstName varchar(50) NOT NULL,
    MiddleName varchar(50) NOT NULL,
    LastName varchar(50) NOT NULL,
    Address1 varchar(100) NOT NULL,
    Address2 varchar(100) NULL,
    City varchar(50) NOT NULL,
    State varchar(50) NOT NULL,
    Zip varchar(20) NOT NULL,
    Email varchar(100) NOT NULL,
    InActive bit NOT NULL,
    UserType varchar(50) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE Permission (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(100) NOT NULL
);

CREATE TABLE UserPermission (
    UserID int NOT NULL,
    PermissionID bigint NOT NULL
);

CREATE TABLE LogInOff (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    UserID int NOT NULL,
    DateStamp datetime NOT NULL,
    LogAction varchar(50) NOT NULL
);

CREATE TABLE EditLog (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    EditDate datetime NOT NULL,
    EditBy varchar(50) NOT NULL,
    Item varchar(100) NOT NULL,
    FieldName varchar(100) NOT NULL,
    ItemID bigint NOT NULL,
    OldValue varchar(max) NULL,
    NewValue varchar(max) NULL
);

CREATE TABLE Location (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Address1 varchar(100) NOT NULL,
    Address2 varchar(100) NOT NULL,
    City varchar(50) NOT NULL,
    State varchar(50) NOT NULL,
    Zip varchar(20) NOT NULL,
    Phone varchar(50) NOT NULL,
    Email varchar(100) NOT NULL,
    InActive bit NOT NULL,
    RawMaterialOHPercent float NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE Vendor (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Address1 varchar(100) NOT NULL,
    Address2 varchar(100) NOT NULL,
    City varchar(50) NOT NULL,
    State varchar(50) NOT NULL,
    Zip varchar(20) NOT NULL,
    Phone varchar(50) NOT NULL,
    Email varchar(100) NOT NULL,
    InActive bit NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE UOM (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE ComponentType (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE KitType (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE DateBlock (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE ScheduleDay (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE ScheduleLine (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE RawMaterial (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    Grade varchar(50) NOT NULL,
    Length float NOT NULL,
    Width float NOT NULL,
    Thickness float NOT NULL,
    UOM varchar(50) NOT NULL,
    StandardCost float NULL,
    InActive bit NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE RawMaterialVendorLink (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    RawMaterialID bigint NOT NULL,
    LocationID bigint NULL,
    VendorID bigint NULL,
    Cost float NULL,
    Preferred bit NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE RawMaterialCost (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    RawMaterialID bigint NOT NULL,
    LocationID bigint NOT NULL,
    Yeild float NULL,
    StandardCost float NULL,
    OHCost float NULL,
    TotalCost float NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE Operation (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    StandardCost float NULL,
    InActive bit NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE OperationCost (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    OperationID bigint NOT NULL,
    LocationID bigint NOT NULL,
    StandardCost float NULL,
    OHCost float NULL,
    TotalCost float NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE Component (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    TypeID bigint NOT NULL,
    RawMaterialID bigint NOT NULL,
    Qty float NOT NULL,
    Length float NOT NULL,
    Width float NOT NULL,
    Thickness float NOT NULL,
    RouterProgramCode varchar(250) NOT NULL,
    Instructions varchar(250) NOT NULL,
    InActive bit NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE ComponentOperationLink (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ComponentID bigint NOT NULL,
    OperationID bigint NOT NULL,
    Qty float NOT NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE ComponentCost (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ComponentID bigint NOT NULL,
    LocationID bigint NOT NULL,
    LaborCost float NULL,
    LaborOHCost float NULL,
    MaterialCost float NULL,
    MaterialOHCost float NULL,
    TotalCost float NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE Assembly (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    Notes varchar(1000) NOT NULL,
    MakeByDefault bit NOT NULL,
    InActive bit NOT NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE AssemblyComponentLink (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AssemblyID bigint NOT NULL,
    ComponentID bigint NOT NULL,
    Qty float NOT NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE AssemblyBuyVendorLink (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AssemblyID bigint NOT NULL,
    LocationID bigint NOT NULL,
    VendorID bigint NOT NULL,
    Cost float NOT NULL,
    Preferred bit NOT NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE AssemblyCost (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AssemblyID bigint NOT NULL,
    LocationID bigint NOT NULL,
    BuyCost float NULL,
    TotalCost float NULL,
    MaterialCost float NULL,
    MaterialOHCost float NULL,
    LaborCost float NULL,
    LaborOHCost float NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE MasterKit (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    Description varchar(250) NOT NULL,
    Notes varchar(1000) NOT NULL,
    KitTypeID bigint NOT NULL,
    LoadTicketQty int NULL,
    InActive bit NOT NULL,
    DocName varchar(255) NULL,
    DocSize int NULL,
    DocType varchar(50) NULL,
    DocData varbinary(max) NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE MasterKitAssemblyLink (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MasterKitID bigint NOT NULL,
    AssemblyID bigint NOT NULL,
    Qty float NOT NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE Schedule (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SchedDate date NOT NULL,
    LocationID bigint NOT NULL,
    ScheduleLineID bigint NULL,
    DateBlockID bigint NULL,
    Status varchar(50) NOT NULL,
    Notes varchar(500) NOT NULL,
    Name varchar(100) NULL,
    EnteredDate datetime NOT NULL,
    EnteredBy varchar(50) NOT NULL,
    EditedDate datetime NOT NULL,
    EditedBy varchar(50) NOT NULL
);

CREATE TABLE ScheduleItem (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ScheduleID bigint NOT NULL,
    ScheduleDayID bigint NULL,
    MasterKitID bigint NOT NULL,
    Quantity int NOT NULL,
    EnteredDate datetime NULL,
    EnteredBy varchar(50) NULL,
    EditedDate datetime NULL,
    EditedBy varchar(50) NULL
);

CREATE TABLE ScheduleItemAssembly (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ScheduleID bigint NOT NULL,
    ScheduleItemID bigint NOT NULL,
    AssemblyID bigint NOT NULL,
    Make bit NOT NULL
);

CREATE TABLE tmpLoadSheetReport (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SchedID bigint NOT NULL,
    ScheduleDayID bigint NOT NULL,
    MasterKitID bigint NOT NULL,
    LoadTicketQty bigint NOT NULL,
    SIQty bigint NOT NULL,
    UserName varchar(50) NOT NULL,
    EnteredDate datetime NOT NULL
);

CREATE TABLE EmployeeDepartments (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL
);

CREATE TABLE LineEmployees (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name varchar(100) NOT NULL,
    IsSupervisor bit NULL,
    InActive bit NULL,
    SupervisorID bigint NULL
);

-- Punches for the employee punch detail report (GalvaRia EmployeePunchDetailReportPrint): one row a punch in and out.
CREATE TABLE EmployeePunches (
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    EmployeeID bigint NOT NULL,
    DepartmentID bigint NOT NULL,
    PunchDate date NOT NULL,
    PunchIn datetime NOT NULL,
    PunchOut datetime NULL
);
