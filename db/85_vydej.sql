-- 052 Vydej: the print link table that the delivery print (Tisk_Rozvoz) fills with the chosen
-- documents under one print number and clears after printing (PRINT_vazebni_tabulka).

CREATE TABLE PRINT_vazebni_tabulka (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Tisk int NULL,
    ID_Doklad int NULL
)
GO
