-- Stored procedures of the core tables, one function each, named and with parameters as the program calls them.

CREATE OR REPLACE FUNCTION sprocINSERTErrorLogging(ErrorDescription text, ErrorDateTime timestamp, UserID integer)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO ErrorLogging (ErrorDescription, ErrorDateTime, UserID) VALUES ($1, $2, $3);
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTConfiguration(Name varchar, Value text)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Configuration (ConfigurationName, ConfigurationValue) VALUES ($1, $2);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEConfiguration(Name varchar, Value text)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE Configuration SET ConfigurationValue = $2 WHERE lower(ConfigurationName) = lower($1);
END $$;

-- "" lists every setting; a name lists the settings starting with it, that very name first.
CREATE OR REPLACE FUNCTION sprocSELECTConfiguration(Name varchar)
RETURNS TABLE("ConfigurationName" varchar, "ConfigurationValue" text, "ConfigurationPC" varchar) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT c.ConfigurationName, c.ConfigurationValue, c.ConfigurationPC FROM Configuration c
        WHERE c.ConfigurationName ILIKE $1 || '%'
        ORDER BY lower(c.ConfigurationName) <> lower($1), c.ConfigurationName;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTCountry(Code varchar, Country varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Country (CountryCode, CountryName) VALUES ($1, $2);
END $$;

-- "" means no filter; otherwise the code and the name match as SQL Server compares them (case aside).
CREATE OR REPLACE FUNCTION sprocSELECTCountry(Code varchar, Country varchar)
RETURNS TABLE("CountryID" integer, "CountryCode" varchar, "CountryName" varchar) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT c.CountryID, c.CountryCode, c.CountryName FROM Country c
        WHERE ($1 = '' OR lower(c.CountryCode) = lower($1)) AND ($2 = '' OR lower(c.CountryName) = lower($2))
        ORDER BY c.CountryName;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTLogin(Username varchar, Password varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO Login (LoginUsername, LoginPassword) VALUES ($1, $2);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATELogin(Username varchar, Password varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE Login SET LoginPassword = $2 WHERE lower(LoginUsername) = lower($1);
END $$;

CREATE OR REPLACE FUNCTION sprocDELETELogin(Username varchar, Password varchar)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM Login WHERE lower(LoginUsername) = lower($1);
END $$;

-- One row for a user name (any case) with its exact password; none otherwise.
CREATE OR REPLACE FUNCTION sprocSELECTLogin(Username varchar, Password varchar)
RETURNS TABLE("LoginID" integer, "LoginUsername" varchar, "UserID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT l.LoginID, l.LoginUsername, l.UserID FROM Login l
        WHERE lower(l.LoginUsername) = lower($1) AND l.LoginPassword = $2;
END $$;
