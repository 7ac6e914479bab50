-- Users' accesses, 007 IxleZaUzivatele (Synaptic_Uzivatele_Pristupy, menu key UZIVATELE_PRISTUPY):
-- the list of rights that the accesses in UZIVATELE_Opravneni_Pristupy (41_smernice.sql) name,
-- and std_Uzivatele, the users by name (ID, Uzivatel) that this and many parts' lists join.

-- Rights: the number that AccessRightManager.OveritOpravneni checks, its name and level.
CREATE TABLE UZIVATELE_Opravneni_Seznam (
    ID int PRIMARY KEY,
    Nazev nvarchar(255) NULL,
    ID_Level int NULL
)
GO

-- Users by name, as v_UZIVATELE_Seznam (10_core.sql) names them.
CREATE VIEW std_Uzivatele AS
SELECT UZIVATELE.ID, LTRIM(isnull(UZIVATELE.Prijmeni, '') + ' ' + isnull(UZIVATELE.Jmeno, '')) AS Uzivatel
FROM UZIVATELE
GO

-- The rights that the access overview itself checks: opening it (MainForm, UZIVATELE_PRISTUPY)
-- and its Export tool.
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (141, N'Přístupy do aplikace', 1)
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (268, N'Export seznamu', 1)
GO
