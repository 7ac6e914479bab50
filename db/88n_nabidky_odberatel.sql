-- 036 Nabidky, the customer offer card (NabidkaOdberatel): 052's customer and recipient panels
-- (ctlOdberatel, ctlPrijemce) read and write the customer's and recipient's phone on the offer.
ALTER TABLE NABIDKY ADD
    ODB_Telefon nvarchar(50) NULL,
    PRJ_Telefon nvarchar(50) NULL
GO
