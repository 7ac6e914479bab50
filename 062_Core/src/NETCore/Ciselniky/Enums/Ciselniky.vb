Namespace NETCore.Ciselniky.Enums
''' <summary>Ciselniky a_Ciselnik podle CiselnikID, jak je jmenuji importy dokladu od dodavatelu (023).</summary>
Public Enum Ciselniky
    Mena = CiselnicekList.TypyMeny
End Enum
End Namespace
