-- Tables that the SQL Server stand-in's own tests use (tests/SqlServerTests.vb).
CREATE TABLE [dbo].[TEST_Polozky] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Nazev] nvarchar(100) NULL,
    [Poznamka] nvarchar(max) NULL,
    [Aktivni] bit NOT NULL DEFAULT ((1)),
    [Cena] money NULL,
    [Datum] datetime NULL DEFAULT (getdate())
)
GO
INSERT INTO TEST_Polozky (Nazev, Poznamka, Aktivni, Cena, Datum) VALUES (N'Šroub', NULL, 1, 12.5, '14.12.2026 10:30:00')
INSERT INTO TEST_Polozky (Nazev, Poznamka, Aktivni, Cena, Datum) VALUES (N'Matice', N'M8', 0, 3.25, '2026-12-01')
GO
