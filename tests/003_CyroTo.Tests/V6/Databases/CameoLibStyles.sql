INSERT INTO StyleOptions (StyleName, GarmentType, ProgramFlag, DateEntered, Active, UStyle, Description, FrontView) VALUES ('Tunic A', 2, 1, '1/2/2019', 1, 3, 'Side slits', 'FRONT1.PNG');
INSERT INTO StyleSettings (StyleName, GarmentType, ProgramFlag, FNeckDepth, BustPtVert) VALUES ('Tunic A', 2, 1, 3.25, 10.5);
INSERT INTO StyleSettings2 (StyleName, GarmentType, ProgramFlag, AHeight) VALUES ('Tunic A', 2, 1, 2.5);
INSERT INTO StyleText (StyleName, GarmentType, ProgramFlag, UStyle, Collar) VALUES ('Tunic A', 2, 1, 'Princess', 'Shawl');
INSERT INTO FitDefaults (ChartName, GarmentType, ProgramFlag, ChestEase) VALUES ('Ann Lee', 2, 1, 2.5);
INSERT INTO Defaults (ChartName, GarmentType, ProgramFlag, Seams) VALUES ('Ann Lee', 2, 1, 0.625);
