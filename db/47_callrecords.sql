-- Telephone call records, 014 ixlezacallrecords (menu key KONTAKTY_HOVORY): the list by date,
-- the player (note of a record, recording downloaded from the exchange), export and e-mail.
-- Contacts (046 Partneri) are here only as far as the call list names them.

-- Contacts: the partner's name that lists show through V_KONTAKTY_NAZEV.
CREATE TABLE SYSTEM_KONTAKTY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    NazevFirmy nvarchar(255) NULL
)
GO

CREATE VIEW V_KONTAKTY_NAZEV AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev
FROM SYSTEM_KONTAKTY
GO

-- One recorded call. Smer: direction flag (its meaning depends on the exchange type).
-- CallRecord: the recording the exchange's helper server downloaded; DownloadCallRecordRequest:
-- 1 download asked, 3 downloaded, -1 or NULL nothing asked (Core.PBX.Enums.ThreeCXServerCommunicationStatus).
CREATE TABLE PHONE_CallsRecords (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    IDKontakt int NULL,
    FileName nvarchar(500) NULL,
    CisloVolaneho nvarchar(50) NULL,
    CisloVolajiciho nvarchar(50) NULL,
    Smer int NULL,
    Poznamka nvarchar(max) NULL,
    CallRecord varbinary(max) NULL,
    DownloadCallRecordRequest int NULL
)
GO
