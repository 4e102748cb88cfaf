-- The tables and columns that the home page reads; created when the database file is missing.
-- BOOLEAN columns are read as Boolean, as the page compares them with True and False.
CREATE TABLE PasswordLists (
    PasswordListID INTEGER PRIMARY KEY,
    PasswordList TEXT NOT NULL,
    TreePath TEXT NOT NULL DEFAULT '',
    ImageFileName TEXT NOT NULL DEFAULT '',
    PrivatePasswordList BOOLEAN NOT NULL DEFAULT 0,
    PasswordResetEnabled BOOLEAN NOT NULL DEFAULT 0,
    ProvideAccessReason BOOLEAN NOT NULL DEFAULT 0,
    RequiresCheckOut BOOLEAN NOT NULL DEFAULT 0,
    ChangeOnCheckin BOOLEAN NOT NULL DEFAULT 0,
    PropagatePermissions BOOLEAN NOT NULL DEFAULT 0,
    HidePasswords BOOLEAN NOT NULL DEFAULT 0,
    MinimumLowerCaseCharacters INTEGER NOT NULL DEFAULT 0,
    MinimumNumericCharacters INTEGER NOT NULL DEFAULT 0,
    MinimumSymbolCharacters INTEGER NOT NULL DEFAULT 0,
    MinimumUpperCaseCharacters INTEGER NOT NULL DEFAULT 0,
    PreferredPasswordLength INTEGER NOT NULL DEFAULT 12,
    RequiresUpperAndLowerCase BOOLEAN NOT NULL DEFAULT 0,
    CalculationWeightings TEXT NOT NULL DEFAULT ''
);

CREATE TABLE Passwords (
    PasswordID INTEGER PRIMARY KEY,
    PasswordListID INTEGER NOT NULL REFERENCES PasswordLists(PasswordListID),
    Title TEXT NOT NULL,
    Description TEXT NOT NULL DEFAULT '',
    UserName TEXT NOT NULL DEFAULT '',
    Password TEXT NOT NULL DEFAULT '',
    URL TEXT NOT NULL DEFAULT '',
    Notes TEXT NOT NULL DEFAULT '',
    AccountType TEXT NOT NULL DEFAULT '',
    ImageFileName TEXT NOT NULL DEFAULT '',
    ExpiryDate TEXT,
    DocumentID INTEGER,
    LinkID INTEGER,
    ScriptID INTEGER,
    CheckInAt TEXT,
    CheckOutUserID TEXT,
    CheckOutUserName TEXT
);

-- Each user's permissions on a password list (the page shows only lists with a row here).
CREATE TABLE PasswordACLs (
    PasswordACLID INTEGER PRIMARY KEY,
    UserID TEXT NOT NULL,
    PasswordListID INTEGER NOT NULL REFERENCES PasswordLists(PasswordListID),
    Permissions TEXT NOT NULL DEFAULT 'V'
);

CREATE TABLE FavoritePasswords (
    FavoritePasswordID INTEGER PRIMARY KEY,
    UserID TEXT NOT NULL,
    PasswordID INTEGER NOT NULL
);

CREATE TABLE FavoritePasswordLists (
    UserID TEXT NOT NULL,
    PasswordListID INTEGER NOT NULL
);

CREATE TABLE RecentPasswords (
    UserID TEXT NOT NULL,
    PasswordID INTEGER NOT NULL,
    AccessedAt TEXT NOT NULL
);

CREATE TABLE AuditEvents (
    AuditEventID INTEGER PRIMARY KEY,
    UserID TEXT NOT NULL,
    PasswordID INTEGER,
    EventTime TEXT NOT NULL
);

CREATE TABLE UserSettings (
    UserID TEXT PRIMARY KEY,
    AutoHidePasswords TEXT NOT NULL DEFAULT '',
    AutoHidePasswordsComplexity TEXT NOT NULL DEFAULT '',
    AutoHidePasswordsLength TEXT NOT NULL DEFAULT '',
    ShowAccountTypeLabel BOOLEAN NOT NULL DEFAULT 1,
    ShowTour BOOLEAN NOT NULL DEFAULT 0,
    DisableGuidedTour BOOLEAN NOT NULL DEFAULT 1,
    PassiveNode BOOLEAN NOT NULL DEFAULT 0,
    PasswordListID INTEGER NOT NULL DEFAULT 0,
    WebCharts INTEGER NOT NULL DEFAULT 0
);
