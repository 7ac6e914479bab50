-- 016 Manager: closing the contact centre's basket (BasketFinisher, frmFinishBasket). The basket
-- row's foreign-currency prices, price-action, do-not-order and vehicle flags, its recipient and
-- the customer order it was closed into; the centre's expedition type and central ordering.
ALTER TABLE SKLAD_Kosik ADD
    ID_Objednavka int NULL,
    ID_Prijemce int NULL,
    ID_Vozidlo int NULL,
    Je_CenovaAkce int NULL,
    Neobjednavat int NULL,
    Cena_MJ_Cizi float NULL,
    Cena_MJ_Pult_Cizi float NULL
GO

ALTER TABLE PROVOZOVNY_CIS_Strediska ADD
    TypExpedice int NULL,
    CentralniObjednavky int NULL,
    CentralniObjednavky_IDStredisko int NULL,
    CentralniObjednavky_IDSklad int NULL
GO
