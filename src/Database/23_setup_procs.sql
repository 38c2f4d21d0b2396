-- Procedures of the set-up lookups. "" is no filter; names match as SQL Server compares them (case aside);
-- a ...ByID procedure given 0 returns every row.

-- Company types
CREATE OR REPLACE FUNCTION sprocSELECTCompanyType(companytypename varchar, companytypeshow boolean)
RETURNS TABLE("CompanyTypeID" integer, "CompanyTypeName" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT t.CompanyTypeID, t.CompanyTypeName FROM CompanyType t
    WHERE (companytypename = '' OR lower(t.CompanyTypeName) = lower(companytypename)) AND t.CompanyTypeShow = companytypeshow
    ORDER BY t.CompanyTypeName;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTCompanyTypeByID(companytypeid integer)
RETURNS TABLE("CompanyTypeID" integer, "CompanyTypeName" varchar, "CompanyTypeShow" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT t.CompanyTypeID, t.CompanyTypeName, t.CompanyTypeShow FROM CompanyType t
    WHERE companytypeid = 0 OR t.CompanyTypeID = companytypeid ORDER BY t.CompanyTypeName;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTCompanyType(companytypename varchar, companytypeshow boolean)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO CompanyType (CompanyTypeName, CompanyTypeShow) VALUES (companytypename, companytypeshow);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATECompanyType(companytypeid integer, companytypename varchar, companytypeshow boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE CompanyType t SET CompanyTypeName = companytypename, CompanyTypeShow = companytypeshow
    WHERE t.CompanyTypeID = companytypeid;
END $$;

-- Salutations
CREATE OR REPLACE FUNCTION sprocSELECTSalutation(salutationname varchar)
RETURNS TABLE("SalutationID" integer, "SalutationName" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.SalutationID, s.SalutationName FROM Salutation s
    WHERE salutationname = '' OR lower(s.SalutationName) = lower(salutationname) ORDER BY s.SalutationID;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTSalutationByID(salutationid integer)
RETURNS TABLE("SalutationID" integer, "SalutationName" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.SalutationID, s.SalutationName FROM Salutation s
    WHERE salutationid = 0 OR s.SalutationID = salutationid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTSalutation(salutationname varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Salutation (SalutationName) VALUES (salutationname);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATESalutation(salutationid integer, salutationname varchar)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Salutation s SET SalutationName = salutationname WHERE s.SalutationID = salutationid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETESalutation(salutationid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM Salutation s WHERE s.SalutationID = salutationid;
END $$;

-- Departments (code and name filters match the start of the text)
CREATE OR REPLACE FUNCTION sprocSELECTDepartment(departmentcode varchar, departmentname varchar)
RETURNS TABLE("DepartmentID" integer, "DepartmentCode" varchar, "DepartmentName" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT d.DepartmentID, d.DepartmentCode, d.DepartmentName FROM Department d
    WHERE d.DepartmentCode ILIKE departmentcode || '%' AND d.DepartmentName ILIKE departmentname || '%'
    ORDER BY d.DepartmentCode;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTDepartmentByID(departmentid integer)
RETURNS TABLE("DepartmentID" integer, "DepartmentCode" varchar, "DepartmentName" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT d.DepartmentID, d.DepartmentCode, d.DepartmentName FROM Department d
    WHERE departmentid = 0 OR d.DepartmentID = departmentid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTDepartment(departmentcode varchar, departmentname varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Department (DepartmentCode, DepartmentName) VALUES (departmentcode, departmentname);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEDepartment(departmentid integer, departmentcode varchar, departmentname varchar)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Department d SET DepartmentCode = departmentcode, DepartmentName = departmentname
    WHERE d.DepartmentID = departmentid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEDepartment(departmentid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM Department d WHERE d.DepartmentID = departmentid;
END $$;

-- Privileges
CREATE OR REPLACE FUNCTION sprocSELECTPrivilegeByLevelByDesc(privilegelevel integer, privilegedescription varchar)
RETURNS TABLE("PrivilegeID" integer, "PrivilegeLevel" integer, "PrivilegeDescription" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT p.PrivilegeID, p.PrivilegeLevel, p.PrivilegeDescription FROM Privilege p
    WHERE p.PrivilegeLevel = privilegelevel AND lower(p.PrivilegeDescription) = lower(privilegedescription);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTPrivilegeByID(privilegeid integer)
RETURNS TABLE("PrivilegeID" integer, "PrivilegeLevel" integer, "PrivilegeDescription" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT p.PrivilegeID, p.PrivilegeLevel, p.PrivilegeDescription FROM Privilege p
    WHERE privilegeid = 0 OR p.PrivilegeID = privilegeid ORDER BY p.PrivilegeLevel;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTPrivilege(privilegelevel integer, privilegedescription varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Privilege (PrivilegeLevel, PrivilegeDescription) VALUES (privilegelevel, privilegedescription);
END $$;

-- Users (the list: the user name matches whole, the privilege by its description)
CREATE OR REPLACE FUNCTION sprocSELECTUsers(username varchar, privilegedescription varchar, isactive boolean)
RETURNS TABLE("UserID" integer, "Username" varchar, "PrivilegeLevel" integer, "PrivilegeDescription" varchar,
              "UserPassword" varchar, "UserIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT u.UserID, u.Username, coalesce(p.PrivilegeLevel, 0), coalesce(p.PrivilegeDescription, ''),
        u.UserPassword, u.UserIsActive
    FROM Users u LEFT JOIN Privilege p ON p.PrivilegeID = u.PrivilegeID
    WHERE (username = '' OR lower(u.Username) = lower(username))
      AND (privilegedescription = '' OR lower(p.PrivilegeDescription) = lower(privilegedescription))
      AND u.UserIsActive = isactive
    ORDER BY u.Username;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTUsersByID(userid integer)
RETURNS TABLE("UserID" integer, "Username" varchar, "UserPassword" varchar, "PrivilegeID" integer,
              "UserIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT u.UserID, u.Username, u.UserPassword, u.PrivilegeID, u.UserIsActive FROM Users u
    WHERE userid = 0 OR u.UserID = userid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTUsers(username varchar, userpassword varchar, privilegeid integer, userisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Users (Username, UserPassword, PrivilegeID, UserIsActive)
    VALUES (username, userpassword, privilegeid, userisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEUsers(userid integer, username varchar, userpassword varchar, privilegeid integer,
                                            userisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Users u SET Username = username, UserPassword = userpassword, PrivilegeID = privilegeid,
        UserIsActive = userisactive
    WHERE u.UserID = userid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEUsers(userid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM Users u WHERE u.UserID = userid;
END $$;

-- Attachment types (the filter matches the start of the description)
CREATE OR REPLACE FUNCTION sprocSELECTAttachmentType(attachmenttypedescription varchar)
RETURNS TABLE("AttachmentTypeID" integer, "AttachmentTypeDescription" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT a.AttachmentTypeID, a.AttachmentTypeDescription FROM AttachmentType a
    WHERE a.AttachmentTypeDescription ILIKE attachmenttypedescription || '%' ORDER BY a.AttachmentTypeDescription;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTAttachmentTypeByID(attachmenttypeid integer)
RETURNS TABLE("AttachmentTypeID" integer, "AttachmentTypeDescription" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT a.AttachmentTypeID, a.AttachmentTypeDescription FROM AttachmentType a
    WHERE attachmenttypeid = 0 OR a.AttachmentTypeID = attachmenttypeid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTAttachmentType(attachmenttypedescription varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO AttachmentType (AttachmentTypeDescription) VALUES (attachmenttypedescription);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEAttachmentType(attachmenttypeid integer, attachmenttypedescription varchar)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE AttachmentType a SET AttachmentTypeDescription = attachmenttypedescription
    WHERE a.AttachmentTypeID = attachmenttypeid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEAttachmentType(attachmenttypeid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM AttachmentType a WHERE a.AttachmentTypeID = attachmenttypeid;
END $$;

-- Defaults
CREATE OR REPLACE FUNCTION sprocSELECTDefault()
RETURNS TABLE("DefaultID" integer, "DefaultName" varchar, "DefaultValue" varchar) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT d.DefaultID, d.DefaultName, d.DefaultValue FROM Defaults d ORDER BY d.DefaultName;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTDefaultByID(defaultid integer)
RETURNS TABLE("DefaultID" integer, "DefaultName" varchar, "DefaultValue" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT d.DefaultID, d.DefaultName, d.DefaultValue FROM Defaults d
    WHERE defaultid = 0 OR d.DefaultID = defaultid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTDefault(defaultname varchar, defaultvalue varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Defaults (DefaultName, DefaultValue) VALUES (defaultname, defaultvalue);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEDefault(defaultid integer, defaultname varchar, defaultvalue varchar)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE Defaults d SET DefaultName = defaultname, DefaultValue = defaultvalue WHERE d.DefaultID = defaultid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEDefault(defaultid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM Defaults d WHERE d.DefaultID = defaultid;
END $$;

-- Configuration list (replaces 20_core_procs.sql's one-filter form): frmConfigurationView filters by
-- key, value and PC, the other callers by a key alone; each filter matches the start of its column,
-- the very key first.
DROP FUNCTION IF EXISTS sprocSELECTConfiguration(varchar);
CREATE OR REPLACE FUNCTION sprocSELECTConfiguration(name varchar, value varchar, pc varchar)
RETURNS TABLE("ConfigurationName" varchar, "ConfigurationValue" text, "ConfigurationPC" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT c.ConfigurationName, c.ConfigurationValue, c.ConfigurationPC FROM Configuration c
    WHERE c.ConfigurationName ILIKE name || '%' AND c.ConfigurationValue ILIKE value || '%' AND c.ConfigurationPC ILIKE pc || '%'
    ORDER BY lower(c.ConfigurationName) <> lower(name), c.ConfigurationName;
END $$;
