CREATE TABLE IF NOT EXISTS Lists (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Name TEXT,
    Type INTEGER DEFAULT 0,
    MailingsCount INTEGER DEFAULT 0
)
GO
CREATE TABLE IF NOT EXISTS Emails (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ListID INTEGER,
    Email TEXT,
    IsSubscribed INTEGER DEFAULT 1,
    IsActive INTEGER DEFAULT 1,
    Name TEXT,
    Surname TEXT,
    Company TEXT,
    Telephone TEXT,
    Fax TEXT,
    Website TEXT,
    Address TEXT,
    Zip TEXT,
    City TEXT,
    State TEXT,
    Country TEXT,
    Job TEXT,
    Description TEXT,
    Age TEXT,
    SubscribeDate DATETIME,
    UserField1 TEXT,
    UserField2 TEXT,
    UserField3 TEXT,
    UserField4 TEXT,
    UserField5 TEXT
)
GO
CREATE INDEX IF NOT EXISTS IX_Emails_ListID ON Emails (ListID)
GO
CREATE TABLE IF NOT EXISTS Reports (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ReportID TEXT,
    EmailID INTEGER,
    MessageGuid TEXT,
    MessageSubject TEXT,
    Status INTEGER,
    Status2 INTEGER,
    DateTime1 DATETIME,
    ErrorText TEXT,
    Unsubscribed INTEGER,
    BounceFailed INTEGER,
    BounceInfo INTEGER
)
GO
CREATE INDEX IF NOT EXISTS IX_Reports_EmailID ON Reports (EmailID)
GO
CREATE INDEX IF NOT EXISTS IX_Reports_ReportID ON Reports (ReportID)
