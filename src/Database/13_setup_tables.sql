-- Set-up lookups (company types, salutations, departments, privileges, users, attachment types, defaults).
-- Company types, salutations and the Administrator privilege are inserted by mdlStartup.LoadProgramDefaults.
CREATE TABLE IF NOT EXISTS CompanyType (
    CompanyTypeID serial PRIMARY KEY,
    CompanyTypeName varchar(50) NOT NULL DEFAULT '',
    CompanyTypeShow boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS Salutation (
    SalutationID serial PRIMARY KEY,
    SalutationName varchar(20) NOT NULL DEFAULT '');

CREATE TABLE IF NOT EXISTS Department (
    DepartmentID serial PRIMARY KEY,
    DepartmentCode varchar(20) NOT NULL DEFAULT '',
    DepartmentName varchar(100) NOT NULL DEFAULT '');

CREATE TABLE IF NOT EXISTS Privilege (
    PrivilegeID serial PRIMARY KEY,
    PrivilegeLevel integer NOT NULL DEFAULT 0,
    PrivilegeDescription varchar(100) NOT NULL DEFAULT '');

-- UserPassword mirrors the user's Login row, which frmUserEdit keeps in step.
CREATE TABLE IF NOT EXISTS Users (
    UserID serial PRIMARY KEY,
    Username varchar(50) NOT NULL DEFAULT '',
    UserPassword varchar(50) NOT NULL DEFAULT '',
    PrivilegeID integer,
    UserIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS AttachmentType (
    AttachmentTypeID serial PRIMARY KEY,
    AttachmentTypeDescription varchar(100) NOT NULL DEFAULT '');

CREATE TABLE IF NOT EXISTS Defaults (
    DefaultID serial PRIMARY KEY,
    DefaultName varchar(50) NOT NULL DEFAULT '',
    DefaultValue varchar(255) NOT NULL DEFAULT '');

-- The user of the seeded Administrator login. PrivilegeID 1 is the first privilege inserted,
-- the Administrator one that LoadProgramDefaults adds at the first start.
INSERT INTO Users (Username, UserPassword, PrivilegeID)
SELECT 'Administrator', 'admin', 1 WHERE NOT EXISTS (SELECT 1 FROM Users WHERE Username = 'Administrator');
