-- Order lines and each order's 14 header rows, in the column order of Table Order's grid.
CREATE TABLE OrderTb (q REAL, Details NVARCHAR(140), Tax REAL, Cost REAL, u NVARCHAR(1),
  Printer NVARCHAR(40), Status INT, OrderCode NVARCHAR(20) PRIMARY KEY, MenuCode NVARCHAR(16),
  MenuItem NVARCHAR(40), GroupCode NVARCHAR(16), Priority NVARCHAR(1), Invoice NVARCHAR(20),
  Staff NVARCHAR(20), DateTime NVARCHAR(14), Remark NVARCHAR(100), Move1 NVARCHAR(10),
  Price REAL, Tax2 REAL);
CREATE INDEX OrderInvoice ON OrderTb (Invoice);
