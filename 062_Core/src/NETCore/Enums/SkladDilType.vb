Namespace NETCore.Enums
''' <summary>Druh dilu vyrobku (DOKLADY_Vyroba_Polozky.ID_Typ), jak ho cisluje DatabaseAdapter.enumKomponentaTyp.</summary>
Public Enum SkladDilType
    Zbozi = 1
    Sluzby = 3
End Enum
End Namespace
