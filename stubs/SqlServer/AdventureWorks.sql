-- Seed of the AdventureWorks catalog for the SQL Server stand-in (SQLite SQL). The schemas
-- HumanResources and Person are attached databases, so [HumanResources].[Employee] reads as it does
-- on SQL Server. The new Quality Assurance department has no group yet: its employee's row breaks
-- the non-null rule of the AWEmployees table's Group column.
ATTACH DATABASE ':memory:' AS [HumanResources];
ATTACH DATABASE ':memory:' AS [Person];

CREATE TABLE [Person].[Contact] (
    [ContactID] INTEGER PRIMARY KEY,
    [FirstName] NVARCHAR(50) NOT NULL,
    [MiddleName] NVARCHAR(50),
    [LastName] NVARCHAR(50) NOT NULL,
    [EmailAddress] NVARCHAR(50),
    [Phone] NVARCHAR(25));
INSERT INTO [Person].[Contact] VALUES
    (1209, 'Guy', 'R', 'Gilbert', 'guy1@adventure-works.com', '320-555-0195'),
    (1030, 'Kevin', 'F', 'Brown', 'kevin0@adventure-works.com', '150-555-0189'),
    (1002, 'Roberto', NULL, 'Tamburello', 'roberto0@adventure-works.com', '212-555-0187'),
    (1290, 'Rob', NULL, 'Walters', 'rob0@adventure-works.com', NULL);

CREATE TABLE [HumanResources].[Employee] (
    [EmployeeID] INTEGER PRIMARY KEY,
    [ContactID] INT NOT NULL,
    [Title] NVARCHAR(50) NOT NULL);
INSERT INTO [HumanResources].[Employee] VALUES
    (1, 1209, 'Production Technician - WC60'),
    (2, 1030, 'Marketing Assistant'),
    (3, 1002, 'Engineering Manager'),
    (4, 1290, 'Quality Assurance Technician');

CREATE TABLE [HumanResources].[Department] (
    [DepartmentID] INTEGER PRIMARY KEY,
    [Name] NVARCHAR(50) NOT NULL,
    [GroupName] NVARCHAR(50));
INSERT INTO [HumanResources].[Department] VALUES
    (1, 'Engineering', 'Research and Development'),
    (4, 'Marketing', 'Sales and Marketing'),
    (7, 'Production', 'Manufacturing'),
    (13, 'Quality Assurance', NULL);

CREATE TABLE [HumanResources].[EmployeeDepartmentHistory] (
    [EmployeeID] INT NOT NULL,
    [DepartmentID] INT NOT NULL,
    [StartDate] DATETIME NOT NULL,
    [EndDate] DATETIME);
INSERT INTO [HumanResources].[EmployeeDepartmentHistory] VALUES
    (1, 7, '1997-07-31 00:00:00', NULL),
    (2, 1, '1997-02-26 00:00:00', '1999-03-01 00:00:00'),
    (2, 4, '1999-03-01 00:00:00', NULL),
    (3, 1, '1997-12-12 00:00:00', NULL),
    (4, 13, '2003-01-05 00:00:00', NULL);
