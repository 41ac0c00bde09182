-- Stand-in for the Access database Payroll.mdb, as an SQLite file that stubs/OleDb.cs reads.
CREATE TABLE tblEmployees (fldEmployeeID INTEGER PRIMARY KEY, fldName TEXT, fldAddress TEXT,
  fldCity TEXT, fldState TEXT, fldZipCode TEXT);
CREATE TABLE tblPayroll (fldPayrollID INTEGER PRIMARY KEY, fldEmployeeID INTEGER REFERENCES tblEmployees,
  fldPayDate DATE, fldGrossPay REAL, fldWithholding REAL, fldNetPay REAL);
INSERT INTO tblEmployees VALUES (1, 'Mary Deems', '12 Elm Street', 'Las Vegas', 'NV', '89101');
INSERT INTO tblEmployees VALUES (2, 'Joe Smith', '450 Oak Avenue', 'Reno', 'NV', '89501');
INSERT INTO tblEmployees VALUES (3, 'Ann Brown', '9 Pine Road', 'Carson City', 'NV', '89701');
INSERT INTO tblPayroll VALUES (1, 1, '2026-01-15', 1500.00, 300.00, 1200.00);
INSERT INTO tblPayroll VALUES (2, 1, '2026-01-31', 1500.00, 300.00, 1200.00);
INSERT INTO tblPayroll VALUES (3, 1, '2026-02-15', 1650.00, 330.00, 1320.00);
INSERT INTO tblPayroll VALUES (4, 2, '2026-01-15', 980.50, 150.25, 830.25);
INSERT INTO tblPayroll VALUES (5, 2, '2026-01-31', 1020.00, 160.00, 860.00);
