-- Companies side: companies, contacts, addresses and their lookups, trading names, attachments, licence rows.
-- The lookups (State, AddressType) are seeded by mdlStartup.LoadProgramDefaults at each start, not here.

CREATE TABLE IF NOT EXISTS Company (
    CompanyID serial PRIMARY KEY,
    CompanyCode text NOT NULL DEFAULT '',
    CompanyName text NOT NULL DEFAULT '',
    CompanyABN text NOT NULL DEFAULT '',
    CompanyIsActive boolean NOT NULL DEFAULT true,
    CompanyNote text NOT NULL DEFAULT '',
    CompanyTypeID integer,
    CompanyWebsite text NOT NULL DEFAULT ''
);

-- The program owner's own company, which the company information page edits. Its type is "Default",
-- the first company type that LoadProgramDefaults inserts (ID 1).
INSERT INTO Company (CompanyCode, CompanyName, CompanyTypeID) SELECT 'OWN', 'Our Company', 1
    WHERE NOT EXISTS (SELECT 1 FROM Company);

CREATE TABLE IF NOT EXISTS Contact (
    ContactID serial PRIMARY KEY,
    CompanyID integer,
    SalutationID integer,
    ContactFirstName text NOT NULL DEFAULT '',
    ContactLastName text NOT NULL DEFAULT '',
    ContactCode text NOT NULL DEFAULT '',
    ContactPosition text NOT NULL DEFAULT '',
    ContactPhone1 text NOT NULL DEFAULT '',
    ContactPhone2 text NOT NULL DEFAULT '',
    ContactMobile text NOT NULL DEFAULT '',
    ContactFax text NOT NULL DEFAULT '',
    ContactEmail text NOT NULL DEFAULT '',
    ContactNote text NOT NULL DEFAULT '',
    DepartmentID integer,
    ContactIsActive boolean NOT NULL DEFAULT true
);

CREATE TABLE IF NOT EXISTS AddressType (
    AddressTypeID serial PRIMARY KEY,
    AddressTypeName text NOT NULL DEFAULT '',
    AddressTypeIsActive boolean NOT NULL DEFAULT true
);

CREATE TABLE IF NOT EXISTS Suburb (
    SuburbID serial PRIMARY KEY,
    SuburbName text NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS Postcode (
    PostcodeID serial PRIMARY KEY,
    PostcodeNumber text NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS State (
    StateID serial PRIMARY KEY,
    StateName text NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS Address (
    AddressID serial PRIMARY KEY,
    AddressLine1 text NOT NULL DEFAULT '',
    AddressLine2 text NOT NULL DEFAULT '',
    AddressTypeID integer,
    SuburbID integer,
    StateID integer,
    PostcodeID integer,
    CountryID integer,
    CompanyID integer
);

CREATE TABLE IF NOT EXISTS TradingName (
    TradingNameID serial PRIMARY KEY,
    TradingNameCode text NOT NULL DEFAULT '',
    TradingNameDescription text NOT NULL DEFAULT '',
    CompanyID integer
);

CREATE TABLE IF NOT EXISTS Attachment (
    AttachmentID serial PRIMARY KEY,
    AttachmentFileName text NOT NULL DEFAULT '',
    AttachmentTypeID integer,
    AttachmentForeignID integer
);

CREATE TABLE IF NOT EXISTS License (
    LicenseID serial PRIMARY KEY,
    LicenseFieldName text NOT NULL DEFAULT '',
    LicenseFieldValue text NOT NULL DEFAULT ''
);
