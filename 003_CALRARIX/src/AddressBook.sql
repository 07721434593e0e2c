-- The address book's tables: contacts (written by Entry, listed by Display) and Users (kept by
-- frm_add_user). Statements end with a semicolon.
CREATE TABLE contacts (ID INTEGER PRIMARY KEY AUTOINCREMENT, FirstName TEXT, LastName TEXT,
    TempAddress TEXT, PerAddress TEXT, OfficeAddress TEXT, PostCode TEXT, PhoneO TEXT, PhoneH TEXT,
    PhoneM TEXT, Email TEXT, Notes TEXT, Facebook TEXT, BloodGroup TEXT, Dob TEXT, Gender TEXT,
    Photo BLOB);
CREATE TABLE Users (ID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT, Position TEXT,
    Username TEXT, Password TEXT);
