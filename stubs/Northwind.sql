-- Stand-in for C:\dados\Northwind.mdb: the Northwind tables and columns that Form1 reads, with a
-- handful of rows, as a SQL script that stubs/OleDb.vb runs in an in-memory SQLite database.

CREATE TABLE Employees (
    EmployeeID INTEGER PRIMARY KEY,
    LastName TEXT NOT NULL,
    FirstName TEXT NOT NULL,
    Title TEXT,
    City TEXT
);

CREATE TABLE Orders (
    OrderID INTEGER PRIMARY KEY,
    CustomerID TEXT,
    EmployeeID INTEGER REFERENCES Employees (EmployeeID),
    OrderDate DATETIME,
    ShipCity TEXT
);

CREATE TABLE [Order Details] (
    OrderID INTEGER NOT NULL REFERENCES Orders (OrderID),
    ProductID INTEGER NOT NULL,
    UnitPrice MONEY NOT NULL,
    Quantity SMALLINT NOT NULL,
    Discount REAL NOT NULL,
    PRIMARY KEY (OrderID, ProductID)
);

INSERT INTO Employees VALUES (1, 'Davolio', 'Nancy', 'Sales Representative', 'Seattle');
INSERT INTO Employees VALUES (2, 'Fuller', 'Andrew', 'Vice President, Sales', 'Tacoma');
INSERT INTO Employees VALUES (3, 'Leverling', 'Janet', 'Sales Representative', 'Kirkland');
INSERT INTO Employees VALUES (4, 'Peacock', 'Margaret', 'Sales Representative', 'Redmond');

INSERT INTO Orders VALUES (10250, 'HANAR', 4, '1996-07-08', 'Rio de Janeiro');
INSERT INTO Orders VALUES (10251, 'VICTE', 3, '1996-07-08', 'Lyon');
INSERT INTO Orders VALUES (10258, 'ERNSH', 1, '1996-07-17', 'Graz');
INSERT INTO Orders VALUES (10265, 'BLONP', 2, '1996-07-25', 'Strasbourg');
INSERT INTO Orders VALUES (10270, 'WARTH', 1, '1996-08-01', 'Oulu');
INSERT INTO Orders VALUES (10275, 'MAGAA', 1, '1996-08-07', 'Bergamo');

INSERT INTO [Order Details] VALUES (10250, 41, 7.70, 10, 0);
INSERT INTO [Order Details] VALUES (10250, 51, 42.40, 35, 0.15);
INSERT INTO [Order Details] VALUES (10250, 65, 16.80, 15, 0.15);
INSERT INTO [Order Details] VALUES (10251, 22, 16.80, 6, 0.05);
INSERT INTO [Order Details] VALUES (10251, 57, 15.60, 15, 0.05);
INSERT INTO [Order Details] VALUES (10258, 2, 15.20, 50, 0.2);
INSERT INTO [Order Details] VALUES (10258, 5, 17.00, 65, 0.2);
INSERT INTO [Order Details] VALUES (10258, 32, 25.60, 6, 0.2);
INSERT INTO [Order Details] VALUES (10265, 17, 31.20, 30, 0);
INSERT INTO [Order Details] VALUES (10270, 36, 15.20, 30, 0);
INSERT INTO [Order Details] VALUES (10270, 43, 36.80, 25, 0);
INSERT INTO [Order Details] VALUES (10275, 24, 3.60, 12, 0.05);
INSERT INTO [Order Details] VALUES (10275, 59, 44.00, 6, 0.05);
