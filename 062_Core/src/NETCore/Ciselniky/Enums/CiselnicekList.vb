Namespace NETCore.Ciselniky.Enums
''' <summary>Ciselniky a_Ciselnik podle CiselnikID, jak je plni Ciselnik.FillList.</summary>
Public Enum CiselnicekList
    TypyMeny = 19
End Enum
End Namespace
