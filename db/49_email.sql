-- Tables that 031 IxleZa.Email reads and writes (frmSendEmail, frmSendMultiEmail): the users'
-- mail accounts that the sender list offers (Core's Settings.User.Email), the CRM session that
-- each sent multi-recipient message leaves at its partner (Core's CRM.UI.AddSession). The name
-- columns that Partner.Nazev puts in for [OSLOVENI] are added by 50_astzalohy.sql. The system
-- sender is the SMTP rows of Z_SYSTEM_GLOBAL_SETTING (038 SettingForIxlezaWeb).

-- A user's mail accounts: Hlavni=1 is the user's own (main) account, the others are additional
-- accounts, each with its SMTP server and sender address (Email).
CREATE TABLE UZIVATELE_Emaily (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NOT NULL,
    Hlavni int NULL,
    Email nvarchar(255) NULL,
    SMTPServer nvarchar(255) NULL,
    SMTPPort int NULL,
    SMTPLogin nvarchar(255) NULL,
    SMTPPass nvarchar(255) NULL
)
GO

-- CRM sessions (jednani) with a partner (IDKontakt) by a user.
CREATE TABLE SYSTEM_Kontakty_CRM_Session (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDKontakt int NULL,
    IDUzivatel int NULL,
    ID_Doklad int NULL,
    ID_Pripad int NULL,
    Datum datetime NULL,
    IDTypCRMKontakt nvarchar(50) NULL,
    Priorita int NULL,
    Popis nvarchar(max) NULL,
    Duvod nvarchar(max) NULL,
    CRM_Done int NULL
)
GO
