CREATE TABLE SpecTemplates (ID INTEGER PRIMARY KEY, TemplateName nvarchar(100), Type int);
