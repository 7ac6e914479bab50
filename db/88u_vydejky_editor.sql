-- 052 Vydej: the delivery-note editor (Vydejka, ctlPolozkyVydejky, frmCustomerConfirmation,
-- frmZmenaKurzuVydejka): the note's dispatch kind and exchange rate, the customer's confirmation
-- with its reservations and solution, the item's delivery note; price-action items that an issue
-- closes once the stock is sold out (Core Marketing.CenoveAkce.CloseActionItems).
ALTER TABLE DOKLADY_Prijemky ADD
    ID_OdeslaniZpusob int NULL,
    Kurz float NULL,
    IDCustomerConfirmationDate datetime NULL,
    IDCustomerConfirmationNotes nvarchar(200) NULL,
    IDCustomerConfirmationSolving nvarchar(200) NULL
GO

ALTER TABLE DOKLADY_Polozky ADD
    ID_DodaciList int NULL
GO

CREATE TABLE SKLAD_Produkty_Akce_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Akce int NULL,
    ID_Produkt int NULL,
    ID_Typ int NULL,
    Cena float NULL,
    Sleva float NULL,
    Poznamka nvarchar(255) NULL,
    DoVyprodani int NULL,
    Uzavreno int NULL
)
GO
