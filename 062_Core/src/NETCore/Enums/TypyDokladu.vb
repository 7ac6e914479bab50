Namespace NETCore.Enums
''' <summary>Druh dokladu v DOKLADY.ID_TypDokladu, jak jej jmenuji statistiky (041); cisla jako Doklady.Enums.Druhy (038).</summary>
Public Enum TypyDokladu
    DodaciList = 15
End Enum
End Namespace
