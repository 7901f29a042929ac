-- Tables, keys and seed rows of the CyrofenQuotationSystem database.
--
-- The first-run setup runs every file in this folder against the application database, in
-- whatever order the folder listing returns, and sends each batch between separator lines on
-- its own. So this file holds every table and every seed row in dependency order, and each
-- statement checks before it acts: the file can run any number of times.
-- Keep any digit one out of this file name (the setup treats the first file whose name has
-- that digit as the create-database file).
--
-- Text columns that forms read into text boxes are NOT NULL with an empty-string default.
-- Foreign keys are left out where the program can pass 0 from an empty combo box
-- (xContacts.SalutationID and DepartmentID, every qItem lookup, qQuoteItem.QuoteSectionID and
-- qLeadLeadTimeID) and on xAttachment.ForeignID, which names its owner generically.
-- No foreign key cascades.

-------------------------------------------------------------------------------------------------
-- Users and privileges
-------------------------------------------------------------------------------------------------
IF OBJECT_ID('dbo.xPrivileges') IS NULL
CREATE TABLE dbo.xPrivileges (
    PrivilegeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PrivilegeLevel int NOT NULL DEFAULT 0,
    PrivilegeDescription nvarchar(100) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xUsers') IS NULL
CREATE TABLE dbo.xUsers (
    UserID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    UserName nvarchar(50) NOT NULL DEFAULT '',
    UserPassword nvarchar(50) NOT NULL DEFAULT '',
    UserIsActive bit NOT NULL DEFAULT 1,
    PrivilegeID int NOT NULL REFERENCES dbo.xPrivileges (PrivilegeID)
)
GO

-------------------------------------------------------------------------------------------------
-- Companies, addresses and their lookups
-------------------------------------------------------------------------------------------------
IF OBJECT_ID('dbo.xCompanyTypes') IS NULL
CREATE TABLE dbo.xCompanyTypes (
    CompanyTypeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    CompanyTypeName nvarchar(50) NOT NULL DEFAULT '',
    CompanyTypeShow bit NOT NULL DEFAULT 1
)
GO

-- Column order is fixed: forms read these columns by position.
IF OBJECT_ID('dbo.xCompanies') IS NULL
CREATE TABLE dbo.xCompanies (
    CompanyID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    CompanyCode nvarchar(50) NOT NULL DEFAULT '',
    CompanyName nvarchar(255) NOT NULL DEFAULT '',
    CompanyABN nvarchar(50) NOT NULL DEFAULT '',
    CompanyDate datetime NOT NULL,
    CompanyIsActive bit NOT NULL DEFAULT 1,
    CompanyNote nvarchar(max) NOT NULL DEFAULT '',
    CompanyTypeID int NOT NULL REFERENCES dbo.xCompanyTypes (CompanyTypeID),
    CompanyWebsite nvarchar(255) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xAddressTypes') IS NULL
CREATE TABLE dbo.xAddressTypes (
    AddressTypeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AddressTypeName nvarchar(50) NOT NULL DEFAULT '',
    AddressTypeShow bit NOT NULL DEFAULT 1
)
GO

IF OBJECT_ID('dbo.xSuburbs') IS NULL
CREATE TABLE dbo.xSuburbs (
    SuburbID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SuburbName nvarchar(100) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xPostcodes') IS NULL
CREATE TABLE dbo.xPostcodes (
    PostcodeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PostcodeNumber nvarchar(10) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xStates') IS NULL
CREATE TABLE dbo.xStates (
    StateID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    StateName nvarchar(50) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xCountries') IS NULL
CREATE TABLE dbo.xCountries (
    CountryID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    CountryCode nvarchar(10) NOT NULL DEFAULT '',
    CountryName nvarchar(100) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xAddresses') IS NULL
CREATE TABLE dbo.xAddresses (
    AddressID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AddressLine1 nvarchar(255) NOT NULL DEFAULT '',
    AddressLine2 nvarchar(255) NOT NULL DEFAULT '',
    AddressTypeID int NOT NULL REFERENCES dbo.xAddressTypes (AddressTypeID),
    SuburbID int NOT NULL REFERENCES dbo.xSuburbs (SuburbID),
    StateID int NOT NULL REFERENCES dbo.xStates (StateID),
    PostcodeID int NOT NULL REFERENCES dbo.xPostcodes (PostcodeID),
    CountryID int NOT NULL REFERENCES dbo.xCountries (CountryID),
    CompanyID int NOT NULL REFERENCES dbo.xCompanies (CompanyID)
)
GO

-------------------------------------------------------------------------------------------------
-- Contacts and attachments
-------------------------------------------------------------------------------------------------
IF OBJECT_ID('dbo.xSalutation') IS NULL
CREATE TABLE dbo.xSalutation (
    SalutationID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SalutationName nvarchar(20) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xDepartment') IS NULL
CREATE TABLE dbo.xDepartment (
    DepartmentID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DepartmentCode nvarchar(20) NOT NULL DEFAULT '',
    DepartmentName nvarchar(100) NOT NULL DEFAULT ''
)
GO

-- Exactly these 17 columns in this order: forms read them by position.
-- SalutationID and DepartmentID may hold 0 (empty combo) or NULL, so they have no foreign key.
IF OBJECT_ID('dbo.xContacts') IS NULL
CREATE TABLE dbo.xContacts (
    ContactID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ContactCode nvarchar(50) NOT NULL DEFAULT '',
    ContactPosition nvarchar(100) NOT NULL DEFAULT '',
    ContactFirstName nvarchar(100) NOT NULL DEFAULT '',
    ContactLastName nvarchar(100) NOT NULL DEFAULT '',
    ContactInitials nvarchar(10) NOT NULL DEFAULT '',
    ContactPhone1 nvarchar(30) NOT NULL DEFAULT '',
    ContactPhone2 nvarchar(30) NOT NULL DEFAULT '',
    ContactMobile nvarchar(30) NOT NULL DEFAULT '',
    ContactFax nvarchar(30) NOT NULL DEFAULT '',
    ContactEmail nvarchar(255) NOT NULL DEFAULT '',
    ContactNote nvarchar(max) NOT NULL DEFAULT '',
    ContactIsActive bit NOT NULL DEFAULT 1,
    SalutationID int NULL,
    CompanyID int NOT NULL REFERENCES dbo.xCompanies (CompanyID),
    DepartmentID int NULL,
    ContactPicture varbinary(max) NULL
)
GO

IF OBJECT_ID('dbo.xAttachmentType') IS NULL
CREATE TABLE dbo.xAttachmentType (
    AttachmentTypeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AttachmentTypeDescription nvarchar(100) NOT NULL DEFAULT ''
)
GO

-- ForeignID is the ID of the owning contact.
IF OBJECT_ID('dbo.xAttachment') IS NULL
CREATE TABLE dbo.xAttachment (
    AttachmentID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ForeignID int NOT NULL DEFAULT 0,
    AttachmentFileName nvarchar(500) NOT NULL DEFAULT '',
    AttachmentTypeID int NOT NULL REFERENCES dbo.xAttachmentType (AttachmentTypeID)
)
GO

-------------------------------------------------------------------------------------------------
-- Settings, licences, logging
-------------------------------------------------------------------------------------------------
IF OBJECT_ID('dbo.xDefaults') IS NULL
CREATE TABLE dbo.xDefaults (
    DefaultID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DefaultKey nvarchar(255) NOT NULL DEFAULT '',
    DefaultValue nvarchar(max) NOT NULL DEFAULT ''
)
GO

IF OBJECT_ID('dbo.xStatus') IS NULL
CREATE TABLE dbo.xStatus (
    StatusID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    StatusDescription nvarchar(50) NOT NULL DEFAULT ''
)
GO

-- ConfigurationPC '' marks the shared row every computer falls back to; never NULL.
IF OBJECT_ID('dbo.xConfigurations') IS NULL
CREATE TABLE dbo.xConfigurations (
    ConfigurationID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ConfigurationKey nvarchar(100) NOT NULL DEFAULT '',
    ConfigurationValue nvarchar(max) NULL,
    ConfigurationPC nvarchar(50) NOT NULL DEFAULT '',
    UNIQUE (ConfigurationKey, ConfigurationPC)
)
GO

-- The key is column 0 and the value column 1; there is no identity column.
IF OBJECT_ID('dbo.xLicenses') IS NULL
CREATE TABLE dbo.xLicenses (
    LicenseKey nvarchar(255) NOT NULL PRIMARY KEY,
    LicenseValue nvarchar(max) NOT NULL DEFAULT '',
    LicenseDate datetime NULL
)
GO

IF OBJECT_ID('dbo.xLicenseServer') IS NULL
CREATE TABLE dbo.xLicenseServer (
    LicenseServerKey nvarchar(255) NOT NULL PRIMARY KEY,
    LicenseServerValue nvarchar(max) NULL,
    LicenseServerDate datetime NULL
)
GO

IF OBJECT_ID('dbo.xErrorLogging') IS NULL
CREATE TABLE dbo.xErrorLogging (
    ErrorLoggingID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ErrorLoggingText nvarchar(max) NOT NULL DEFAULT '',
    ErrorLoggingDate datetime NOT NULL,
    ErrorLoggingUser nvarchar(50) NULL
)
GO

-------------------------------------------------------------------------------------------------
-- Quote lookups
-------------------------------------------------------------------------------------------------
IF OBJECT_ID('dbo.qStage') IS NULL
CREATE TABLE dbo.qStage (
    StageID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    StageDescription nvarchar(50) NOT NULL DEFAULT '',
    StageIsActive bit NOT NULL DEFAULT 1
)
GO

IF OBJECT_ID('dbo.qReferral') IS NULL
CREATE TABLE dbo.qReferral (
    ReferralID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ReferralDescription nvarchar(100) NOT NULL DEFAULT '',
    ReferralIsActive bit NOT NULL DEFAULT 1
)
GO

IF OBJECT_ID('dbo.qPayment') IS NULL
CREATE TABLE dbo.qPayment (
    PaymentID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PaymentDescription nvarchar(100) NOT NULL DEFAULT '',
    PaymentIsActive bit NOT NULL DEFAULT 1
)
GO

IF OBJECT_ID('dbo.qWarranty') IS NULL
CREATE TABLE dbo.qWarranty (
    WarrantyID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    WarrantyDescription nvarchar(100) NOT NULL DEFAULT '',
    WarrantyIsActive bit NOT NULL DEFAULT 1
)
GO

IF OBJECT_ID('dbo.qLeadTime') IS NULL
CREATE TABLE dbo.qLeadTime (
    LeadTimeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LeadTimeDescription nvarchar(100) NOT NULL DEFAULT '',
    LeadTimeIsActive bit NOT NULL DEFAULT 1
)
GO

IF OBJECT_ID('dbo.qItemType') IS NULL
CREATE TABLE dbo.qItemType (
    ItemTypeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ItemTypeName nvarchar(50) NOT NULL DEFAULT ''
)
GO

-- CompanyID is the user's own company.
IF OBJECT_ID('dbo.qTradingNames') IS NULL
CREATE TABLE dbo.qTradingNames (
    TradingNameID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    TradingNameCode nvarchar(10) NOT NULL DEFAULT '',
    TradingNameDescription nvarchar(100) NOT NULL DEFAULT '',
    CompanyID int NOT NULL REFERENCES dbo.xCompanies (CompanyID)
)
GO

-------------------------------------------------------------------------------------------------
-- Items and quotes
-------------------------------------------------------------------------------------------------
-- CompanyID is the supplier. The lookups can arrive as 0 from empty combos: no foreign keys.
IF OBJECT_ID('dbo.qItem') IS NULL
CREATE TABLE dbo.qItem (
    ItemID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ItemCode nvarchar(50) NOT NULL DEFAULT '',
    ItemTypeID int NOT NULL DEFAULT 0,
    ItemDescription nvarchar(1000) NOT NULL DEFAULT '',
    ItemPrice money NOT NULL DEFAULT 0,
    ItemNote nvarchar(max) NOT NULL DEFAULT '',
    ItemIsActive bit NOT NULL DEFAULT 1,
    LeadTimeID int NULL,
    WarrantyID int NOT NULL DEFAULT 0,
    CompanyID int NOT NULL DEFAULT 0,
    ItemIsTaxable bit NOT NULL DEFAULT 1
)
GO

-- QuoteID followed by the 23 columns of the program's INSERT, in that order.
IF OBJECT_ID('dbo.qQuote') IS NULL
CREATE TABLE dbo.qQuote (
    QuoteID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    QuoteNo nvarchar(50) NOT NULL DEFAULT '',
    QuoteDescription nvarchar(500) NOT NULL DEFAULT '',
    QuoteDateTime datetime NOT NULL,
    QuoteMessage nvarchar(max) NOT NULL DEFAULT '',
    QuoteColourLetterHead bit NOT NULL DEFAULT 0,
    QuotePrintTermsConditions bit NOT NULL DEFAULT 0,
    QuoteIsVerbal bit NOT NULL DEFAULT 0,
    QuoteGST money NOT NULL DEFAULT 0,
    QuoteFreight money NOT NULL DEFAULT 0,
    QuoteProfIndemnity nvarchar(max) NOT NULL DEFAULT '',
    QuoteCurrencyVariation nvarchar(max) NOT NULL DEFAULT '',
    QuoteLostTo nvarchar(255) NOT NULL DEFAULT '',
    qQuoteCustomerCompanyCompanyID int NOT NULL REFERENCES dbo.xCompanies (CompanyID),
    qCustomerContactContactID int NOT NULL REFERENCES dbo.xContacts (ContactID),
    qEmployeeContactContactID int NOT NULL REFERENCES dbo.xContacts (ContactID),
    QuoteIsActive bit NOT NULL DEFAULT 1,
    StageID int NOT NULL REFERENCES dbo.qStage (StageID),
    ReferralID int NOT NULL REFERENCES dbo.qReferral (ReferralID),
    PaymentID int NOT NULL REFERENCES dbo.qPayment (PaymentID),
    TradingNameID int NOT NULL REFERENCES dbo.qTradingNames (TradingNameID),
    QuoteEstConversionDate datetime NULL,
    QuoteEstSuccessRate smallint NOT NULL DEFAULT 0,
    QuoteActConversionDate datetime NULL
)
GO

-- A section reaches its quote only through qQuoteItem.
IF OBJECT_ID('dbo.qQuoteSection') IS NULL
CREATE TABLE dbo.qQuoteSection (
    QuoteSectionID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    QuoteSectionCode nvarchar(50) NOT NULL DEFAULT '',
    QuoteSectionDesc nvarchar(500) NOT NULL DEFAULT '',
    QuoteSectionSubTotal money NOT NULL DEFAULT 0
)
GO

-- QuoteSectionID is 0 or NULL when the item has no section; qLeadLeadTimeID may be NULL.
IF OBJECT_ID('dbo.qQuoteItem') IS NULL
CREATE TABLE dbo.qQuoteItem (
    QuoteItemID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    QuoteItemDescription nvarchar(1000) NOT NULL DEFAULT '',
    QuoteItemPrice money NOT NULL DEFAULT 0,
    QuoteItemQty int NOT NULL DEFAULT 0,
    ItemID int NOT NULL REFERENCES dbo.qItem (ItemID),
    QuoteID int NOT NULL REFERENCES dbo.qQuote (QuoteID),
    QuoteSectionID int NULL,
    qLeadLeadTimeID int NULL
)
GO

-- Date and time are stored as the strings the program gives.
IF OBJECT_ID('dbo.qQuoteFollowup') IS NULL
CREATE TABLE dbo.qQuoteFollowup (
    QuoteFollowupID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    QuoteFollowupDate nvarchar(20) NOT NULL DEFAULT '',
    QuoteFollowupTime nvarchar(20) NOT NULL DEFAULT '',
    QuoteFollowupNote nvarchar(max) NOT NULL DEFAULT '',
    QuoteFollowupPerson nvarchar(50) NOT NULL DEFAULT '',
    QuoteID int NOT NULL REFERENCES dbo.qQuote (QuoteID)
)
GO

-- Links a login user to the employee contact that stands for them on quotes.
IF OBJECT_ID('dbo.qUserContact') IS NULL
CREATE TABLE dbo.qUserContact (
    UserContactID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ContactID int NOT NULL REFERENCES dbo.xContacts (ContactID),
    UserID int NOT NULL REFERENCES dbo.xUsers (UserID)
)
GO

-------------------------------------------------------------------------------------------------
-- Seed rows. The program itself adds the stages, company types, address types, the
-- Administrator privilege, salutations, states and the country on every start when they are
-- missing; they are seeded here as well, with the same values, so the IDs are stable and the
-- rows below can refer to them. Its checks find these rows, so nothing is added twice.
-------------------------------------------------------------------------------------------------
IF NOT EXISTS (SELECT 1 FROM qStage WHERE StageDescription = 'Current')
INSERT INTO qStage (StageDescription, StageIsActive) VALUES ('Current', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qStage WHERE StageDescription = 'Pending')
INSERT INTO qStage (StageDescription, StageIsActive) VALUES ('Pending', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qStage WHERE StageDescription = 'Lost')
INSERT INTO qStage (StageDescription, StageIsActive) VALUES ('Lost', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qStage WHERE StageDescription = 'Won')
INSERT INTO qStage (StageDescription, StageIsActive) VALUES ('Won', 1)
GO

IF NOT EXISTS (SELECT 1 FROM xCompanyTypes WHERE CompanyTypeName = 'Default')
INSERT INTO xCompanyTypes (CompanyTypeName, CompanyTypeShow) VALUES ('Default', 0)
GO
IF NOT EXISTS (SELECT 1 FROM xCompanyTypes WHERE CompanyTypeName = 'Customer')
INSERT INTO xCompanyTypes (CompanyTypeName, CompanyTypeShow) VALUES ('Customer', 1)
GO
IF NOT EXISTS (SELECT 1 FROM xCompanyTypes WHERE CompanyTypeName = 'Employee')
INSERT INTO xCompanyTypes (CompanyTypeName, CompanyTypeShow) VALUES ('Employee', 1)
GO
IF NOT EXISTS (SELECT 1 FROM xCompanyTypes WHERE CompanyTypeName = 'Supplier')
INSERT INTO xCompanyTypes (CompanyTypeName, CompanyTypeShow) VALUES ('Supplier', 1)
GO
IF NOT EXISTS (SELECT 1 FROM xCompanyTypes WHERE CompanyTypeName = 'TradingAs')
INSERT INTO xCompanyTypes (CompanyTypeName, CompanyTypeShow) VALUES ('TradingAs', 0)
GO

IF NOT EXISTS (SELECT 1 FROM xAddressTypes WHERE AddressTypeName = 'Postal')
INSERT INTO xAddressTypes (AddressTypeName, AddressTypeShow) VALUES ('Postal', 1)
GO
IF NOT EXISTS (SELECT 1 FROM xAddressTypes WHERE AddressTypeName = 'Physical')
INSERT INTO xAddressTypes (AddressTypeName, AddressTypeShow) VALUES ('Physical', 1)
GO

-- Same test as the program's own check (level 1 or a description containing Administrator).
IF NOT EXISTS (SELECT 1 FROM xPrivileges WHERE PrivilegeLevel = 1 OR PrivilegeDescription LIKE '%Administrator%')
INSERT INTO xPrivileges (PrivilegeLevel, PrivilegeDescription) VALUES (1, 'Administrator')
GO

IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Mr')
INSERT INTO xSalutation (SalutationName) VALUES ('Mr')
GO
IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Mrs')
INSERT INTO xSalutation (SalutationName) VALUES ('Mrs')
GO
IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Miss')
INSERT INTO xSalutation (SalutationName) VALUES ('Miss')
GO
IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Ms')
INSERT INTO xSalutation (SalutationName) VALUES ('Ms')
GO
IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Dr')
INSERT INTO xSalutation (SalutationName) VALUES ('Dr')
GO
IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Prof')
INSERT INTO xSalutation (SalutationName) VALUES ('Prof')
GO
IF NOT EXISTS (SELECT 1 FROM xSalutation WHERE SalutationName = 'Lord')
INSERT INTO xSalutation (SalutationName) VALUES ('Lord')
GO

-- The Attachment Type page is hidden, so the contact form's attachment types come from here.
IF NOT EXISTS (SELECT 1 FROM xAttachmentType WHERE AttachmentTypeDescription = 'Document')
INSERT INTO xAttachmentType (AttachmentTypeDescription) VALUES ('Document')
GO
IF NOT EXISTS (SELECT 1 FROM xAttachmentType WHERE AttachmentTypeDescription = 'Picture')
INSERT INTO xAttachmentType (AttachmentTypeDescription) VALUES ('Picture')
GO

IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'W.A.')
INSERT INTO xStates (StateName) VALUES ('W.A.')
GO
IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'N.S.W.')
INSERT INTO xStates (StateName) VALUES ('N.S.W.')
GO
IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'Vic')
INSERT INTO xStates (StateName) VALUES ('Vic')
GO
IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'S.A.')
INSERT INTO xStates (StateName) VALUES ('S.A.')
GO
IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'Qld')
INSERT INTO xStates (StateName) VALUES ('Qld')
GO
IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'N.T.')
INSERT INTO xStates (StateName) VALUES ('N.T.')
GO
IF NOT EXISTS (SELECT 1 FROM xStates WHERE StateName = 'Tas')
INSERT INTO xStates (StateName) VALUES ('Tas')
GO

IF NOT EXISTS (SELECT 1 FROM xCountries WHERE CountryCode = 'Aus')
INSERT INTO xCountries (CountryCode, CountryName) VALUES ('Aus', 'Australia')
GO

-------------------------------------------------------------------------------------------------
-- Rows the program reads but never adds by itself. ID 1 of each lookup is the combo default.
-------------------------------------------------------------------------------------------------
IF NOT EXISTS (SELECT 1 FROM qPayment WHERE PaymentDescription = '30 Days')
INSERT INTO qPayment (PaymentDescription, PaymentIsActive) VALUES ('30 Days', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qPayment WHERE PaymentDescription = '14 Days')
INSERT INTO qPayment (PaymentDescription, PaymentIsActive) VALUES ('14 Days', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qPayment WHERE PaymentDescription = 'Cash on Delivery')
INSERT INTO qPayment (PaymentDescription, PaymentIsActive) VALUES ('Cash on Delivery', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qPayment WHERE PaymentDescription = 'Payment in Advance')
INSERT INTO qPayment (PaymentDescription, PaymentIsActive) VALUES ('Payment in Advance', 1)
GO

IF NOT EXISTS (SELECT 1 FROM qReferral WHERE ReferralDescription = 'Existing Customer')
INSERT INTO qReferral (ReferralDescription, ReferralIsActive) VALUES ('Existing Customer', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qReferral WHERE ReferralDescription = 'Word of Mouth')
INSERT INTO qReferral (ReferralDescription, ReferralIsActive) VALUES ('Word of Mouth', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qReferral WHERE ReferralDescription = 'Website')
INSERT INTO qReferral (ReferralDescription, ReferralIsActive) VALUES ('Website', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qReferral WHERE ReferralDescription = 'Advertising')
INSERT INTO qReferral (ReferralDescription, ReferralIsActive) VALUES ('Advertising', 1)
GO

IF NOT EXISTS (SELECT 1 FROM qLeadTime WHERE LeadTimeDescription = 'Ex Stock')
INSERT INTO qLeadTime (LeadTimeDescription, LeadTimeIsActive) VALUES ('Ex Stock', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qLeadTime WHERE LeadTimeDescription = '1 Week')
INSERT INTO qLeadTime (LeadTimeDescription, LeadTimeIsActive) VALUES ('1 Week', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qLeadTime WHERE LeadTimeDescription = '2 - 4 Weeks')
INSERT INTO qLeadTime (LeadTimeDescription, LeadTimeIsActive) VALUES ('2 - 4 Weeks', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qLeadTime WHERE LeadTimeDescription = '4 - 6 Weeks')
INSERT INTO qLeadTime (LeadTimeDescription, LeadTimeIsActive) VALUES ('4 - 6 Weeks', 1)
GO

IF NOT EXISTS (SELECT 1 FROM qWarranty WHERE WarrantyDescription = '12 Months')
INSERT INTO qWarranty (WarrantyDescription, WarrantyIsActive) VALUES ('12 Months', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qWarranty WHERE WarrantyDescription = '24 Months')
INSERT INTO qWarranty (WarrantyDescription, WarrantyIsActive) VALUES ('24 Months', 1)
GO
IF NOT EXISTS (SELECT 1 FROM qWarranty WHERE WarrantyDescription = 'No Warranty')
INSERT INTO qWarranty (WarrantyDescription, WarrantyIsActive) VALUES ('No Warranty', 1)
GO

-------------------------------------------------------------------------------------------------
-- Shared settings (ConfigurationPC = ''). A row for a computer name overrides them on that
-- computer. GST is a percentage; Freight must parse as a number. Email Signature is the path of
-- the HTML template shipped beside the program (relative paths resolve against the working
-- folder). Report PDF Path is the folder the quote PDFs are written to; it is created when missing.
-------------------------------------------------------------------------------------------------
IF NOT EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = 'GST' AND ConfigurationPC = '')
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES ('GST', '10', '')
GO
IF NOT EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = 'Freight' AND ConfigurationPC = '')
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES ('Freight', '0', '')
GO
IF NOT EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = 'Currency Variation' AND ConfigurationPC = '')
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES ('Currency Variation', 'Prices are in Australian dollars. Items sourced overseas are priced at the exchange rate on the date of this quotation, and the price may be adjusted if that rate changes by more than 5% before the order is placed.', '')
GO
IF NOT EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = 'Professional Indemnity' AND ConfigurationPC = '')
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES ('Professional Indemnity', 'This quotation covers the supply of the items listed only. Any advice on design, selection or installation is given in good faith as a guide, and no liability is accepted for work carried out by others.', '')
GO
IF NOT EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = 'Report PDF Path' AND ConfigurationPC = '')
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES ('Report PDF Path', '/tmp/CyrofenQuotationSystem/Quote PDFs', '')
GO
IF NOT EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = 'Email Signature' AND ConfigurationPC = '')
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES ('Email Signature', 'Email Signature.htm', '')
GO

-------------------------------------------------------------------------------------------------
-- The user's own company (the one company of type Default, shown under Company Information),
-- its trading name (its code starts every quote number), the first login user and the employee
-- contact that stands for that user on quotes.
-------------------------------------------------------------------------------------------------
IF NOT EXISTS (SELECT 1 FROM xCompanies c INNER JOIN xCompanyTypes t ON t.CompanyTypeID = c.CompanyTypeID WHERE t.CompanyTypeName = 'Default')
INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite)
SELECT 'OWN', 'My Company', '', '2000-01-01', 1, '', t.CompanyTypeID, ''
FROM xCompanyTypes t WHERE t.CompanyTypeName = 'Default'
GO

IF NOT EXISTS (SELECT 1 FROM qTradingNames n INNER JOIN xCompanies c ON c.CompanyID = n.CompanyID WHERE c.CompanyCode = 'OWN')
INSERT INTO qTradingNames (TradingNameCode, TradingNameDescription, CompanyID)
SELECT 'MC', 'My Company', c.CompanyID
FROM xCompanies c WHERE c.CompanyCode = 'OWN'
GO

-- Only when there is no user at all, so a renamed or removed admin is not brought back.
IF NOT EXISTS (SELECT 1 FROM xUsers)
INSERT INTO xUsers (UserName, UserPassword, UserIsActive, PrivilegeID)
SELECT 'admin', 'admin', 1, p.PrivilegeID
FROM xPrivileges p WHERE p.PrivilegeID = (SELECT MIN(PrivilegeID) FROM xPrivileges WHERE PrivilegeLevel = 1)
GO

IF NOT EXISTS (SELECT 1 FROM xContacts WHERE ContactCode = 'ADMIN')
INSERT INTO xContacts (ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID, ContactPicture)
SELECT 'ADMIN', 'Administrator', 'Admin', 'User', 'AU', '', '', '', '', 'admin@example.com', '', 1, NULL, c.CompanyID, NULL, NULL
FROM xCompanies c WHERE c.CompanyCode = 'OWN'
GO

IF NOT EXISTS (SELECT 1 FROM qUserContact uc INNER JOIN xUsers u ON u.UserID = uc.UserID WHERE u.UserName = 'admin')
INSERT INTO qUserContact (ContactID, UserID)
SELECT c.ContactID, u.UserID
FROM xContacts c INNER JOIN xUsers u ON u.UserName = 'admin'
WHERE c.ContactCode = 'ADMIN'
GO
