-- XCA_DB: the tables and columns that the pages read and write.

CREATE TABLE xca_status_codes (
    COStatus varchar(2) NOT NULL PRIMARY KEY,
    COStatusDescription varchar(50) NOT NULL
);

CREATE TABLE xca_Entity (
    EntityID int NOT NULL PRIMARY KEY,
    EntityName varchar(100) NOT NULL,
    EntityContact varchar(100) NOT NULL,
    EntityAddress varchar(100) NOT NULL,
    EntityCity varchar(50) NOT NULL,
    EntityProvince varchar(50) NOT NULL,
    EntityPostalCode varchar(10) NOT NULL,
    EntityEmail varchar(100) NOT NULL,
    EntityFax varchar(20) NOT NULL,
    EntityTelephone varchar(20) NOT NULL,
    EntityExtension varchar(10) NOT NULL
);

CREATE TABLE xca_Entity_OCN_Web (
    OCN varchar(4) NOT NULL PRIMARY KEY,
    Company varchar(100) NOT NULL
);

CREATE TABLE xca_User (
    UserID smallint NOT NULL PRIMARY KEY,
    UserLogon varchar(50) NOT NULL,
    EntityID int NOT NULL,
    UserName varchar(100) NOT NULL,
    UserAddress varchar(100) NOT NULL,
    UserCity varchar(50) NOT NULL,
    UserProvince varchar(50) NOT NULL,
    UserPostalCode varchar(10) NOT NULL,
    UserEmail varchar(100) NOT NULL,
    UserFax varchar(20) NOT NULL,
    UserTelephone varchar(20) NOT NULL,
    UserExtension varchar(10) NOT NULL
);

CREATE TABLE xca_COCode (
    NPA varchar(3) NOT NULL,
    NXX varchar(3) NOT NULL,
    Status varchar(2) NULL,
    OCN varchar(4) NULL,
    EntityID int NULL,
    RateCenter varchar(50) NULL,
    PublicRemarks varchar(255) NULL,
    PRIMARY KEY (NPA, NXX)
);

CREATE TABLE SpecialNPARCNotice (
    SpecialNoticeID int NOT NULL PRIMARY KEY,
    NPA varchar(3) NOT NULL,
    RateCenter varchar(50) NOT NULL,
    NoticeText varchar(500) NOT NULL
);

CREATE TABLE EASValidator_NPASubstitution (
    RequestedNPA varchar(3) NOT NULL,
    SubstitutedNPA varchar(3) NOT NULL
);

CREATE TABLE DRASALIX_EAS (
    NPAFrom varchar(3) NOT NULL,
    RateCenterFrom varchar(50) NOT NULL,
    NPATo varchar(3) NOT NULL,
    RateCenterTo varchar(50) NOT NULL
);

CREATE TABLE NPANeighbour (
    NPA varchar(3) NOT NULL,
    Neighbour varchar(3) NOT NULL
);

CREATE TABLE Directional10D (
    NPAFrom varchar(3) NOT NULL,
    NPATo varchar(3) NOT NULL
);

CREATE TABLE NPA10D (
    NPA varchar(3) NOT NULL PRIMARY KEY
);

CREATE TABLE xca_NonGeo (
    NPA varchar(3) NOT NULL,
    NXX varchar(3) NOT NULL,
    Tix int NOT NULL,
    EntityID int NULL,
    OCN varchar(4) NULL,
    Status varchar(2) NOT NULL,
    PublicRemarks varchar(255) NULL,
    CNARemarks varchar(255) NULL,
    AddToBIRRDSRqrd bit NOT NULL,
    UpdateBIRRDSRqrd bit NOT NULL,
    DBUpdateStamp datetime NOT NULL,
    PRIMARY KEY (NPA, NXX)
);

CREATE TABLE xca_NonGeo_FormA (
    Tix int NOT NULL,
    NPA varchar(3) NOT NULL,
    NXX varchar(3) NOT NULL,
    OCN varchar(4) NULL,
    UserID smallint NOT NULL,
    EntityID int NOT NULL,
    RequestStatus varchar(10) NOT NULL,
    ApplicationDate datetime NOT NULL,
    DateOfReceipt datetime NOT NULL,
    EffectiveDate datetime NOT NULL,
    LastCorrespondenceDate datetime NOT NULL,
    ProcessedDate datetime NOT NULL,
    NameOfService varchar(100) NOT NULL,
    AuthorizedRep varchar(100) NOT NULL,
    AuthorizedRepTitle varchar(100) NOT NULL,
    DBUpdateStamp datetime NOT NULL,
    TypeOfRequest varchar(10) NOT NULL,
    RegulatoryApprovalRqrdInfo varchar(1000) NULL,
    RegulatoryApprovalNotRqrdInfo varchar(1000) NULL,
    SummaryQuantityAssigned int NULL,
    SummaryQuantityReserved int NULL,
    SummaryQuantityPendingAssignment int NULL,
    SummaryQuantityPendingReservation int NULL,
    SummaryListAssignedCodes varchar(1000) NULL,
    SummaryListReservedCodes varchar(1000) NULL,
    Previous6Month1 int NULL,
    Previous6Month2 int NULL,
    Previous6Month3 int NULL,
    Previous6Month4 int NULL,
    Previous6Month5 int NULL,
    Previous6Month6 int NULL,
    QuantityAvailableAssigned int NULL,
    QuantityAvailablePendingAssignment int NULL,
    QuantityAvailableTotal int NULL,
    Projected12Month1Quantity int NULL,
    Projected12Month2Quantity int NULL,
    Projected12Month3Quantity int NULL,
    Projected12Month4Quantity int NULL,
    Projected12Month5Quantity int NULL,
    Projected12Month6Quantity int NULL,
    Projected12Month7Quantity int NULL,
    Projected12Month8Quantity int NULL,
    Projected12Month9Quantity int NULL,
    Projected12Month10Quantity int NULL,
    Projected12Month11Quantity int NULL,
    Projected12Month12Quantity int NULL,
    AverageMonthlyGrowthRate float NULL,
    MonthsToExhaust float NULL,
    OtherRelevantInfo varchar(1000) NULL
);

CREATE TABLE xca_NonGeo_FormC (
    Tix int NOT NULL,
    UserID smallint NOT NULL,
    EntityID int NOT NULL,
    NPA varchar(3) NOT NULL,
    NXX varchar(3) NOT NULL,
    InServiceDate datetime NOT NULL,
    AuthorizedRep varchar(100) NOT NULL,
    AuthorizedRepTitle varchar(100) NOT NULL,
    FormCDate datetime NOT NULL,
    DBUpdateStamp datetime NOT NULL
);
