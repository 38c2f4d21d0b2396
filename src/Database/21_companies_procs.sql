-- Stored procedures of the companies side, one function per procedure the program calls.
-- Parameters are named as the program's @-parameters; columns come back in the order the forms read them.
-- Name filters: '' means no filter; a name looked up to see whether it exists matches exactly.

-- Company ------------------------------------------------------------------------------------------------

CREATE OR REPLACE FUNCTION sprocSELECTCompany(code text, company text, companytypename text, isactive boolean, companytypeshow boolean)
RETURNS TABLE("CompanyID" integer, "CompanyCode" text, "CompanyName" text, "CompanyABN" text, "CompanyIsActive" boolean,
              "CompanyTypeName" text, "CompanyNote" text, "CompanyTypeID" integer, "CompanyWebsite" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    -- Code and name match from their start; when some rows match them exactly, only those come back,
    -- so a company just saved is found again as one row.
    RETURN QUERY
    SELECT q.companyid, q.companycode, q.companyname, q.companyabn, q.companyisactive, q.tn, q.companynote, q.companytypeid, q.companywebsite
    FROM (SELECT i.*, bool_or(i.ex) OVER () AS anyex
          FROM (SELECT c.*, coalesce(t.companytypename::text, '') AS tn,
                       (code = '' OR c.companycode = code) AND (company = '' OR c.companyname = company) AS ex
                FROM Company c LEFT JOIN CompanyType t ON t.companytypeid = c.companytypeid
                WHERE c.companycode ILIKE code || '%' AND c.companyname ILIKE company || '%'
                  AND (companytypename = '' OR t.companytypename = companytypename)
                  AND c.companyisactive = isactive AND coalesce(t.companytypeshow, true) = companytypeshow) i) q
    WHERE q.ex OR NOT q.anyex
    ORDER BY q.companyname;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTCompanyByID(companyid integer)
RETURNS TABLE("CompanyID" integer, "CompanyCode" text, "CompanyName" text, "CompanyABN" text, "CompanyIsActive" boolean,
              "CompanyTypeName" text, "CompanyNote" text, "CompanyTypeID" integer, "CompanyWebsite" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT c.companyid, c.companycode, c.companyname, c.companyabn, c.companyisactive, coalesce(t.companytypename::text, ''),
           c.companynote, c.companytypeid, c.companywebsite
    FROM Company c LEFT JOIN CompanyType t ON t.companytypeid = c.companytypeid
    WHERE c.companyid = companyid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTCompany(code text, company text, abn text, isactive boolean, note text, companytypeid integer, website text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO Company (CompanyCode, CompanyName, CompanyABN, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite)
    VALUES (coalesce(code, ''), coalesce(company, ''), coalesce(abn, ''), coalesce(isactive, true), coalesce(note, ''),
            nullif(companytypeid, 0), coalesce(website, ''));
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATECompany(companyid integer, code text, company text, abn text, isactive boolean, note text, companytypeid integer, website text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Company c SET CompanyCode = coalesce(code, ''), CompanyName = coalesce(company, ''), CompanyABN = coalesce(abn, ''),
           CompanyIsActive = coalesce(isactive, true), CompanyNote = coalesce(note, ''), CompanyTypeID = nullif(companytypeid, 0),
           CompanyWebsite = coalesce(website, '')
    WHERE c.companyid = companyid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETECompany(code text, company text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM Company c WHERE c.companycode = code AND c.companyname = company;
END $$;

-- Contact ------------------------------------------------------------------------------------------------

CREATE OR REPLACE FUNCTION sprocSELECTContactByCompanyID(companyid integer)
RETURNS TABLE("ContactID" integer, "CompanyID" integer, "SalutationID" integer, "ContactFirstName" text, "ContactLastName" text,
              "ContactCode" text, "ContactPosition" text, "ContactPhone1" text, "ContactPhone2" text, "ContactMobile" text,
              "ContactFax" text, "ContactEmail" text, "ContactNote" text, "DepartmentID" integer, "ContactIsActive" boolean,
              "SalutationName" text, "DepartmentName" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT k.contactid, coalesce(k.companyid, 0), coalesce(k.salutationid, 0), k.contactfirstname, k.contactlastname, k.contactcode,
           k.contactposition, k.contactphone1, k.contactphone2, k.contactmobile, k.contactfax, k.contactemail, k.contactnote,
           coalesce(k.departmentid, 0), k.contactisactive, coalesce(s.salutationname::text, ''), coalesce(d.departmentname::text, '')
    FROM Contact k LEFT JOIN Salutation s ON s.salutationid = k.salutationid LEFT JOIN Department d ON d.departmentid = k.departmentid
    WHERE k.companyid = companyid
    ORDER BY k.contactfirstname, k.contactlastname;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTContactByContactID(contactid integer)
RETURNS TABLE("ContactID" integer, "CompanyID" integer, "SalutationID" integer, "ContactFirstName" text, "ContactLastName" text,
              "ContactCode" text, "ContactPosition" text, "ContactPhone1" text, "ContactPhone2" text, "ContactMobile" text,
              "ContactFax" text, "ContactEmail" text, "ContactNote" text, "DepartmentID" integer, "ContactIsActive" boolean,
              "SalutationName" text, "DepartmentName" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT k.contactid, coalesce(k.companyid, 0), coalesce(k.salutationid, 0), k.contactfirstname, k.contactlastname, k.contactcode,
           k.contactposition, k.contactphone1, k.contactphone2, k.contactmobile, k.contactfax, k.contactemail, k.contactnote,
           coalesce(k.departmentid, 0), k.contactisactive, coalesce(s.salutationname::text, ''), coalesce(d.departmentname::text, '')
    FROM Contact k LEFT JOIN Salutation s ON s.salutationid = k.salutationid LEFT JOIN Department d ON d.departmentid = k.departmentid
    WHERE k.contactid = contactid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTvwCompanyInfoContacts(companyid integer, isactive boolean)
RETURNS TABLE("ContactID" integer, "ContactCode" text, "ContactPosition" text, "SalutationName" text, "ContactFirstName" text,
              "ContactLastName" text, "ContactPhone1" text, "ContactPhone2" text, "ContactMobile" text, "ContactFax" text,
              "ContactEmail" text, "ContactNote" text, "CompanyID" integer)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT k.contactid, k.contactcode, k.contactposition, coalesce(s.salutationname::text, ''), k.contactfirstname, k.contactlastname,
           k.contactphone1, k.contactphone2, k.contactmobile, k.contactfax, k.contactemail, k.contactnote, k.companyid
    FROM Contact k LEFT JOIN Salutation s ON s.salutationid = k.salutationid
    WHERE k.companyid = companyid AND k.contactisactive = isactive
    ORDER BY k.contactfirstname, k.contactlastname;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTContact(companyid integer, salutationid integer, contactfirstname text, contactlastname text,
    contactcode text, contactposition text, contactphone1 text, contactphone2 text, contactmobile text, contactfax text,
    contactemail text, contactnote text, departmentid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO Contact (CompanyID, SalutationID, ContactFirstName, ContactLastName, ContactCode, ContactPosition, ContactPhone1,
                         ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, DepartmentID)
    VALUES (companyid, nullif(salutationid, 0), coalesce(contactfirstname, ''), coalesce(contactlastname, ''), coalesce(contactcode, ''),
            coalesce(contactposition, ''), coalesce(contactphone1, ''), coalesce(contactphone2, ''), coalesce(contactmobile, ''),
            coalesce(contactfax, ''), coalesce(contactemail, ''), coalesce(contactnote, ''), nullif(departmentid, 0));
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEContact(contactid integer, companyid integer, salutationid integer, contactfirstname text,
    contactlastname text, contactcode text, contactposition text, contactphone1 text, contactphone2 text, contactmobile text,
    contactfax text, contactemail text, contactnote text, departmentid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Contact k SET CompanyID = companyid, SalutationID = nullif(salutationid, 0), ContactFirstName = coalesce(contactfirstname, ''),
           ContactLastName = coalesce(contactlastname, ''), ContactCode = coalesce(contactcode, ''),
           ContactPosition = coalesce(contactposition, ''), ContactPhone1 = coalesce(contactphone1, ''),
           ContactPhone2 = coalesce(contactphone2, ''), ContactMobile = coalesce(contactmobile, ''), ContactFax = coalesce(contactfax, ''),
           ContactEmail = coalesce(contactemail, ''), ContactNote = coalesce(contactnote, ''), DepartmentID = nullif(departmentid, 0)
    WHERE k.contactid = contactid;
END $$;

-- Address and its lookups ---------------------------------------------------------------------------------

CREATE OR REPLACE FUNCTION sprocSELECTAddress(companyid integer)
RETURNS TABLE("AddressID" integer, "AddressTypeName" text, "AddressLine1" text, "AddressLine2" text, "SuburbName" text,
              "PostcodeNumber" text, "StateName" text, "CountryName" text, "AddressTypeID" integer)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT a.addressid, coalesce(t.addresstypename, ''), a.addressline1, a.addressline2, coalesce(s.suburbname, ''),
           coalesce(p.postcodenumber, ''), coalesce(st.statename, ''), coalesce(cn.countryname::text, ''), coalesce(a.addresstypeid, 0)
    FROM Address a LEFT JOIN AddressType t ON t.addresstypeid = a.addresstypeid LEFT JOIN Suburb s ON s.suburbid = a.suburbid
         LEFT JOIN Postcode p ON p.postcodeid = a.postcodeid LEFT JOIN State st ON st.stateid = a.stateid
         LEFT JOIN Country cn ON cn.countryid = a.countryid
    WHERE a.companyid = companyid
    ORDER BY a.addressid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTAddressByID(addressid integer)
RETURNS TABLE("AddressID" integer, "AddressLine1" text, "AddressLine2" text, "AddressTypeID" integer, "SuburbID" integer,
              "StateID" integer, "PostcodeID" integer, "CountryID" integer, "CompanyID" integer)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY
    SELECT a.addressid, a.addressline1, a.addressline2, a.addresstypeid, a.suburbid, a.stateid, a.postcodeid, a.countryid, a.companyid
    FROM Address a WHERE a.addressid = addressid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTAddress(addressline1 text, addressline2 text, addresstypeid integer, suburbid integer,
    stateid integer, postcodeid integer, countryid integer, companyid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO Address (AddressLine1, AddressLine2, AddressTypeID, SuburbID, StateID, PostcodeID, CountryID, CompanyID)
    VALUES (coalesce(addressline1, ''), coalesce(addressline2, ''), nullif(addresstypeid, 0), nullif(suburbid, 0), nullif(stateid, 0),
            nullif(postcodeid, 0), nullif(countryid, 0), companyid);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEAddress(addressid integer, addressline1 text, addressline2 text, addresstypeid integer,
    suburbid integer, stateid integer, postcodeid integer, countryid integer, companyid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Address a SET AddressLine1 = coalesce(addressline1, ''), AddressLine2 = coalesce(addressline2, ''),
           AddressTypeID = nullif(addresstypeid, 0), SuburbID = nullif(suburbid, 0), StateID = nullif(stateid, 0),
           PostcodeID = nullif(postcodeid, 0), CountryID = nullif(countryid, 0), CompanyID = companyid
    WHERE a.addressid = addressid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEAddress(addressid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM Address a WHERE a.addressid = addressid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTAddressType(addresstypename text)
RETURNS TABLE("AddressTypeID" integer, "AddressTypeName" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT t.addresstypeid, t.addresstypename FROM AddressType t
    WHERE addresstypename = '' OR t.addresstypename = addresstypename ORDER BY t.addresstypename;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTAddressType(addresstypename text, addresstypeisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO AddressType (AddressTypeName, AddressTypeIsActive) VALUES (addresstypename, coalesce(addresstypeisactive, true));
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTSuburb(suburbname text)
RETURNS TABLE("SuburbID" integer, "SuburbName" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.suburbid, s.suburbname FROM Suburb s
    WHERE suburbname = '' OR s.suburbname = suburbname ORDER BY s.suburbname;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTSuburb(suburbname text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO Suburb (SuburbName) VALUES (suburbname);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTPostcode(postcodenumber text)
RETURNS TABLE("PostcodeID" integer, "PostcodeNumber" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT p.postcodeid, p.postcodenumber FROM Postcode p
    WHERE postcodenumber = '' OR p.postcodenumber = postcodenumber ORDER BY p.postcodenumber;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTPostcodeByPostCodeID(postcodeid integer)
RETURNS TABLE("PostcodeID" integer, "PostcodeNumber" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT p.postcodeid, p.postcodenumber FROM Postcode p WHERE p.postcodeid = postcodeid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTPostcode(postcodenumber text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO Postcode (PostcodeNumber) VALUES (postcodenumber);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEPostcode(postcodeid integer, postcodenumber text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Postcode p SET PostcodeNumber = postcodenumber WHERE p.postcodeid = postcodeid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTState(statename text)
RETURNS TABLE("StateID" integer, "StateName" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.stateid, s.statename FROM State s
    WHERE statename = '' OR s.statename = statename ORDER BY s.statename;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTState(statename text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO State (StateName) VALUES (statename);
END $$;

-- Trading names ------------------------------------------------------------------------------------------

CREATE OR REPLACE FUNCTION sprocSELECTTradingNames(companyid integer)
RETURNS TABLE("TradingNameID" integer, "TradingNameCode" text, "TradingNameDescription" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT n.tradingnameid, n.tradingnamecode, n.tradingnamedescription FROM TradingName n
    WHERE n.companyid = companyid ORDER BY n.tradingnameid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTTradingNamesByTradingNameID(tradingnameid integer)
RETURNS TABLE("TradingNameID" integer, "TradingNameCode" text, "TradingNameDescription" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT n.tradingnameid, n.tradingnamecode, n.tradingnamedescription FROM TradingName n
    WHERE n.tradingnameid = tradingnameid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTTradingNames(tradingnamedescription text, tradingnamecode text, companyid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO TradingName (TradingNameCode, TradingNameDescription, CompanyID)
    VALUES (coalesce(tradingnamecode, ''), coalesce(tradingnamedescription, ''), companyid);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATETradingNames(tradingnameid integer, tradingnamecode text, tradingnamedescription text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE TradingName n SET TradingNameCode = coalesce(tradingnamecode, ''), TradingNameDescription = coalesce(tradingnamedescription, '')
    WHERE n.tradingnameid = tradingnameid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETETradingNames(tradingnameid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM TradingName n WHERE n.tradingnameid = tradingnameid;
END $$;

-- Attachment ---------------------------------------------------------------------------------------------

CREATE OR REPLACE FUNCTION sprocSELECTAttachment(attachmentid integer)
RETURNS TABLE("AttachmentID" integer, "AttachmentFileName" text, "AttachmentTypeID" integer, "AttachmentForeignID" integer)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT a.attachmentid, a.attachmentfilename, a.attachmenttypeid, a.attachmentforeignid FROM Attachment a
    WHERE a.attachmentid = attachmentid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTAttachment(attachmentfilename text, attachmenttypeid integer, attachmentforeignid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO Attachment (AttachmentFileName, AttachmentTypeID, AttachmentForeignID)
    VALUES (attachmentfilename, nullif(attachmenttypeid, 0), attachmentforeignid);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEAttachment(attachmentid integer, attachmentfilename text, attachmenttypeid integer, attachmentforeignid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Attachment a SET AttachmentFileName = attachmentfilename, AttachmentTypeID = nullif(attachmenttypeid, 0),
           AttachmentForeignID = attachmentforeignid
    WHERE a.attachmentid = attachmentid;
END $$;

-- Licence rows (field name and value, both stored encoded by the program) ----------------------------------

CREATE OR REPLACE FUNCTION sprocSELECTLicense(licensefieldname text, licensefieldvalue text)
RETURNS TABLE("LicenseFieldName" text, "LicenseFieldValue" text)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT l.licensefieldname, l.licensefieldvalue FROM License l
    WHERE (licensefieldname = '' OR l.licensefieldname = licensefieldname)
      AND (licensefieldvalue = '' OR l.licensefieldvalue = licensefieldvalue)
    ORDER BY l.licenseid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTLicense(licensefieldname text, licensefieldvalue text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO License (LicenseFieldName, LicenseFieldValue) VALUES (licensefieldname, licensefieldvalue);
END $$;
