-- Staff and their command levels.
CREATE TABLE LevelTb (Level INT PRIMARY KEY, LevelName NVARCHAR(20));
INSERT INTO LevelTb VALUES (1, 'Manager');
INSERT INTO LevelTb VALUES (2, 'Waiter');
CREATE TABLE Staff (StaffCode NVARCHAR(20) PRIMARY KEY, StaffName NVARCHAR(40), Level INT);
INSERT INTO Staff VALUES ('Ann', 'Ann Lee', 1);
INSERT INTO Staff VALUES ('Bob', 'Bob Stone', 2);
