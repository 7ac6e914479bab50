-- The stock rule of an item posted to stock (052 ctlPolozkyVydejky.ZapsatPolozku, Core
-- Doklady.Vydane.Doklad.ZapsatNaSklad set PrijmutoNaSklad = 1): its stock card's MJ_FIFO goes up by
-- Mnozstvi_Prijem and down by Mnozstvi_Vydej. An issue larger than the card holds is refused with
-- the marker ##TR_2001##, which 038 Database.SQLErrToText turns into the program's message. An item
-- inserted posted (Core Warehouse.Prijemka, 032's transfer documents) moves its card in that code.
CREATE TRIGGER TR_DOKLADY_Polozky_NaSklad ON DOKLADY_Polozky AFTER UPDATE AS
BEGIN
    SET NOCOUNT ON
    IF EXISTS (SELECT K.ID FROM inserted I JOIN deleted D ON D.ID = I.ID JOIN SKLAD_Karty K ON K.ID = I.ID_SkladKarta
               WHERE I.PrijmutoNaSklad = 1 AND isnull(D.PrijmutoNaSklad, 0) = 0
               GROUP BY K.ID, K.MJ_FIFO
               HAVING sum(isnull(I.Mnozstvi_Vydej, 0)) > 0 AND isnull(K.MJ_FIFO, 0) + sum(isnull(I.Mnozstvi_Prijem, 0) - isnull(I.Mnozstvi_Vydej, 0)) < 0)
    BEGIN
        RAISERROR ('##TR_2001## Pro vyskladnění není dostatečná zásoba.', 16, 1)
        ROLLBACK TRANSACTION
        RETURN
    END
    UPDATE K SET MJ_FIFO = isnull(K.MJ_FIFO, 0) + P.Pohyb
    FROM SKLAD_Karty K JOIN (SELECT I.ID_SkladKarta, sum(isnull(I.Mnozstvi_Prijem, 0) - isnull(I.Mnozstvi_Vydej, 0)) AS Pohyb
                             FROM inserted I JOIN deleted D ON D.ID = I.ID
                             WHERE I.PrijmutoNaSklad = 1 AND isnull(D.PrijmutoNaSklad, 0) = 0
                             GROUP BY I.ID_SkladKarta) P ON P.ID_SkladKarta = K.ID
END
GO
