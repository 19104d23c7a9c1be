-- The StrataFrameSample database for SQLite, which stands in for SQL Server here.
-- Integer primary keys are numbered by SQLite; text columns default to '' so that no field reads DBNull.
CREATE TABLE IF NOT EXISTS [Customers] (
    [cust_pk] INTEGER PRIMARY KEY,
    [cust_FirstName] TEXT NOT NULL DEFAULT '',
    [cust_MiddleName] TEXT NOT NULL DEFAULT '',
    [cust_LastName] TEXT NOT NULL DEFAULT '',
    [cust_Address1] TEXT NOT NULL DEFAULT '',
    [cust_City] TEXT NOT NULL DEFAULT '',
    [cust_State] TEXT NOT NULL DEFAULT '',
    [cust_Postal] TEXT NOT NULL DEFAULT '',
    [cust_Country] TEXT NOT NULL DEFAULT '',
    [cust_PhoneDayType] INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS [CustomerNotes] (
    [cn_pk] INTEGER PRIMARY KEY,
    [cn_cust_pk] INTEGER NOT NULL DEFAULT 0 REFERENCES [Customers] ([cust_pk]),
    [cn_Subject] TEXT NOT NULL DEFAULT '',
    [cn_Note] TEXT NOT NULL DEFAULT '',
    [cn_Created] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [cn_Version] INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS [MyTable] (
    [mt_pk] INTEGER PRIMARY KEY,
    [mt_fname] TEXT NOT NULL DEFAULT '',
    [mt_lname] TEXT NOT NULL DEFAULT '',
    [mt_Created] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [mt_Address1] TEXT NOT NULL DEFAULT '',
    [mt_City] TEXT NOT NULL DEFAULT '',
    [mt_Version] INTEGER NOT NULL DEFAULT 0
);
