-- The Northwind database: the order lines that the console data parts read.
-- Make a fresh database from it with: sqlite3 Northwind.sqlite < Northwind.sql
CREATE TABLE [Order Details] (OrderID INT, ProductID INT, Quantity INT, PRIMARY KEY (OrderID, ProductID));
INSERT INTO [Order Details] VALUES (10001, 1, 12);
INSERT INTO [Order Details] VALUES (10001, 2, 5);
INSERT INTO [Order Details] VALUES (10002, 1, 20);
INSERT INTO [Order Details] VALUES (10003, 3, 7);

-- The categories and products that the web service 013 Northwind reads and adds to. CategoryID
-- numbers a new category itself; the CHECK keeps SQL Server's nvarchar(15) limit on the name.
CREATE TABLE Categories (CategoryID INTEGER PRIMARY KEY, CategoryName NVARCHAR(15) NOT NULL CHECK (length(CategoryName) <= 15), Description NTEXT);
INSERT INTO Categories VALUES (1, 'Beverages', 'Drinks, hot and cold');
INSERT INTO Categories VALUES (2, 'Condiments', 'Sauces, pastes and spreads');
INSERT INTO Categories VALUES (3, 'Confections', 'Sweets, cakes and biscuits');
INSERT INTO Categories VALUES (4, 'Produce', 'Dried fruit and vegetables');
CREATE TABLE Products (ProductID INT PRIMARY KEY, ProductName NVARCHAR(40) NOT NULL, UnitPrice MONEY, QuantityPerUnit NVARCHAR(20), Discontinued BIT NOT NULL, CategoryID INT REFERENCES Categories);
INSERT INTO Products VALUES (1, 'Mountain Tea', 12.5, '20 bags', 0, 1);
INSERT INTO Products VALUES (2, 'Lime Cordial', 8, '6 bottles', 0, 1);
INSERT INTO Products VALUES (3, 'Chili Paste', 4.75, '12 jars', 0, 2);
INSERT INTO Products VALUES (4, 'Old Mustard', 3.2, '12 jars', 1, 2);
INSERT INTO Products VALUES (5, 'Honey Drops', 2.1, '50 bags', 0, 3);
INSERT INTO Products VALUES (6, 'Almond Cake', 15, '4 cakes', 0, 3);
INSERT INTO Products VALUES (7, 'Marzipan Bar', 1.9, '24 bars', 1, 3);
INSERT INTO Products VALUES (8, 'Dried Apples', 6.4, '10 bags', 0, 4);
