-- The Config database that Timer reads and writes: one row in Eventi for each event, and one row
-- in Timer for each speaker's slot, whose Evento is the event's Id.
CREATE DATABASE Config;
GO
USE Config;
GO
CREATE TABLE Eventi (
    Id INT IDENTITY(1, 1) PRIMARY KEY,
    Nome VARCHAR(MAX)
);
CREATE TABLE Timer (
    Id INT IDENTITY(1, 1) PRIMARY KEY,
    Evento INT,
    Nome VARCHAR(MAX),
    Ore INT,
    Minuti INT,
    Secondi INT
);
GO
