-- The pubs database of the console data parts: the authors.
-- Make a fresh database from it with: sqlite3 pubs.sqlite < pubs.sql
CREATE TABLE Authors (au_id VARCHAR(11) PRIMARY KEY, au_lname VARCHAR(40));
INSERT INTO Authors VALUES ('123-45-6789', 'Marsh');
INSERT INTO Authors VALUES ('427-17-2319', 'Plain');
INSERT INTO Authors VALUES ('555-66-7777', 'Okafor');
