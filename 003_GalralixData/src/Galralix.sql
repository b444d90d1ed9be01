-- Galralix database: the tables the program reads and writes, with the rows it starts with.
-- T-SQL for SQL Server.

CREATE TABLE Prefix (PrefixId INT IDENTITY(1,1) PRIMARY KEY, PrefixName NVARCHAR(50) NOT NULL, OnlyStudent BIT NOT NULL DEFAULT 0);
CREATE TABLE Users (UserId INT IDENTITY(1,1) PRIMARY KEY, PrefixId INT, FirstName NVARCHAR(100), LastName NVARCHAR(100),
    IdCard NVARCHAR(13), UserName NVARCHAR(50), Password NVARCHAR(50));
CREATE TABLE Province (PROVINCE_ID INT IDENTITY(1,1) PRIMARY KEY, PROVINCE_CODE NVARCHAR(2), PROVINCE_NAME NVARCHAR(150), GEO_ID INT);
CREATE TABLE Amphur (AMPHUR_ID INT IDENTITY(1,1) PRIMARY KEY, AMPHUR_CODE NVARCHAR(4), AMPHUR_NAME NVARCHAR(150), GEO_ID INT, PROVINCE_ID INT);
CREATE TABLE District (DISTRICT_ID INT IDENTITY(1,1) PRIMARY KEY, DISTRICT_CODE NVARCHAR(6), DISTRICT_NAME NVARCHAR(150), AMPHUR_ID INT,
    PROVINCE_ID INT, GEO_ID INT);
CREATE TABLE School (SchoolId INT IDENTITY(1,1) PRIMARY KEY, SchoolName NVARCHAR(200), AddressSchool NVARCHAR(500),
    ProvinceId INT, AmphurId INT, DistrictId INT);
CREATE TABLE Teacher (TeacherId INT IDENTITY(1,1) PRIMARY KEY, TeacherFirstName NVARCHAR(100), TeacherLastName NVARCHAR(100),
    TeacherAddress NVARCHAR(500), ContactNumber NVARCHAR(20), PrefixId INT, ProvinceId INT, AmphurId INT, DistrictId INT);
CREATE TABLE Class (ClassId INT IDENTITY(1,1) PRIMARY KEY, ClassName NVARCHAR(50), Grade INT);
CREATE TABLE Parent (ParentId INT IDENTITY(1,1) PRIMARY KEY, IdCard NVARCHAR(13), PrefixId INT, FirstName NVARCHAR(100),
    LastName NVARCHAR(100), Sex NVARCHAR(10), Address NVARCHAR(500), Zipcode NVARCHAR(5), Phone NVARCHAR(20), Job NVARCHAR(100),
    Location NVARCHAR(200), ProvinceId INT, AmphurId INT, DistrictId INT);
CREATE TABLE Student (StudentId INT IDENTITY(1,1) PRIMARY KEY, IdCard NVARCHAR(13), StudentCode NVARCHAR(20), PrefixId INT,
    FirstName NVARCHAR(100), LastName NVARCHAR(100), Sex NVARCHAR(10), Birthday DATETIME, Address NVARCHAR(500), Zipcode NVARCHAR(5),
    Phone NVARCHAR(20), BloodGroup NVARCHAR(5), MedicalProblem NVARCHAR(500), DoilyPocketMoney NVARCHAR(50), LearningProblem NVARCHAR(500),
    SchoolId INT, ParentId INT, ProvinceId INT, AmphurId INT, DistrictId INT, Year INT, ClassId INT, Term INT, TeacherId INT, Status INT);
CREATE TABLE ScoreJunior (ScoreJuniorId INT IDENTITY(1,1) PRIMARY KEY, Grade INT, StudentId INT, TotalBadPoint INT, TotalGoodPoint INT);
CREATE TABLE ScoreSenior (ScoreSeniorId INT IDENTITY(1,1) PRIMARY KEY, Grade INT, StudentId INT, TotalBadPoint INT, TotalGoodPoint INT);
CREATE TABLE GoodBehavedCategory (GoodBehavedCategoryId INT IDENTITY(1,1) PRIMARY KEY, GoodBehavedCategoryName NVARCHAR(200),
    GoodBehavedCategoryPoint INT);
CREATE TABLE MisconductCategory (MisconductCategoryId INT IDENTITY(1,1) PRIMARY KEY, MisconductCategoryName NVARCHAR(200),
    MisconductCategoryPoint INT);
CREATE TABLE GoodBehavedCategoryTransaction (GoodBehavedCategoryTransactionId INT IDENTITY(1,1) PRIMARY KEY, GoodBehavedCategoryId INT,
    UserId INT, StudentId INT, GoodBehavedCategoryDate DATETIME, GoodBehavedCategoryYear INT, GoodBehavedCategoryTerm INT,
    GoodBehavedCategoryClassId INT, GoodBehavedCategoryTeacherId INT);
CREATE TABLE MisconductCategoryTransaction (MisconductCategoryTransactionId INT IDENTITY(1,1) PRIMARY KEY, MisconductCategoryId INT,
    UserId INT, MisconductCategoryDate DATETIME, MisconductCategoryYear INT, MisconductCategoryTerm INT,
    MisconductCategoryClassId INT, MisconductCategoryTeacherId INT, StudentId INT);
CREATE TABLE Penalty (PenaltyId INT IDENTITY(1,1) PRIMARY KEY, PenaltyName NVARCHAR(200), PenaltyScoreFrom INT, PenaltyScoreTo INT);
CREATE TABLE Award (AwardId INT IDENTITY(1,1) PRIMARY KEY, AwardName NVARCHAR(200), AwardScoreFrom INT, AwardScoreTo INT);
CREATE TABLE Appointment (AppId INT IDENTITY(1,1) PRIMARY KEY, Year INT, Grade INT, AppDate DATETIME, AppTime NVARCHAR(20),
    StudentId INT, Remark NVARCHAR(200), AppStatus INT, AppType INT);

INSERT INTO Prefix (PrefixName, OnlyStudent) VALUES (N'เด็กชาย', 1);
INSERT INTO Prefix (PrefixName, OnlyStudent) VALUES (N'เด็กหญิง', 1);
INSERT INTO Prefix (PrefixName, OnlyStudent) VALUES (N'นาย', 0);
INSERT INTO Prefix (PrefixName, OnlyStudent) VALUES (N'นาง', 0);
INSERT INTO Prefix (PrefixName, OnlyStudent) VALUES (N'นางสาว', 0);

INSERT INTO Users (PrefixId, FirstName, LastName, IdCard, UserName, Password) VALUES (3, N'ผู้ดูแล', N'ระบบ', N'1100000000001', N'admin', N'admin');

INSERT INTO Province (PROVINCE_CODE, PROVINCE_NAME, GEO_ID) VALUES (N'10', N'กรุงเทพมหานคร', 2);
INSERT INTO Province (PROVINCE_CODE, PROVINCE_NAME, GEO_ID) VALUES (N'50', N'เชียงใหม่', 1);
INSERT INTO Province (PROVINCE_CODE, PROVINCE_NAME, GEO_ID) VALUES (N'40', N'ขอนแก่น', 3);
INSERT INTO Amphur (AMPHUR_CODE, AMPHUR_NAME, GEO_ID, PROVINCE_ID) VALUES (N'1001', N'เขตพระนคร', 2, 1);
INSERT INTO Amphur (AMPHUR_CODE, AMPHUR_NAME, GEO_ID, PROVINCE_ID) VALUES (N'1002', N'เขตดุสิต', 2, 1);
INSERT INTO Amphur (AMPHUR_CODE, AMPHUR_NAME, GEO_ID, PROVINCE_ID) VALUES (N'5001', N'เมืองเชียงใหม่', 1, 2);
INSERT INTO Amphur (AMPHUR_CODE, AMPHUR_NAME, GEO_ID, PROVINCE_ID) VALUES (N'5002', N'จอมทอง', 1, 2);
INSERT INTO Amphur (AMPHUR_CODE, AMPHUR_NAME, GEO_ID, PROVINCE_ID) VALUES (N'4001', N'เมืองขอนแก่น', 3, 3);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'100101', N'พระบรมมหาราชวัง', 1, 1, 2);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'100102', N'วังบูรพาภิรมย์', 1, 1, 2);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'100201', N'ดุสิต', 2, 1, 2);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'100202', N'วชิรพยาบาล', 2, 1, 2);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'500101', N'ศรีภูมิ', 3, 2, 1);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'500102', N'พระสิงห์', 3, 2, 1);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'500201', N'บ้านหลวง', 4, 2, 1);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'400101', N'ในเมือง', 5, 3, 3);
INSERT INTO District (DISTRICT_CODE, DISTRICT_NAME, AMPHUR_ID, PROVINCE_ID, GEO_ID) VALUES (N'400102', N'สำราญ', 5, 3, 3);

INSERT INTO Penalty (PenaltyName, PenaltyScoreFrom, PenaltyScoreTo) VALUES (N'พักการเรียน', -99999, 0);
INSERT INTO Penalty (PenaltyName, PenaltyScoreFrom, PenaltyScoreTo) VALUES (N'ทำกิจกรรมปรับเปลี่ยนพฤติกรรม', 1, 30);
INSERT INTO Penalty (PenaltyName, PenaltyScoreFrom, PenaltyScoreTo) VALUES (N'เชิญผู้ปกครองมาพบ', 31, 50);
INSERT INTO Penalty (PenaltyName, PenaltyScoreFrom, PenaltyScoreTo) VALUES (N'ทำทัณฑ์บน', 51, 70);
INSERT INTO Penalty (PenaltyName, PenaltyScoreFrom, PenaltyScoreTo) VALUES (N'ว่ากล่าวตักเตือน', 71, 100);
INSERT INTO Penalty (PenaltyName, PenaltyScoreFrom, PenaltyScoreTo) VALUES (N'ส่งต่อผู้เชี่ยวชาญ', 101, 99999);

INSERT INTO Award (AwardName, AwardScoreFrom, AwardScoreTo) VALUES (N'เกียรติบัตรระดับดี', 60, 79);
INSERT INTO Award (AwardName, AwardScoreFrom, AwardScoreTo) VALUES (N'เกียรติบัตรระดับดีมาก', 80, 99);
INSERT INTO Award (AwardName, AwardScoreFrom, AwardScoreTo) VALUES (N'เกียรติบัตรระดับดีเด่น', 100, 99999);
