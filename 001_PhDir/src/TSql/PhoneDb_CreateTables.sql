-- PhoneDb's tables, procedures and first entries, each created when missing. Run by
-- SetupDb.InitializeDatabase on the master connection as one batch, in MariaDB's SQL.
USE PhoneDb;

CREATE TABLE IF NOT EXISTS Departments (
    DepartmentId INT AUTO_INCREMENT PRIMARY KEY,
    Name VARCHAR(50) NOT NULL UNIQUE
);

CREATE TABLE IF NOT EXISTS Users (
    UserId INT AUTO_INCREMENT PRIMARY KEY,
    Name VARCHAR(100) NOT NULL,
    DepartmentId INT NOT NULL REFERENCES Departments (DepartmentId)
);

-- Each number is stored plain and encrypted; the triggers below keep the two in step.
CREATE TABLE IF NOT EXISTS Phones (
    PhoneId INT AUTO_INCREMENT PRIMARY KEY,
    UserId INT NOT NULL REFERENCES Users (UserId),
    PlainPhone VARCHAR(12) NOT NULL UNIQUE,
    EncryptedPhone VARBINARY(32) NOT NULL
);

CREATE FUNCTION IF NOT EXISTS PhoneKey() RETURNS VARCHAR(32) DETERMINISTIC RETURN 'PhoneDb phone number key';

CREATE TRIGGER IF NOT EXISTS EncryptInsertedPhone BEFORE INSERT ON Phones FOR EACH ROW
    SET NEW.EncryptedPhone = AES_ENCRYPT(NEW.PlainPhone, PhoneKey());

CREATE TRIGGER IF NOT EXISTS EncryptUpdatedPhone BEFORE UPDATE ON Phones FOR EACH ROW
    SET NEW.EncryptedPhone = AES_ENCRYPT(NEW.PlainPhone, PhoneKey());

-- A well-formed number is the screens' mask in full: "02 1234 5678".
CREATE FUNCTION IF NOT EXISTS IsPhoneNumber(Phone VARCHAR(20)) RETURNS BOOLEAN DETERMINISTIC
    RETURN COALESCE(Phone REGEXP '^[0-9]{2} [0-9]{4} [0-9]{4}$', FALSE);

-- One row a number, with the columns the phone readers take.
CREATE VIEW IF NOT EXISTS PhoneEntries AS
    SELECT d.DepartmentId, d.Name AS Department, u.UserId, u.Name, p.PlainPhone AS Phone, p.EncryptedPhone
    FROM Phones p JOIN Users u ON u.UserId = p.UserId JOIN Departments d ON d.DepartmentId = u.DepartmentId;

CREATE PROCEDURE IF NOT EXISTS GetAllUsers()
    SELECT DepartmentId, Department, UserId, Name, Phone FROM PhoneEntries ORDER BY UserId, Phone;

CREATE PROCEDURE IF NOT EXISTS GetAllDepartments()
    SELECT DepartmentId, Name FROM Departments ORDER BY DepartmentId;

CREATE PROCEDURE IF NOT EXISTS GetDepartmentById(DepartmentId INT)
    SELECT d.DepartmentId, d.Name FROM Departments d WHERE d.DepartmentId = DepartmentId;

CREATE PROCEDURE IF NOT EXISTS GetPlainPhone(PhoneNumber VARCHAR(20))
    SELECT DepartmentId, Department, UserId, Name, Phone FROM PhoneEntries WHERE Phone = PhoneNumber;

CREATE PROCEDURE IF NOT EXISTS GetEncryptedPhone(PlainPhoneNumber VARCHAR(20))
    SELECT DepartmentId, Department, UserId, Name, Phone FROM PhoneEntries
    WHERE CAST(AES_DECRYPT(EncryptedPhone, PhoneKey()) AS CHAR) = PlainPhoneNumber;

CREATE PROCEDURE IF NOT EXISTS GetUserByName(Name VARCHAR(100))
    SELECT e.DepartmentId, e.Department, e.UserId, e.Name, e.Phone FROM PhoneEntries e
    WHERE e.Name LIKE CONCAT('%', Name, '%') ORDER BY e.UserId, e.Phone;

CREATE PROCEDURE IF NOT EXISTS GetUserByDepartment(Department VARCHAR(50))
    SELECT e.DepartmentId, e.Department, e.UserId, e.Name, e.Phone FROM PhoneEntries e
    WHERE LOWER(e.Department) LIKE LOWER(CONCAT('%', Department, '%')) ORDER BY e.UserId, e.Phone;

-- The inserts and updates change no row for an unknown user or department, a malformed number or
-- one that is already taken.
CREATE PROCEDURE IF NOT EXISTS InsertNewPhone(UserId INT, Phone VARCHAR(20))
    INSERT IGNORE INTO Phones (UserId, PlainPhone)
    SELECT u.UserId, Phone FROM Users u WHERE u.UserId = UserId AND IsPhoneNumber(Phone);

CREATE PROCEDURE IF NOT EXISTS InsertUser(Name VARCHAR(100), Department VARCHAR(50), PlainPhoneNumber VARCHAR(20))
BEGIN
    IF IsPhoneNumber(PlainPhoneNumber) AND NOT EXISTS (SELECT 1 FROM Phones p WHERE p.PlainPhone = PlainPhoneNumber) THEN
        INSERT INTO Users (Name, DepartmentId) SELECT Name, d.DepartmentId FROM Departments d WHERE d.Name = Department;
        IF ROW_COUNT() > 0 THEN
            INSERT INTO Phones (UserId, PlainPhone) VALUES (LAST_INSERT_ID(), PlainPhoneNumber);
        END IF;
    END IF;
END;

CREATE PROCEDURE IF NOT EXISTS UpdatePhoneNumber(OldPhoneNumber VARCHAR(20), NewPhoneNumber VARCHAR(20))
    UPDATE IGNORE Phones SET PlainPhone = NewPhoneNumber
    WHERE PlainPhone = OldPhoneNumber AND IsPhoneNumber(NewPhoneNumber);

CREATE PROCEDURE IF NOT EXISTS UpdateUser(UserId INT, Name VARCHAR(100))
    UPDATE Users u SET u.Name = Name WHERE u.UserId = UserId;

CREATE PROCEDURE IF NOT EXISTS DeleteUser(UserId INT)
BEGIN
    DELETE FROM Phones WHERE Phones.UserId = UserId;
    DELETE FROM Users WHERE Users.UserId = UserId;
END;

CREATE PROCEDURE IF NOT EXISTS DeletePhoneNumber(PlainPhoneNumber VARCHAR(20))
    DELETE FROM Phones WHERE PlainPhone = PlainPhoneNumber;

IF NOT EXISTS (SELECT 1 FROM Departments) THEN
    INSERT INTO Departments (DepartmentId, Name) VALUES (1, 'Air'), (2, 'Water'), (3, 'Earth'), (4, 'Fire'), (5, 'Spirit');
    INSERT INTO Users (UserId, Name, DepartmentId) VALUES
        (1, 'Aang', 1), (2, 'Katara', 2), (3, 'Sokka', 2), (4, 'Toph', 3), (5, 'Zuko', 4), (6, 'Iroh', 4),
        (7, 'Azula', 4), (8, 'Suki', 3), (9, 'Tenzin', 1), (10, 'Korra', 2), (11, 'Bolin', 3), (12, 'Mako', 4),
        (13, 'Jinora', 1), (14, 'Yue', 5), (15, 'Wan', 5), (16, 'Raava', 5), (17, 'Kyoshi', 3), (18, 'Roku', 4);
    INSERT INTO Phones (UserId, PlainPhone) VALUES
        (1, '03 9111 1111'), (1, '04 9222 0001'), (2, '03 9111 1112'), (2, '04 9222 0002'), (3, '03 9111 1113'),
        (4, '03 9111 1114'), (4, '04 9222 0004'), (5, '03 9111 1115'), (5, '04 9222 0005'), (6, '03 9111 1116'),
        (6, '04 9222 0006'), (7, '03 9111 1117'), (8, '03 9111 1118'), (9, '03 9111 1119'), (10, '03 9111 1120'),
        (10, '04 9222 0010'), (11, '03 9111 1121'), (12, '03 9111 1122'), (12, '04 9222 0012'), (13, '03 9111 1123'),
        (14, '03 9111 1124'), (15, '03 9111 1125'), (16, '03 9111 1126'), (16, '04 9222 0016'), (17, '03 9111 1127'),
        (18, '03 9111 1128');
END IF;
