-- The site's database: its tables and the rows the editor needs to open and work.
-- The start and test commands load this file into a fresh MariaDB server.
DROP DATABASE IF EXISTS privaccounts;
CREATE DATABASE privaccounts CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'webapp'@'127.0.0.1' IDENTIFIED BY 'webapp-local';
GRANT ALL PRIVILEGES ON privaccounts.* TO 'webapp'@'127.0.0.1';
USE privaccounts;

CREATE TABLE Users (
    UserID VARCHAR(100) PRIMARY KEY,
    FirstName VARCHAR(50) NOT NULL,
    Surname VARCHAR(50) NOT NULL
);

CREATE TABLE SecurityAdminRoles (
    UserID VARCHAR(100) NOT NULL,
    RoleName VARCHAR(100) NOT NULL,
    PRIMARY KEY (UserID, RoleName)
);

-- One row.
CREATE TABLE SystemSettings (
    HidePrivAccountPasswords BOOL NOT NULL,
    PassiveNode BOOL NOT NULL
);

CREATE TABLE AccountTypes (
    AccountTypeID INT AUTO_INCREMENT PRIMARY KEY,
    AccountType VARCHAR(50) NOT NULL,
    ImageFileName VARCHAR(100) NOT NULL
);

-- SiteID 0 is the built-in "Internal" site, which has no row.
CREATE TABLE SiteLocations (
    SiteID INT AUTO_INCREMENT PRIMARY KEY,
    SiteLocation VARCHAR(100) NOT NULL
);

-- LDAP false means the directory is reached over SSL on port 636.
CREATE TABLE ADDomains (
    NetBIOSName VARCHAR(50) PRIMARY KEY,
    FQDN VARCHAR(255) NOT NULL,
    ADDomainLDAP VARCHAR(255) NOT NULL,
    LDAP BOOL NOT NULL
);

CREATE TABLE Passwords (
    PasswordID INT AUTO_INCREMENT PRIMARY KEY,
    TreePath VARCHAR(255) NOT NULL,
    Title VARCHAR(100) NOT NULL,
    UserName VARCHAR(100) NOT NULL,
    Description VARCHAR(255) NOT NULL,
    AccountTypeID INT NULL,
    ResetEnabled BOOL NOT NULL
);

-- AccountType holds the type's name. PasswordID 0 means not linked.
CREATE TABLE PrivilegedAccounts (
    PrivilegedAccountID INT AUTO_INCREMENT PRIMARY KEY,
    Description VARCHAR(200) NOT NULL,
    UserName VARCHAR(100) NOT NULL,
    Password VARCHAR(255) NOT NULL DEFAULT '',
    AccountType VARCHAR(50) NOT NULL DEFAULT '',
    PasswordID INT NOT NULL DEFAULT 0,
    SiteID INT NOT NULL DEFAULT 0,
    KeyType VARCHAR(20) NOT NULL DEFAULT 'OpenSSH',
    PassPhrase VARCHAR(255) NOT NULL DEFAULT '',
    PrivateKey TEXT NOT NULL,
    EnablePassword VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE Auditing (
    AuditID INT AUTO_INCREMENT PRIMARY KEY,
    UserID VARCHAR(100) NULL,
    ActivityDate DATETIME NOT NULL,
    Activity VARCHAR(100) NOT NULL,
    Description TEXT NOT NULL,
    PasswordListID INT NOT NULL,
    PasswordID INT NOT NULL
);

CREATE TABLE ErrorConsole (
    ErrorID INT AUTO_INCREMENT PRIMARY KEY,
    UserID VARCHAR(100) NULL,
    ErrorDate DATETIME NOT NULL,
    ErrorType VARCHAR(100) NOT NULL,
    Details TEXT NOT NULL,
    Severity VARCHAR(20) NOT NULL
);

INSERT INTO Users VALUES ('jadmin', 'Jane', 'Admin');
INSERT INTO SecurityAdminRoles VALUES ('jadmin', 'PS Privileged Account Credentials');
INSERT INTO SystemSettings VALUES (FALSE, FALSE);

INSERT INTO AccountTypes (AccountType, ImageFileName) VALUES
    ('Active Directory', 'active-directory.png'),
    ('Cisco IOS', 'cisco.png'),
    ('Linux', 'linux.png'),
    ('Windows', 'windows.png');

INSERT INTO SiteLocations (SiteLocation) VALUES ('London'), ('Sydney');

-- FQDN localhost:3268: the local directory server's Global Catalog port, which accepts a search
-- from the empty base that Mono's DirectoryEntry uses.
INSERT INTO ADDomains VALUES ('CORP', 'localhost:3268', 'DC=corp,DC=example,DC=com', TRUE);

INSERT INTO Passwords (TreePath, Title, UserName, Description, AccountTypeID, ResetEnabled) VALUES
    ('\\Infrastructure\\Domain', 'Domain discovery', 'corp\\jsmith', 'Discovery account', 1, TRUE),
    ('\\Infrastructure\\Domain', 'Domain discovery (old)', 'corp\\jsmith', 'Not enabled for reset', 1, FALSE),
    ('\\Infrastructure\\Servers', 'Linux root', 'root', 'Web servers', NULL, TRUE);

INSERT INTO PrivilegedAccounts (Description, UserName, Password, AccountType, PasswordID, SiteID, KeyType, PassPhrase, PrivateKey, EnablePassword) VALUES
    ('Domain discovery account', 'corp\\jsmith', 'Winter-2026!x', 'Active Directory', 0, 0, 'OpenSSH', '', '', ''),
    ('Core switch', 'netadmin', 'Sw1tch-pass', 'Cisco IOS', 0, 1, 'OpenSSH', '', '', 'En4ble-pass'),
    ('Web server root key', 'root', '', 'Linux', 3, 2, 'Putty', 'key-phrase', '-----BEGIN OPENSSH PRIVATE KEY-----\nb3BlbnNzaC1rZXktdjEAAAAABG5vbmUAAAAEbm9uZQAAAAAAAAABAAAAMwAAAAtzc2gtZW\n-----END OPENSSH PRIVATE KEY-----', '');
