-- 019 ShareTasks (UITaskEditor, 'Naplánované úlohy'): the scheduled task sets that Core's
-- ctlUlohySady lists. A set is a GLOBAL_Tasks row without a parent set (ID_Sada null or -1).
CREATE TABLE GLOBAL_Tasks (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sada int NULL,
    Popis nvarchar(255) NULL,
    DenTydne int NULL,
    Den int NULL,
    Mesic int NULL,
    Hodina int NULL,
    Minuta int NULL,
    Active bit NULL
)
GO
