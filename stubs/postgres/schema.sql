-- Stand-in for the SQL Server database of the recording service: the three tables the program
-- reads and writes, in PostgreSQL. scope_identity() lets the SQL Server SQL of the table
-- adapters run unchanged.
CREATE TABLE IF NOT EXISTS Devices (
    ID serial PRIMARY KEY,
    Name varchar(50),
    IP varchar(255),
    UM integer,
    Status integer,
    Workstation varchar(50),
    SnapshotUrl varchar(2048)
);

CREATE TABLE IF NOT EXISTS Connections (
    Device integer PRIMARY KEY,
    Status integer,
    Workstation varchar(50)
);

CREATE TABLE IF NOT EXISTS Transactions (
    ID serial PRIMARY KEY,
    DateTime timestamp,
    Workstation varchar(50)
);

CREATE OR REPLACE FUNCTION scope_identity() RETURNS integer AS 'SELECT lastval()::integer' LANGUAGE sql;
