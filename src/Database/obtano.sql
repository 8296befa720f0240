-- IxraTor settings file (SQLite, shipped as obtano.mdb): where the main database is.
-- Empty Uid and Pwd select the Trusted_Connection string; Server '.' is the program's folder.
CREATE TABLE Configurations (
    ServerName TEXT,
    dbSqlName TEXT,
    Uid TEXT,
    Pwd TEXT
);
INSERT INTO Configurations (ServerName, dbSqlName, Uid, Pwd) VALUES ('.', 'IxraTor', '', '');
