CREATE TABLE Kisiler (NameSurname TEXT, Tel TEXT);
CREATE TABLE Options (ID INTEGER PRIMARY KEY, PortName TEXT);
INSERT INTO Options (ID, PortName) VALUES (1, '');
