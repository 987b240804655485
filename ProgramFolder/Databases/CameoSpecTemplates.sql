CREATE TABLE SpecTemplates (ID INTEGER PRIMARY KEY, TemplateName nvarchar(100) COLLATE NOCASE, Type int);
