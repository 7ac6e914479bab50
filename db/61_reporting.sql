-- Report files (the report engine stand-in's own form, stubs/CrystalDecisions) that
-- Core.Printing.IO and Core.AdvancedReporting.IO load, and 049's list of reports.

-- The report file of a print form (Core.Printing.IO.GetReport).
ALTER TABLE PRINT_Report ADD Report varbinary(max) NULL;

-- Reports of 049 Advanced Reporting by group; Report is the report file (Core.AdvancedReporting.IO).
CREATE TABLE AdvancedReporting_ListOfReports (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Skupina nvarchar(80) NULL,
    Popis nvarchar(500) NULL,
    Report varbinary(max) NULL
);
GO

-- What the directives' print form reads (018 Tisk_Smernice selects {Print_Smernice.ID_Trida}):
-- the layer-1 directives with the class they are filed under (ID_Parent, code list 11001).
CREATE VIEW Print_Smernice AS
SELECT ID, ID_Parent AS ID_Trida, Kod, Nazev, Text, Datum FROM SMERNICE WHERE ID_Vrstva = 1
GO

UPDATE PRINT_Report SET Report = CAST('<Report><Table Name="Print_Smernice" /></Report>' AS varbinary(max)) WHERE ID_Skupina = 27 AND Nazev = N'Směrnice'
GO
