-- Human Resource database: the tables the program's SQL names, the seed rows it needs to start,
-- and the procedures that prepare the data of its reports.

CREATE TABLE tblUsers (
    UserID int IDENTITY(1,1) PRIMARY KEY,
    Username nvarchar(50) NOT NULL,
    Password nvarchar(100) NOT NULL
);
-- Passwords are kept as "salt:hash" (mdHR.HashPassword); the built-in admin's password is admin.
INSERT INTO tblUsers (Username, Password) VALUES ('admin', 'Tj+LmVq93/MebDz3sWTPQA==:lAwjCskVN3bt39ggW/bkairZVBWIfeMFn2SSyluph+0=');

CREATE TABLE tblTitle (
    TitleID nvarchar(10) NOT NULL PRIMARY KEY,
    Description nvarchar(50)
);

CREATE TABLE tblDepartment (
    Dept nvarchar(10) NOT NULL PRIMARY KEY,
    Name nvarchar(50)
);

-- Registration sends every value as text. New employees are available; DeptID is the department
-- that registration writes into DeptID1.
CREATE TABLE tblEmployeeMast (
    ID nvarchar(10) NOT NULL PRIMARY KEY,
    Firstname nvarchar(50),
    Lastname nvarchar(50),
    Sex nvarchar(50),
    Birthdate nvarchar(50),
    PlaceofBirth nvarchar(50),
    Pernament nvarchar(50),
    Resident nvarchar(50),
    Ward nvarchar(50),
    District nvarchar(50),
    City nvarchar(50),
    Province nvarchar(50),
    Tel nvarchar(50),
    Salary nvarchar(50),
    Workdate nvarchar(50),
    Marital nvarchar(50),
    Religion nvarchar(50),
    HomeEmail nvarchar(50),
    TitleID1 nvarchar(10),
    DeptID1 nvarchar(10),
    DeptID2 nvarchar(10),
    DeptID3 nvarchar(10),
    WorkingPlace nvarchar(50),
    ContractType nvarchar(50),
    Education nvarchar(50),
    IDCardNo nvarchar(50),
    DateofIssue nvarchar(50),
    PlaceofIssue nvarchar(50),
    Nationality nvarchar(50),
    Party nvarchar(50),
    Availble bit NOT NULL DEFAULT 1,
    DeptID AS (DeptID1)
);

CREATE TABLE tblEducationEmp (
    ID nvarchar(10) NOT NULL,
    [From] nvarchar(50),
    [To] nvarchar(50),
    [Mode of Training] nvarchar(50),
    Graduate nvarchar(50),
    School nvarchar(50),
    Subject nvarchar(50),
    Qualification nvarchar(50)
);

CREATE TABLE tblExperienceEmp (
    ID nvarchar(10) NOT NULL,
    [From] nvarchar(50),
    [To] nvarchar(50),
    Company nvarchar(50),
    Address nvarchar(50),
    Position nvarchar(50),
    Department nvarchar(50),
    Salary nvarchar(50),
    [Reasons for Resignation] nvarchar(50)
);

CREATE TABLE tblFamilyRelationEmp (
    ID nvarchar(10) NOT NULL,
    Relation nvarchar(50),
    Name nvarchar(50),
    DOB nvarchar(50),
    Address nvarchar(50),
    Profession nvarchar(50)
);

-- One row per report file and period type (M, Q, Y); report names hold no "-".
CREATE TABLE tblReport (
    reportname nvarchar(50) NOT NULL,
    filename nvarchar(50) NOT NULL,
    active bit NOT NULL DEFAULT 1,
    Type nvarchar(1) NOT NULL
);
INSERT INTO tblReport (reportname, filename, active, Type) VALUES
    ('Employees by Location', 'el.rpt', 1, 'M'),
    ('Employees by Location and Department', 'eld.rpt', 1, 'M'),
    ('Employee Review', 'er.rpt', 1, 'M'),
    ('Employee Labour Cost', 'ec.rpt', 1, 'M'),
    ('Employee Labour Change', 'ad.rpt', 1, 'M'),
    ('Staff Distribution', 'sd.rpt', 1, 'M'),
    ('Employees by Location', 'el.rpt', 1, 'Q'),
    ('Employees by Location and Department', 'eld.rpt', 1, 'Q'),
    ('Employee Review', 'er.rpt', 1, 'Q'),
    ('Employee Labour Cost', 'ec.rpt', 1, 'Q'),
    ('Employee Labour Change', 'ad.rpt', 1, 'Q'),
    ('Staff Distribution', 'sd.rpt', 1, 'Q'),
    ('Employees by Location', 'el.rpt', 1, 'Y'),
    ('Employees by Location and Department', 'eld.rpt', 1, 'Y'),
    ('Employee Review', 'er.rpt', 1, 'Y'),
    ('Employee Labour Cost', 'ec.rpt', 1, 'Y'),
    ('Employee Labour Change', 'ad.rpt', 1, 'Y'),
    ('Staff Distribution', 'sd.rpt', 1, 'Y');

-- The data each report procedure prepares, for the period it was run for.
CREATE TABLE tblRptEmpList (
    Period nvarchar(10),
    PeriodType nvarchar(1),
    WorkingPlace nvarchar(50),
    ID nvarchar(10),
    Firstname nvarchar(50),
    Lastname nvarchar(50),
    ContractType nvarchar(50)
);

CREATE TABLE tblRptEmpDept (
    Period nvarchar(10),
    PeriodType nvarchar(1),
    Department nvarchar(10),
    WorkingPlace nvarchar(50),
    ID nvarchar(10),
    Firstname nvarchar(50),
    Lastname nvarchar(50),
    ContractType nvarchar(50)
);

CREATE TABLE tblRptEmpReview (
    Period nvarchar(10),
    PeriodType nvarchar(1),
    ID nvarchar(10),
    Firstname nvarchar(50),
    Lastname nvarchar(50),
    Title nvarchar(10),
    Department nvarchar(10),
    Workdate nvarchar(50),
    Salary nvarchar(50),
    ContractType nvarchar(50)
);

CREATE TABLE tblRptLabourCost (
    Period nvarchar(10),
    PeriodType nvarchar(1),
    Department nvarchar(10),
    Staff int,
    Salary float
);

CREATE TABLE tblRptDistribution (
    Period nvarchar(10),
    Department nvarchar(10),
    Staff int
);
GO

CREATE PROCEDURE sp_emplist @Period nvarchar(10), @Contract1 nvarchar(50), @Contract2 nvarchar(50), @Contract3 nvarchar(50), @PeriodType nvarchar(1)
AS
DELETE FROM tblRptEmpList;
INSERT INTO tblRptEmpList (Period, PeriodType, WorkingPlace, ID, Firstname, Lastname, ContractType)
SELECT @Period, @PeriodType, WorkingPlace, ID, Firstname, Lastname, ContractType
FROM tblEmployeeMast
WHERE Availble = 1 AND ContractType IN (@Contract1, @Contract2, @Contract3);
GO

CREATE PROCEDURE sp_empdept @Period nvarchar(10), @Department nvarchar(10), @Contract1 nvarchar(50), @Contract2 nvarchar(50), @Contract3 nvarchar(50), @PeriodType nvarchar(1)
AS
DELETE FROM tblRptEmpDept;
INSERT INTO tblRptEmpDept (Period, PeriodType, Department, WorkingPlace, ID, Firstname, Lastname, ContractType)
SELECT @Period, @PeriodType, DeptID1, WorkingPlace, ID, Firstname, Lastname, ContractType
FROM tblEmployeeMast
WHERE Availble = 1 AND DeptID1 = @Department AND ContractType IN (@Contract1, @Contract2, @Contract3);
GO

CREATE PROCEDURE sp_empreview @Period nvarchar(10), @Contract1 nvarchar(50), @Contract2 nvarchar(50), @Contract3 nvarchar(50), @PeriodType nvarchar(1)
AS
DELETE FROM tblRptEmpReview;
INSERT INTO tblRptEmpReview (Period, PeriodType, ID, Firstname, Lastname, Title, Department, Workdate, Salary, ContractType)
SELECT @Period, @PeriodType, ID, Firstname, Lastname, TitleID1, DeptID1, Workdate, Salary, ContractType
FROM tblEmployeeMast
WHERE Availble = 1 AND ContractType IN (@Contract1, @Contract2, @Contract3);
GO

CREATE PROCEDURE sp_emplabourchange @Period nvarchar(10), @PeriodType nvarchar(1)
AS
DELETE FROM tblRptLabourCost;
INSERT INTO tblRptLabourCost (Period, PeriodType, Department, Staff, Salary)
SELECT @Period, @PeriodType, DeptID1, COUNT(*), SUM(CAST(Salary AS float))
FROM tblEmployeeMast
WHERE Availble = 1
GROUP BY DeptID1;
GO

CREATE PROCEDURE sp_empdistribution @Period nvarchar(10)
AS
DELETE FROM tblRptDistribution;
INSERT INTO tblRptDistribution (Period, Department, Staff)
SELECT @Period, DeptID1, COUNT(*)
FROM tblEmployeeMast
WHERE Availble = 1
GROUP BY DeptID1;
GO
