-- Seed of the Northwind catalog for the SQL Server stand-in (SQLite SQL): the tables that the
-- programs' table adapters and the report server's report read, with a few rows each.
CREATE TABLE [Employees] (
    [EmployeeID] INTEGER PRIMARY KEY,
    [LastName] NVARCHAR(20) NOT NULL,
    [FirstName] NVARCHAR(10) NOT NULL,
    [Title] NVARCHAR(30),
    [Country] NVARCHAR(15),
    [Notes] NTEXT,
    [Extension] NVARCHAR(4));
INSERT INTO [Employees] VALUES
    (1, 'Davolio', 'Nancy', 'Sales Representative', 'USA', 'Education includes a BA in psychology.', '5467'),
    (2, 'Fuller', 'Andrew', 'Vice President, Sales', 'USA', 'Joined the company as a sales representative.', '3457'),
    (3, 'Leverling', 'Janet', 'Sales Representative', 'USA', NULL, '3355'),
    (4, 'Buchanan', 'Steven', NULL, 'UK', 'Completed a course in international marketing.', '3453');

CREATE TABLE [Categories] (
    [CategoryID] INTEGER PRIMARY KEY,
    [CategoryName] NVARCHAR(15) NOT NULL);
INSERT INTO [Categories] VALUES (1, 'Beverages'), (2, 'Condiments'), (3, 'Confections'), (4, 'Dairy Products');

CREATE TABLE [Products] (
    [ProductID] INTEGER PRIMARY KEY,
    [ProductName] NVARCHAR(40) NOT NULL,
    [CategoryID] INT REFERENCES [Categories]);
INSERT INTO [Products] VALUES
    (1, 'Chai', 1), (2, 'Chang', 1), (3, 'Aniseed Syrup', 2), (16, 'Pavlova', 3), (31, 'Gorgonzola Telino', 4);

CREATE TABLE [Orders] (
    [OrderID] INTEGER PRIMARY KEY,
    [OrderDate] DATETIME);
INSERT INTO [Orders] VALUES
    (10248, '1996-07-04 00:00:00'), (10400, '1997-01-01 00:00:00'), (10401, '1997-02-14 00:00:00'),
    (10520, '1997-04-29 00:00:00'), (10700, '1997-10-10 00:00:00'), (10808, '1998-01-01 00:00:00');

CREATE TABLE [Order Details] (
    [OrderID] INT NOT NULL REFERENCES [Orders],
    [ProductID] INT NOT NULL REFERENCES [Products],
    [UnitPrice] MONEY NOT NULL,
    [Quantity] SMALLINT NOT NULL,
    [Discount] REAL NOT NULL,
    PRIMARY KEY ([OrderID], [ProductID]));
INSERT INTO [Order Details] VALUES
    (10248, 1, 14.4, 12, 0),
    (10400, 1, 14.4, 21, 0), (10400, 3, 8, 10, 0),
    (10401, 1, 14.4, 10, 0.25),
    (10520, 2, 19, 20, 0), (10520, 16, 17.45, 8, 0.1),
    (10700, 1, 18, 5, 0.2),
    (10808, 31, 12.5, 50, 0.15), (10808, 2, 19, 15, 0);
