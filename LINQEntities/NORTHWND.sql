-- The Northwind tables that the model maps, with sample rows. The build makes NORTHWND.db from this
-- script with the sqlite3 command-line program.
CREATE TABLE Categories (
  CategoryID int PRIMARY KEY,
  CategoryName nvarchar(15) NOT NULL,
  Description nvarchar,
  Picture blob
);

CREATE TABLE Customers (
  CustomerID nchar(5) PRIMARY KEY,
  CompanyName nvarchar(40) NOT NULL,
  ContactName nvarchar(30),
  ContactTitle nvarchar(30),
  Address nvarchar(60),
  City nvarchar(15),
  Region nvarchar(15),
  PostalCode nvarchar(10),
  Country nvarchar(15),
  Phone nvarchar(24),
  Fax nvarchar(24)
);

CREATE TABLE Orders (
  OrderID int PRIMARY KEY,
  CustomerID nchar(5) REFERENCES Customers (CustomerID),
  EmployeeID int,
  OrderDate datetime,
  RequiredDate datetime,
  ShippedDate datetime,
  ShipVia int,
  Freight decimal(19, 4),
  ShipName nvarchar(40),
  ShipAddress nvarchar(60),
  ShipCity nvarchar(15),
  ShipRegion nvarchar(15),
  ShipPostalCode nvarchar(10),
  ShipCountry nvarchar(15)
);

CREATE TABLE Products (
  ProductID int PRIMARY KEY,
  ProductName nvarchar(40) NOT NULL,
  SupplierID int,
  CategoryID int REFERENCES Categories (CategoryID),
  QuantityPerUnit nvarchar(20),
  UnitPrice decimal(19, 4),
  UnitsInStock smallint,
  UnitsOnOrder smallint,
  ReorderLevel smallint,
  Discontinued bit NOT NULL
);

INSERT INTO Categories VALUES
  (1, 'Bebidas', 'Cafes, chas, refrigerantes e sucos', NULL),
  (2, 'Condimentos', 'Molhos, temperos e azeites', NULL),
  (3, 'Laticinios', NULL, NULL);

INSERT INTO Customers VALUES
  ('BRASA', 'Brasa Alimentos', 'Marta Lima', 'Gerente de compras', 'Rua das Flores, 12', 'Sao Paulo', 'SP', '01310-000', 'Brasil', '(11) 5555-0101', '(11) 5555-0102'),
  ('MERCO', 'Mercado Central', 'Jorge Alves', 'Proprietario', 'Av. Brasil, 450', 'Curitiba', 'PR', '80010-000', 'Brasil', '(41) 5555-0201', NULL),
  ('PADAU', 'Padaria Aurora', 'Ana Souza', 'Gerente', 'Rua do Sol, 8', 'Recife', 'PE', '50030-000', 'Brasil', '(81) 5555-0301', NULL);

INSERT INTO Orders VALUES
  (1001, 'BRASA', 3, '2026-03-02 00:00:00', '2026-03-30 00:00:00', '2026-03-06 00:00:00', 1, 32.38, 'Brasa Alimentos', 'Rua das Flores, 12', 'Sao Paulo', 'SP', '01310-000', 'Brasil'),
  (1002, 'BRASA', 5, '2026-03-09 00:00:00', '2026-04-06 00:00:00', '2026-03-12 00:00:00', 2, 11.61, 'Brasa Alimentos', 'Rua das Flores, 12', 'Sao Paulo', 'SP', '01310-000', 'Brasil'),
  (1003, 'MERCO', 3, '2026-03-16 00:00:00', '2026-04-13 00:00:00', NULL, 3, 65.83, 'Mercado Central', 'Av. Brasil, 450', 'Curitiba', 'PR', '80010-000', 'Brasil');

INSERT INTO Products VALUES
  (1, 'Cafe Torrado', 1, 1, '10 pacotes x 500 g', 18.00, 39, 0, 10, 0),
  (2, 'Guarana', 1, 1, '24 latas x 350 ml', 4.50, 17, 40, 25, 0),
  (3, 'Mate Gelado', 2, 1, '12 garrafas x 1 l', 10.00, 13, 70, 25, 0),
  (4, 'Molho de Pimenta', 2, 2, '12 vidros x 150 ml', 22.00, 53, 0, 0, 0),
  (5, 'Azeite Extra Virgem', 3, 2, '6 garrafas x 500 ml', 35.00, 0, 0, 0, 1),
  (6, 'Sal Grosso', 3, 2, '20 pacotes x 1 kg', 6.25, 120, 0, 25, 0),
  (7, 'Queijo Minas', 4, 3, '10 pecas x 1 kg', 38.00, 22, 30, 30, 0),
  (8, 'Requeijao', 4, 3, '24 copos x 200 g', 7.75, 86, 0, 0, 0),
  (9, 'Doce de Leite', 4, 3, '12 potes x 400 g', 12.50, 20, 0, 15, 0),
  (10, 'Manteiga', 4, 3, '20 tabletes x 200 g', 9.90, 15, 0, 10, 0),
  (11, 'Mel Silvestre', 5, NULL, '12 potes x 250 g', 25.00, NULL, NULL, NULL, 0),
  (12, 'Vinagre de Vinho', 2, 2, '12 garrafas x 750 ml', 8.40, 5, 20, 10, 0);
