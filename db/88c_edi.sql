-- 023 EDI, on-line exchange with suppliers: a supplier's login to its service (shared, or one per
-- centre with its service settings), the address of its service and its intermediary.

-- Supplier: shared login and address of its service (046 frmEDILogins, FrmNastaveniDodavatele).
ALTER TABLE SYSTEM_Kontakty ADD
    WEB2_Login nvarchar(50) NULL,
    WEB2_Pass nvarchar(50) NULL,
    WEB2_URL nvarchar(255) NULL,
    ID_Prostrednik int NULL
GO

-- Supplier's login per centre (046 FrmEDILoginStrediska) and the settings of its on-line service
-- for that centre (an XML element Configuration whose attributes the imports read).
CREATE TABLE SYSTEM_Kontakty_EDISettings (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPartner int NULL,
    IDStredisko int NULL,
    Login nvarchar(50) NULL,
    Pass nvarchar(50) NULL,
    FullEdi int NULL,
    OnlineWSConfiguration nvarchar(max) NULL
)
GO
