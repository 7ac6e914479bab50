-- Messages between users (030 IxleZaComunicator; Core's Communicator.Controller): the message
-- centre lists them, the compose panel and Controller send them, PCL.SendMessage fills a row that
-- Database.NewID made. ID_Typ 0 = for everyone, 1 = private, other or NULL = system message;
-- Priorita 0-1 normal, 2-3 high. Flags are int: the code reads isnull(IsReaded,0)=0.
CREATE TABLE NETCOM_Messages (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    ID_Odesilatel int NULL,
    ID_Prijemce int NULL,
    Priorita int NULL,
    IsReaded int NULL,
    Datum datetime NULL,
    Text nvarchar(1000) NULL
)
GO

-- User names as the message lists show them (sender, recipient, conversation partner).
CREATE VIEW v_UZIVATELE_Jmeno AS
SELECT UZIVATELE.ID, LTRIM(isnull(UZIVATELE.Prijmeni, '') + ' ' + isnull(UZIVATELE.Jmeno, '')) AS Uzivatel,
       UZIVATELE.Je_Uzivatel, isnull(UZIVATELE.Archivace, 0) AS Je_Archivovan
FROM UZIVATELE
GO
