' Ten consecutive right numbers, 4601 to 4610; as Integers they fit
' AccessRightManager.OveritOpravneni, which grants one to a supervisor or to a user with an
' authorized row for that ID.
Namespace NETCore.Users
''' <summary>
''' Prava (UZIVATELE_Opravneni_Pristupy.ID_Opravneni), ktera cast Partneri (046) overuje jmenem
''' pres AccessRightManager.OveritOpravneni.
''' </summary>
Public Enum AccessRights
    LoadStatistic_Overview = 4601
    LoadCollection_GlobalDiscount = 4602
    LoadCollectionDiscount = 4603
    LoadCollectionCustomerSpecialValues = 4604
    LoadCollectionSupplierSpecialValues = 4605
    LoadCollection_PriceListExport = 4606
    LoadDebtReport = 4607
    LoadInterface_Points = 4608
    LoadSetting_Customer_EShop = 4609
    LoadSetting_Supplier = 4610
End Enum
End Namespace
