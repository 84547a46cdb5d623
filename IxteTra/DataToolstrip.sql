-- Schema of the SQLite database behind DataToolstripDataSet, with a few sample rows.
CREATE TABLE Testtable (
    ID VARCHAR(100) NOT NULL PRIMARY KEY,
    Chars VARCHAR(255),
    Number_int INTEGER,
    Number_numeric NUMERIC,
    DateTimeStamp DATETIME,
    Picture VARCHAR(100)
);
INSERT INTO Testtable VALUES ('1', 'Apple', 10, 1.5, '2026-01-05 08:30:00', NULL);
INSERT INTO Testtable VALUES ('2', 'Banana', 20, 2.25, '2026-02-10 12:00:00', NULL);
INSERT INTO Testtable VALUES ('3', 'Cherry', 30, 3.75, '2026-03-15 17:45:00', NULL);
INSERT INTO Testtable VALUES ('4', 'Damson', 40, 4.5, '2026-04-20 09:15:00', NULL);
