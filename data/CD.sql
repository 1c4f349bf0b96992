-- The CD database of the console data parts: artists, their discs and the music categories.
-- Make a fresh database from it with: sqlite3 CD.sqlite < CD.sql
CREATE TABLE Artist (ArtistID INT PRIMARY KEY, ArtistName VARCHAR(50), ArtistFirstName VARCHAR(50), ArtistLastName VARCHAR(50));
CREATE TABLE Disc (DiscID INT PRIMARY KEY, ArtistID INT, CDTitle VARCHAR(50));
CREATE TABLE Category (CategoryID INT PRIMARY KEY, Category VARCHAR(50));
INSERT INTO Artist VALUES (1, 'Nora Lind', 'Nora', 'Lind');
INSERT INTO Artist VALUES (2, 'The Lanterns', NULL, NULL);
INSERT INTO Artist VALUES (3, 'Tomas Berg', 'Tomas', 'Berg');
INSERT INTO Artist VALUES (5, 'Ada Quill', 'Ada', 'Quill');
INSERT INTO Artist VALUES (7, 'Ben Harlow', 'Ben', 'Harlow');
INSERT INTO Artist VALUES (9, 'Clara Voss', 'Clara', 'Voss');
INSERT INTO Disc VALUES (1, 1, 'Morning Light');
INSERT INTO Disc VALUES (2, 3, 'Desert Roads');
INSERT INTO Disc VALUES (3, 2, 'Paper Boats');
INSERT INTO Disc VALUES (4, 3, 'Late Trains');
INSERT INTO Disc VALUES (5, 7, 'Open Windows');
INSERT INTO Disc VALUES (6, 9, 'Cold Harbour');
INSERT INTO Category VALUES (1, 'Rock');
INSERT INTO Category VALUES (2, 'Jazz');
INSERT INTO Category VALUES (3, 'Classical');
INSERT INTO Category VALUES (4, 'Folk');
INSERT INTO Category VALUES (5, 'Blues');
INSERT INTO Category VALUES (6, 'Pop');
