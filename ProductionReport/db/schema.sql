-- The program's database (obroRaDB, and obroRaDBTest with the same schema): the tables and
-- columns the code reads and writes, in SQL Server types. Column order matters where the code
-- reads by position (InsCos, SubletSettings, Targets). Statements end with ";" at a line end.

CREATE TABLE Companies (
    ID TINYINT IDENTITY(1,1) NOT NULL,
    CompanyName NVARCHAR(255),
    Contact NVARCHAR(255),
    Password NVARCHAR(255),
    Title NVARCHAR(255),
    Address NVARCHAR(255),
    City NVARCHAR(255),
    State NVARCHAR(255),
    Zip NVARCHAR(255),
    Phone1 NVARCHAR(255),
    Phone2 NVARCHAR(255),
    Phone3 NVARCHAR(255),
    Phone1Type TINYINT,
    Phone2Type TINYINT,
    Phone3Type TINYINT,
    ContactEmail NVARCHAR(255),
    APContact NVARCHAR(255),
    APPhone NVARCHAR(255),
    APEmail NVARCHAR(255),
    BillingAddress NVARCHAR(255),
    BillingCity NVARCHAR(255),
    BillingState NVARCHAR(255),
    BillingZip NVARCHAR(255),
    Notes NVARCHAR(MAX),
    EmailDomain NVARCHAR(255),
    BillingMethod TINYINT,
    StatusID TINYINT,
    ItemID TINYINT,
    BillCompany BIT,
    Active BIT DEFAULT 1,
    StartDate DATE,
    LastBillDate DATE,
    NextBillDate DATE
);

CREATE TABLE Shops (
    ID SMALLINT IDENTITY(1,1) NOT NULL,
    Active BIT DEFAULT 1,
    CompanyID TINYINT,
    StatusID TINYINT,
    Phone1Type TINYINT,
    Phone2Type TINYINT,
    Phone3Type TINYINT,
    ROLength TINYINT DEFAULT 5,
    ROHoursPCT TINYINT DEFAULT 60,
    TechPCT TINYINT DEFAULT 60,
    RandomNumber INT,
    StartDate DATE,
    RODataUpdate DATETIME,
    LastProdPurgeDate DATETIME,
    Address NVARCHAR(255),
    APContact NVARCHAR(255),
    APEmail NVARCHAR(255),
    BillingPhone NVARCHAR(255),
    CCCLocation NVARCHAR(255),
    City NVARCHAR(255),
    Contact NVARCHAR(255),
    ContactEmail NVARCHAR(255),
    ContactPhone NVARCHAR(255),
    Domain NVARCHAR(255),
    Notes NVARCHAR(MAX),
    Password NVARCHAR(255),
    Phone1 NVARCHAR(255),
    Phone2 NVARCHAR(255),
    Phone3 NVARCHAR(255),
    ShopName NVARCHAR(255),
    ShopNo NVARCHAR(255),
    State NVARCHAR(255),
    Title NVARCHAR(255),
    Zip NVARCHAR(255),
    StripeCustomerId NVARCHAR(255),
    Fax NVARCHAR(255)
);

CREATE TABLE Users (
    ID INT IDENTITY(1,1) NOT NULL,
    ShopID SMALLINT,
    CompanyID TINYINT,
    FirstName NVARCHAR(255),
    LastName NVARCHAR(255),
    Description NVARCHAR(255),
    Initials NVARCHAR(255),
    UserName NVARCHAR(255),
    Password NVARCHAR(255),
    CellPhone NVARCHAR(255),
    Email NVARCHAR(255),
    EmailPassword NVARCHAR(255),
    EmailReplyTo NVARCHAR(255),
    EmailDisplayAs NVARCHAR(255),
    EmailSendServer NVARCHAR(255),
    EmailPort SMALLINT,
    Addresses NVARCHAR(MAX),
    Note NVARCHAR(MAX),
    ShopsList NVARCHAR(MAX),
    Active BIT DEFAULT 1,
    Agreement BIT DEFAULT 0,
    LoginReset BIT DEFAULT 0,
    EmailSSL BIT DEFAULT 0,
    VcardSent BIT DEFAULT 0,
    MultiShop BIT DEFAULT 0
);

CREATE TABLE UserPrefCrab (
    UserID SMALLINT,
    ShopID SMALLINT,
    CompanyID TINYINT,
    Shops NVARCHAR(MAX),
    ShopsList NVARCHAR(MAX),
    NoteNumber NVARCHAR(255),
    ProgNote NVARCHAR(255),
    Version NVARCHAR(255),
    MultiShop BIT DEFAULT 0,
    ReadXLOnly BIT DEFAULT 0,
    UseDateTime BIT DEFAULT 0,
    UseTimesComp BIT DEFAULT 0,
    UseTimesCreated BIT DEFAULT 0,
    UseTimesIn BIT DEFAULT 0,
    WkldHide BIT DEFAULT 0,
    WkldShowGraph BIT DEFAULT 0,
    WkldShowTables BIT DEFAULT 0,
    UseTracker BIT DEFAULT 0,
    PrintTracker BIT DEFAULT 0,
    WebTracker BIT DEFAULT 0,
    SaveLast BIT DEFAULT 0,
    HideTotals BIT DEFAULT 0,
    Invite BIT DEFAULT 0,
    Moniker NVARCHAR(255) DEFAULT '',
    MonikerHeight SMALLINT,
    MonikerWidth SMALLINT,
    LastNotifyUpdate DATE,
    StartDate DATETIME,
    LastStart DATETIME,
    Startups INT DEFAULT 0
);

CREATE TABLE UserTemp (
    ID INT IDENTITY(1,1) NOT NULL,
    ShopID SMALLINT,
    CompanyID TINYINT,
    Company NVARCHAR(255),
    Shop NVARCHAR(255),
    Shops NVARCHAR(MAX),
    FirstName NVARCHAR(255),
    LastName NVARCHAR(255),
    Description NVARCHAR(255),
    CellPhone NVARCHAR(255),
    Email NVARCHAR(255),
    UserID NVARCHAR(255)
);

CREATE TABLE Programs (
    ID TINYINT NOT NULL,
    Item NVARCHAR(255),
    AssemblyName NVARCHAR(255),
    Description NVARCHAR(255),
    LastNoteNumber NVARCHAR(255),
    MinimumVersion NVARCHAR(255),
    CurrentVersion NVARCHAR(255),
    ReleaseNote NVARCHAR(MAX),
    FileName NVARCHAR(255),
    Folder NVARCHAR(255),
    Amount FLOAT,
    Active BIT DEFAULT 1,
    VersionCheckDate DATETIME
);

CREATE TABLE ShopPrograms (
    ID INT IDENTITY(1,1) NOT NULL,
    ShopID SMALLINT,
    ProgID TINYINT,
    Active BIT DEFAULT 1,
    Amount FLOAT,
    StartDate DATETIME,
    SignUpDate DATE,
    ExpireDate DATE,
    StartUps INT DEFAULT 0,
    LastAccessDate DATE,
    Version NVARCHAR(255)
);

CREATE TABLE HostOptions (
    ID TINYINT NOT NULL,
    PhoneSupport NVARCHAR(255) NOT NULL,
    PhoneNew NVARCHAR(255) NOT NULL,
    PhoneUser NVARCHAR(255) NOT NULL,
    FTPPath NVARCHAR(255) NOT NULL,
    HTMLPath NVARCHAR(255) NOT NULL,
    FTPUserName NVARCHAR(255) NOT NULL,
    FTPPassword NVARCHAR(255) NOT NULL,
    Apikey NVARCHAR(255) NOT NULL,
    SID NVARCHAR(255) NOT NULL,
    Token NVARCHAR(255) NOT NULL,
    AIApiName NVARCHAR(255) NOT NULL,
    AIApiSecretKey NVARCHAR(255) NOT NULL
);

CREATE TABLE EmailSetups (
    [Desc] NVARCHAR(255),
    EmailAddress NVARCHAR(255),
    [Password] NVARCHAR(255),
    SendServer NVARCHAR(255),
    Port SMALLINT,
    SSL BIT
);

CREATE TABLE CompanyOptions (
    ID TINYINT,
    IPList NVARCHAR(MAX)
);

CREATE TABLE SQLErrorLog (
    ID INT IDENTITY(1,1) NOT NULL,
    ShopID SMALLINT,
    ErrorDate DATETIME,
    ProgramID TINYINT,
    Location NVARCHAR(MAX),
    ErrorInfo NVARCHAR(MAX),
    Query NVARCHAR(MAX)
);

CREATE TABLE ErrorLog (
    ID INT IDENTITY(1,1) NOT NULL,
    Mac NVARCHAR(255),
    [User] NVARCHAR(255),
    Email NVARCHAR(255),
    Location NVARCHAR(MAX),
    [Error] NVARCHAR(MAX),
    Product NVARCHAR(255),
    Stack NVARCHAR(MAX),
    ShopID SMALLINT,
    [Time] DATETIME,
    ProgramID TINYINT
);

CREATE TABLE States (
    ID CHAR(2) NOT NULL,
    Name NVARCHAR(255)
);

CREATE TABLE ProdSettings (
    ID SMALLINT IDENTITY(1,1) NOT NULL,
    CompanyID TINYINT,
    ShopID SMALLINT,
    PhaseList NVARCHAR(MAX),
    PhaseListAlias NVARCHAR(MAX),
    ColumnListAlias NVARCHAR(MAX),
    WriterGroups NVARCHAR(MAX),
    TechGroups NVARCHAR(MAX),
    PainterGroups NVARCHAR(MAX),
    WriterAlias NVARCHAR(MAX),
    TechAlias NVARCHAR(MAX),
    PainterAlias NVARCHAR(MAX),
    MechAlias NVARCHAR(MAX),
    SubletCount NVARCHAR(255),
    AutoPrintTypes NVARCHAR(MAX),
    AutoPrintCount NVARCHAR(MAX),
    AutoPrintDesc NVARCHAR(MAX),
    WorkloadPhases NVARCHAR(MAX),
    WLTechColName NVARCHAR(255),
    WLBodyPhases NVARCHAR(MAX),
    WLReassemblyPhases NVARCHAR(MAX),
    PhaseSortOrder NVARCHAR(MAX),
    ScrnHdingFont NVARCHAR(255),
    ScrnCellsFont NVARCHAR(255),
    PrtHdingFont NVARCHAR(255),
    PrtCellsFont NVARCHAR(255),
    StampNotes BIT DEFAULT 0,
    IncludeTime BIT DEFAULT 0,
    Stack BIT DEFAULT 0,
    ArrivalTime TINYINT,
    SchedTime TINYINT,
    CompTime TINYINT,
    TimeDate TINYINT,
    ScrnHdingSize TINYINT,
    ScrnCellsSize TINYINT,
    PrtHdingSize TINYINT,
    PrtCellsSize TINYINT,
    ScrnRowSize TINYINT,
    PrtRowSize TINYINT,
    VehicleLen TINYINT DEFAULT 0,
    OwnerLen TINYINT DEFAULT 0,
    ColorLen TINYINT DEFAULT 0,
    SubletLen TINYINT DEFAULT 0,
    WriterLen TINYINT DEFAULT 0,
    InsLen TINYINT DEFAULT 0,
    PhaseLen TINYINT DEFAULT 0,
    TechLen TINYINT DEFAULT 0,
    PaintLen TINYINT DEFAULT 0,
    NotesLen TINYINT DEFAULT 0,
    PhaseAllRO NVARCHAR(MAX),
    ColumnsAllRO NVARCHAR(MAX),
    ColumnWidthsAllRO NVARCHAR(MAX),
    SortAllRO NVARCHAR(MAX),
    FilterAllRO NVARCHAR(MAX),
    PhaseSortAllRO NVARCHAR(MAX),
    InsSortAllRO NVARCHAR(MAX),
    PhaseWriter NVARCHAR(MAX),
    ColumnsWriter NVARCHAR(MAX),
    ColumnWidthsWriter NVARCHAR(MAX),
    SortWriter NVARCHAR(MAX),
    FilterWriter NVARCHAR(MAX),
    PhaseSortWriter NVARCHAR(MAX),
    InsSortWriter NVARCHAR(MAX),
    PhasePreProd NVARCHAR(MAX),
    ColumnsPreProd NVARCHAR(MAX),
    ColumnWidthsPreProd NVARCHAR(MAX),
    SortPreProd NVARCHAR(MAX),
    FilterPreProd NVARCHAR(MAX),
    PhaseSortPreProd NVARCHAR(MAX),
    InsSortPreProd NVARCHAR(MAX),
    PhaseProd NVARCHAR(MAX),
    ColumnsProd NVARCHAR(MAX),
    ColumnWidthsProd NVARCHAR(MAX),
    SortProd NVARCHAR(MAX),
    FilterProd NVARCHAR(MAX),
    PhaseSortProd NVARCHAR(MAX),
    InsSortProd NVARCHAR(MAX),
    PhaseUnassigned NVARCHAR(MAX),
    ColumnsUnassigned NVARCHAR(MAX),
    ColumnWidthsUnassigned NVARCHAR(MAX),
    SortUnassigned NVARCHAR(MAX),
    FilterUnassigned NVARCHAR(MAX),
    PhaseSortUnassigned NVARCHAR(MAX),
    InsSortUnassigned NVARCHAR(MAX),
    PhaseDis NVARCHAR(MAX),
    ColumnsDis NVARCHAR(MAX),
    ColumnWidthsDis NVARCHAR(MAX),
    SortDis NVARCHAR(MAX),
    FilterDis NVARCHAR(MAX),
    PhaseSortDis NVARCHAR(MAX),
    InsSortDis NVARCHAR(MAX),
    PhaseTechs NVARCHAR(MAX),
    ColumnsTechs NVARCHAR(MAX),
    ColumnWidthsTechs NVARCHAR(MAX),
    SortTechs NVARCHAR(MAX),
    FilterTechs NVARCHAR(MAX),
    PhaseSortTechs NVARCHAR(MAX),
    InsSortTechs NVARCHAR(MAX),
    PhaseRefinish NVARCHAR(MAX),
    ColumnsRefinish NVARCHAR(MAX),
    ColumnWidthsRefinish NVARCHAR(MAX),
    SortRefinish NVARCHAR(MAX),
    FilterRefinish NVARCHAR(MAX),
    PhaseSortRefinish NVARCHAR(MAX),
    InsSortRefinish NVARCHAR(MAX),
    PhaseDetail NVARCHAR(MAX),
    ColumnsDetail NVARCHAR(MAX),
    ColumnWidthsDetail NVARCHAR(MAX),
    SortDetail NVARCHAR(MAX),
    FilterDetail NVARCHAR(MAX),
    PhaseSortDetail NVARCHAR(MAX),
    InsSortDetail NVARCHAR(MAX),
    PhaseGo NVARCHAR(MAX),
    ColumnsGo NVARCHAR(MAX),
    ColumnWidthsGo NVARCHAR(MAX),
    SortGo NVARCHAR(MAX),
    FilterGo NVARCHAR(MAX),
    PhaseSortGo NVARCHAR(MAX),
    InsSortGo NVARCHAR(MAX),
    PhaseExpress NVARCHAR(MAX),
    ColumnsExpress NVARCHAR(MAX),
    ColumnWidthsExpress NVARCHAR(MAX),
    SortExpress NVARCHAR(MAX),
    FilterExpress NVARCHAR(MAX),
    PhaseSortExpress NVARCHAR(MAX),
    InsSortExpress NVARCHAR(MAX),
    PhaseWait NVARCHAR(MAX),
    ColumnsWait NVARCHAR(MAX),
    ColumnWidthsWait NVARCHAR(MAX),
    SortWait NVARCHAR(MAX),
    FilterWait NVARCHAR(MAX),
    PhaseSortWait NVARCHAR(MAX),
    InsSortWait NVARCHAR(MAX),
    PhaseIns NVARCHAR(MAX),
    ColumnsIns NVARCHAR(MAX),
    ColumnWidthsIns NVARCHAR(MAX),
    SortIns NVARCHAR(MAX),
    FilterIns NVARCHAR(MAX),
    PhaseSortIns NVARCHAR(MAX),
    InsSortIns NVARCHAR(MAX),
    PhaseMech NVARCHAR(MAX),
    ColumnsMech NVARCHAR(MAX),
    ColumnWidthsMech NVARCHAR(MAX),
    SortMech NVARCHAR(MAX),
    FilterMech NVARCHAR(MAX),
    PhaseSortMech NVARCHAR(MAX),
    InsSortMech NVARCHAR(MAX),
    PhaseSublet NVARCHAR(MAX),
    ColumnsSublet NVARCHAR(MAX),
    ColumnWidthsSublet NVARCHAR(MAX),
    SortSublet NVARCHAR(MAX),
    FilterSublet NVARCHAR(MAX),
    PhaseSortSublet NVARCHAR(MAX),
    InsSortSublet NVARCHAR(MAX),
    PhaseParts NVARCHAR(MAX),
    ColumnsParts NVARCHAR(MAX),
    ColumnWidthsParts NVARCHAR(MAX),
    SortParts NVARCHAR(MAX),
    FilterParts NVARCHAR(MAX),
    PhaseSortParts NVARCHAR(MAX),
    InsSortParts NVARCHAR(MAX),
    PhasePainters NVARCHAR(MAX),
    ColumnsPainters NVARCHAR(MAX),
    ColumnWidthsPainters NVARCHAR(MAX),
    SortPainters NVARCHAR(MAX),
    FilterPainters NVARCHAR(MAX),
    PhaseSortPainters NVARCHAR(MAX),
    InsSortPainters NVARCHAR(MAX),
    PhaseWarranty NVARCHAR(MAX),
    ColumnsWarranty NVARCHAR(MAX),
    ColumnWidthsWarranty NVARCHAR(MAX),
    SortWarranty NVARCHAR(MAX),
    FilterWarranty NVARCHAR(MAX),
    PhaseSortWarranty NVARCHAR(MAX),
    InsSortWarranty NVARCHAR(MAX)
);

CREATE TABLE SubletSettings (
    ID INT IDENTITY(1,1) NOT NULL,
    CompanyID TINYINT,
    ShopID SMALLINT,
    Titles NVARCHAR(MAX),
    A NVARCHAR(MAX),
    K NVARCHAR(MAX),
    N NVARCHAR(MAX),
    B NVARCHAR(MAX),
    D NVARCHAR(MAX),
    G NVARCHAR(MAX),
    C NVARCHAR(MAX),
    L NVARCHAR(MAX),
    F NVARCHAR(MAX),
    P NVARCHAR(MAX),
    R NVARCHAR(MAX),
    S NVARCHAR(MAX),
    Z NVARCHAR(MAX),
    T NVARCHAR(MAX),
    U NVARCHAR(MAX),
    W NVARCHAR(MAX),
    O NVARCHAR(MAX)
);

CREATE TABLE InsCos (
    ID INT IDENTITY(1,1) NOT NULL,
    CompanyID TINYINT,
    ShopID SMALLINT,
    Company NVARCHAR(255),
    Active BIT DEFAULT 1,
    Sequence TINYINT,
    ProgID TINYINT,
    ShowTargetProfile BIT DEFAULT 1,
    ShowInForms BIT DEFAULT 1,
    CustRoundUp BIT DEFAULT 0,
    CustWeekends BIT DEFAULT 0,
    CustHolidays BIT DEFAULT 0,
    TodayCust BIT DEFAULT 0,
    CustNewParts DECIMAL(9,2),
    CustLKQParts DECIMAL(9,2),
    CustReconParts DECIMAL(9,2),
    CustSublet1 DECIMAL(9,2),
    CustSublet2 DECIMAL(9,2),
    CustHours DECIMAL(9,2),
    NewYears BIT DEFAULT 1,
    MLK BIT DEFAULT 0,
    Presidents BIT DEFAULT 0,
    Memorial BIT DEFAULT 1,
    June BIT DEFAULT 0,
    Ind BIT DEFAULT 1,
    Labor BIT DEFAULT 1,
    Columbus BIT DEFAULT 0,
    Vet BIT DEFAULT 0,
    Thanks BIT DEFAULT 1,
    DayAfter BIT DEFAULT 0,
    Christmas BIT DEFAULT 1
);

CREATE TABLE Targets (
    ID INT IDENTITY(1,1) NOT NULL,
    ShopID SMALLINT,
    RONo INT,
    InsCoID INT,
    Level INT,
    ROHours REAL,
    Hours REAL,
    DaysCust REAL,
    ROAmount MONEY,
    Amount MONEY,
    HPDCust DECIMAL(9,2),
    NewCust DECIMAL(9,2),
    LKQCust DECIMAL(9,2),
    ReconCust DECIMAL(9,2),
    Sublet1Cust DECIMAL(9,2),
    Sublet2Cust DECIMAL(9,2),
    RoundCust BIT,
    FirstCust BIT,
    WeekendsCust BIT,
    HolidaysCust BIT,
    [Start] DATE,
    SubletDesc1 NVARCHAR(255),
    SubletDesc2 NVARCHAR(255)
);

CREATE TABLE Tracker (
    ID INT IDENTITY(1,1) NOT NULL,
    CompanyID TINYINT,
    ShopID SMALLINT,
    Phase NVARCHAR(255),
    Track1 TINYINT,
    Track2 TINYINT,
    Track3 TINYINT
);

CREATE TABLE ROData (
    ShopID SMALLINT,
    RO BIGINT,
    ROAlias NVARCHAR(255),
    SubString NVARCHAR(MAX),
    Code NVARCHAR(255),
    Complete NVARCHAR(255),
    Note NVARCHAR(MAX),
    TempBody NVARCHAR(255),
    TempFrame NVARCHAR(255),
    TempEst NVARCHAR(255),
    TempPaint NVARCHAR(255),
    TempMech NVARCHAR(255),
    DelDate DATE,
    [Time] DATETIME,
    Stamp DATETIME,
    Image VARBINARY(MAX)
);

CREATE TABLE DataFiles (
    ShopID SMALLINT,
    FileDate DATETIME,
    FileType NVARCHAR(255),
    DataStr NVARCHAR(MAX)
);

CREATE TABLE ReportTypes (
    ID TINYINT NOT NULL,
    Name NVARCHAR(255),
    DbTable NVARCHAR(255),
    [Desc] NVARCHAR(255),
    MenuDept TINYINT,
    ButtonID TINYINT
);

CREATE TABLE cccCols (
    ID SMALLINT NOT NULL,
    SentColName NVARCHAR(255),
    ColType NVARCHAR(255)
);

CREATE TABLE SystemColumns (
    ID SMALLINT NOT NULL,
    SentColName NVARCHAR(255),
    ColType NVARCHAR(255)
);

CREATE TABLE AutoPrint (
    Seq TINYINT,
    ShopID SMALLINT,
    [Type] NVARCHAR(255),
    Qty TINYINT,
    [Desc] NVARCHAR(255)
);

CREATE TABLE InsAlias (
    Name NVARCHAR(255),
    Alias NVARCHAR(255)
);

CREATE TABLE InsLike (
    Name NVARCHAR(255),
    Alias NVARCHAR(255)
);

CREATE TABLE InsAliasStart (
    Name NVARCHAR(255),
    Alias NVARCHAR(255)
);

CREATE TABLE VehColorAlias (
    Color NVARCHAR(255),
    ColorAlias NVARCHAR(255)
);

CREATE TABLE Casing (
    Typed NVARCHAR(255),
    Cased NVARCHAR(255)
);

CREATE TABLE ColorFix (
    Color NVARCHAR(255)
);

CREATE TABLE ModelFix (
    Sent NVARCHAR(255)
);

CREATE TABLE Models (
    Model NVARCHAR(255),
    mSort TINYINT
);

CREATE TABLE InsStartFix (
    ShopID SMALLINT,
    Name NVARCHAR(255)
);

CREATE TABLE SettingsBackups (
    ID INT IDENTITY(1,1) NOT NULL,
    ShopID SMALLINT,
    BUDate DATETIME,
    Settings NVARCHAR(MAX)
);
