-- 016 Manager, the rest of the contact centre. Which purchase price a role shows in the product list and actions (User.RolePriceView), and
-- the percentage added to it.
ALTER TABLE UZIVATELE_Role ADD PriceViewType int NULL, PriceViewPercentAdd float NULL
GO

-- Printing an order between branches (Stredisko.TiskMeziPobObj*): the supplying warehouse's
-- centre prints the order, with which report, on which printer or virtual printer.
ALTER TABLE PROVOZOVNY_CIS_Strediska ADD TiskMeziPobObj int NULL, TiskMeziPobObj_IDReport int NULL, TiskMeziPobObj_TiskPresVS int NULL, TiskMeziPobObj_VSName nvarchar(100) NULL, TiskMeziPobObj_PrinterName nvarchar(255) NULL
GO
