-- The Northwind database: the order lines that the console data parts read.
-- Make a fresh database from it with: sqlite3 Northwind.sqlite < Northwind.sql
CREATE TABLE [Order Details] (OrderID INT, ProductID INT, Quantity INT, PRIMARY KEY (OrderID, ProductID));
INSERT INTO [Order Details] VALUES (10001, 1, 12);
INSERT INTO [Order Details] VALUES (10001, 2, 5);
INSERT INTO [Order Details] VALUES (10002, 1, 20);
INSERT INTO [Order Details] VALUES (10003, 3, 7);

-- The web service's Categories and Products tables belong in this script too, below.
