Namespace NETCore
''' <summary>Typ objednavky (OBJEDNAVKY.ID_Typ), jak jej cte import polozek z objednavek (009 ImportObjednavek).</summary>
Public Enum ITypDokladu
    Objednavka = Objednavky.Enums.TypObjednavky.Vydana
End Enum
End Namespace
