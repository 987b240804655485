CREATE TABLE StylePhotos (ID INTEGER PRIMARY KEY, StyleName nvarchar(100) COLLATE NOCASE, GarmentType int, ProgramFlag int, Image1Data image, Image2Data image, Image3Data image);
CREATE TABLE ChartPhotos (ID INTEGER PRIMARY KEY, ChartName nvarchar(100) COLLATE NOCASE, BodyType int, ChartType int, Image1Data image, Image2Data image, Image3Data image);
