''' <summary>Smer pohybu polozky dokladu (DOKLADY_Polozky.ID_DruhPohybu), jak ho zapisuje editor polozky zbozi prijateho dokladu (009): nakup je prijem.</summary>
Public Enum enumDruhPohybu
    Nakup = NETCore.Enums.DruhPohybu.Prijem
End Enum

''' <summary>Typ polozky dokladu (DOKLADY_Polozky.ID_Typ), jak ho zapisuje editor polozky zbozi prijateho dokladu (009): skladova polozka je zbozi.</summary>
Public Enum enumTypSkladu
    Sklad = Global.Core.Shared.Doklady.Enums.TypPolozky.Zbozi
End Enum
