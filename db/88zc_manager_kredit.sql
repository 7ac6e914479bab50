-- 016 contact centre (MANAGER_1): the partner's trade credit before and after the due date and the
-- tolerance days, as 046's frmKredit reads and writes them and Core Partneri.Kredit.StavKreditu reads them.
ALTER TABLE SYSTEM_Kontakty ADD
    KreditPredSplatnosti float NULL,
    KreditPoSplatnosti float NULL,
    KreditTolerancePo int NULL
GO
