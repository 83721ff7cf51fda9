CREATE TABLE Customers (
  cust_pk INTEGER PRIMARY KEY,
  cust_FirstName TEXT,
  cust_MiddleName TEXT,
  cust_LastName TEXT,
  cust_Address1 TEXT,
  cust_PhoneDayType INTEGER NOT NULL DEFAULT 0
);
INSERT INTO Customers (cust_FirstName, cust_MiddleName, cust_LastName, cust_Address1, cust_PhoneDayType) VALUES
  ('Ann', 'Marie', 'Baker', '12 Oak Street', 0),
  ('Carl', 'James', 'Dunn', '4 Mill Lane', 1),
  ('Eva', 'Rose', 'Fisher', '88 Hill Road', 1),
  ('Gus', 'Lee', 'Hart', '7 Lake View', 3);
