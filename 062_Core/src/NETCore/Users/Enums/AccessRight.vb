Namespace NETCore.Users.Enums
''' <summary>
''' Prava seznamu prijatych dokladu (009), overovana jmenem pres AccessRightManager.OveritOpravneni
''' (UZIVATELE_Opravneni_Pristupy.ID_Opravneni): export tabulky a zmena dodavatele dokladu.
''' </summary>
Public Enum AccessRight
    XX_Export_Prijate = 90
    DokladyPrijate_Zmena_Dodavatele = 91
End Enum
End Namespace
