' Names permission IDs 4621 to 4629 so callers can check rights by name. Each value must equal the
' ID stored for that right.
Namespace NETCore.Enums.Core
''' <summary>
''' Prava (UZIVATELE_Opravneni_Pristupy.ID_Opravneni), ktera casti overuji jmenem
''' (NETCore.Enums.Core.Opravneni.*).
''' </summary>
Public Enum Opravneni
    Banka_Zavazky_Pohledavky_Prehled = 4621
    Ceny_DodatecneSlevy = 4622
    Ceny_Kopie_Cenove_Nastaveni_Odberatel = 4623
    Cis_Zbozi_Bonusy_Nastaveni = 4624
    Export_Naklady = 4625
    Kontakty_Sloucit_Partnery = 4626
    Nakupy_Nakup_Zobrazit = 4627
    Nastaveni_Misto_Bez_Slev = 4628
    Zbozi_Mazani_Karet = 4629
End Enum
End Namespace
