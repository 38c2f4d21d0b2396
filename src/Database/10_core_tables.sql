-- Core tables: error log, configuration settings, countries, logins (PostgreSQL, served through stubs/SqlServer).

CREATE TABLE IF NOT EXISTS ErrorLogging (
    ErrorLoggingID serial PRIMARY KEY,
    ErrorDescription text NOT NULL DEFAULT '',
    ErrorDateTime timestamp NOT NULL DEFAULT now(),
    UserID integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS Configuration (
    ConfigurationName varchar(100) PRIMARY KEY,
    ConfigurationValue text NOT NULL DEFAULT '',
    ConfigurationPC varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS Country (
    CountryID serial PRIMARY KEY,
    CountryCode varchar(10) NOT NULL DEFAULT '',
    CountryName varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS Login (
    LoginID serial PRIMARY KEY,
    LoginUsername varchar(50) NOT NULL UNIQUE,
    LoginPassword varchar(50) NOT NULL DEFAULT '',
    UserID integer NOT NULL DEFAULT 0
);

-- Settings the quote, report and e-mail jobs read (GST in percent; PDFs go to a folder of this machine;
-- the e-mails' HTML template ships beside the program, which runs in its own folder).
INSERT INTO Configuration (ConfigurationName, ConfigurationValue) VALUES
    ('GST', '10'), ('Freight', '0'), ('Report PDF Path', '/tmp/ValtatiaQuote/Reports'),
    ('Email Signature', 'EmailSignature.htm')
ON CONFLICT DO NOTHING;

-- The login a new database is entered with (README): Administrator / admin, user 1.
INSERT INTO Login (LoginUsername, LoginPassword, UserID) VALUES ('Administrator', 'admin', 1)
ON CONFLICT DO NOTHING;
