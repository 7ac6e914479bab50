Namespace My.Enums
''' <summary>
''' Prava (UZIVATELE_Opravneni_Pristupy.ID_Opravneni), ktera 052 overuje jako Core.My.Enums.Opravneni.
''' </summary>
Public Enum Opravneni
    ''' <summary>Pridani, zmena a odstraneni polozek vydejky (052 ctlPolozkyVydejky).</summary>
    VYDEJKY_Upravit_Polozku = 4660
End Enum
End Namespace
