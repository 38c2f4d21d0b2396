-- Quotes, their sections, items and follow-ups; the item catalogue with lead times and warranties;
-- stages, payments, referrals, statuses and the user-to-employee-contact link.
-- Stages are seeded by the program itself (mdlStartUp.LoadProgramDefaults).

CREATE TABLE IF NOT EXISTS Stage (
    StageID serial PRIMARY KEY,
    StageDescription varchar(100) NOT NULL DEFAULT '',
    StageIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS Payment (
    PaymentID serial PRIMARY KEY,
    PaymentDescription varchar(100) NOT NULL DEFAULT '',
    PaymentIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS Referral (
    ReferralID serial PRIMARY KEY,
    ReferralDescription varchar(100) NOT NULL DEFAULT '',
    ReferralIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS LeadTime (
    LeadTimeID serial PRIMARY KEY,
    LeadTimeDescription varchar(100) NOT NULL DEFAULT '',
    LeadTimeIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS Warranty (
    WarrantyID serial PRIMARY KEY,
    WarrantyDescription varchar(100) NOT NULL DEFAULT '',
    WarrantyIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS Status (
    StatusID serial PRIMARY KEY,
    StatusName varchar(100) NOT NULL DEFAULT '');

-- Links a login (Users.UserID) to the employee's contact (Contact.ContactID).
CREATE TABLE IF NOT EXISTS UserContact (
    UserContactID serial PRIMARY KEY,
    UserID integer NOT NULL,
    ContactID integer NOT NULL);

-- CompanyID is the supplier (Company.CompanyID).
CREATE TABLE IF NOT EXISTS Item (
    ItemID serial PRIMARY KEY,
    ItemCode varchar(50) NOT NULL DEFAULT '',
    ItemDescription varchar(500) NOT NULL DEFAULT '',
    ItemPrice numeric(18,4) NOT NULL DEFAULT 0,
    ItemNote text NOT NULL DEFAULT '',
    LeadTimeID integer,
    WarrantyID integer,
    CompanyID integer,
    ItemIsTaxable boolean NOT NULL DEFAULT true,
    ItemIsActive boolean NOT NULL DEFAULT true);

CREATE TABLE IF NOT EXISTS Quote (
    QuoteID serial PRIMARY KEY,
    QuoteNo varchar(50) NOT NULL DEFAULT '',
    QuoteDescription varchar(500) NOT NULL DEFAULT '',
    QuoteDateTime timestamp NOT NULL,
    QuoteMessage text NOT NULL DEFAULT '',
    QuoteColourLetterHead boolean NOT NULL DEFAULT true,
    QuotePrintTermsConditions boolean NOT NULL DEFAULT true,
    QuoteIsVerbal boolean NOT NULL DEFAULT false,
    QuoteGST numeric(18,2) NOT NULL DEFAULT 0,
    QuoteFreight numeric(18,2) NOT NULL DEFAULT 0,
    StageID integer,
    QuoteProfIndemnity text NOT NULL DEFAULT '',
    QuoteCurrencyVariation text NOT NULL DEFAULT '',
    TradingNameID integer,
    PaymentID integer,
    ReferralID integer,
    QuoteLostTo varchar(200) NOT NULL DEFAULT '',
    CustomerCompanyID integer,
    CustomerContactID integer,
    EmployeeContactID integer,
    QuoteIsActive boolean NOT NULL DEFAULT true);

-- A section belongs to a quote only through its items (QuoteItem.QuoteSectionID).
CREATE TABLE IF NOT EXISTS QuoteSection (
    QuoteSectionID serial PRIMARY KEY,
    QuoteSectionCode varchar(20) NOT NULL DEFAULT '',
    QuoteSectionDesc varchar(500) NOT NULL DEFAULT '',
    QuoteSectionSubTotal numeric(18,2) NOT NULL DEFAULT 0);

CREATE TABLE IF NOT EXISTS QuoteItem (
    QuoteItemID serial PRIMARY KEY,
    QuoteID integer NOT NULL REFERENCES Quote,
    QuoteSectionID integer,
    ItemID integer,
    LeadTimeID integer,
    QuoteItemDescription varchar(500) NOT NULL DEFAULT '',
    QuoteItemPrice numeric(18,2) NOT NULL DEFAULT 0,
    QuoteItemQty integer NOT NULL DEFAULT 1);

-- Date and time arrive as the client's culture-formatted strings.
CREATE TABLE IF NOT EXISTS QuoteFollowup (
    QuoteFollowupID serial PRIMARY KEY,
    QuoteID integer NOT NULL REFERENCES Quote,
    QuoteFollowupDate varchar(20) NOT NULL DEFAULT '',
    QuoteFollowupTime varchar(20) NOT NULL DEFAULT '',
    QuoteFollowupNote text NOT NULL DEFAULT '',
    QuoteFollowupPerson varchar(50) NOT NULL DEFAULT '');

-- The quote form selects PaymentID 1 and ReferralID 1 as its defaults.
INSERT INTO Payment (PaymentDescription) SELECT '30 Days' WHERE NOT EXISTS (SELECT 1 FROM Payment);
INSERT INTO Referral (ReferralDescription) SELECT 'Direct' WHERE NOT EXISTS (SELECT 1 FROM Referral);
