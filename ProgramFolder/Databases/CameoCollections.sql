CREATE TABLE Collections (ID INTEGER PRIMARY KEY, Name nvarchar(100) COLLATE NOCASE, Collection nvarchar(100) COLLATE NOCASE, GarmentType int, ImageName nvarchar(255) COLLATE NOCASE, StyleName nvarchar(100) COLLATE NOCASE);
CREATE TABLE Styles (ID INTEGER PRIMARY KEY, StyleName nvarchar(100) COLLATE NOCASE, Collection nvarchar(100) COLLATE NOCASE, GarmentType int, ImageName nvarchar(255) COLLATE NOCASE);
INSERT INTO Collections (Name, Collection, GarmentType) VALUES ('PMB01-C', 'PMB01-C', 14), ('PMB02-C', 'PMB02-C', 14), ('PMB03-C', 'PMB03-C', 14), ('PMB04-C', 'PMB04-C', 14);
