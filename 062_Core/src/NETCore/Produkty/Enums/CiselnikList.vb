Namespace NETCore.Produkty.Enums
''' <summary>Ciselniky karet zbozi (a_Ciselnik_Seznam_Ciselniku.ID): merne jednotky 20.</summary>
Public Enum CiselnikList
    cl_MernaJednotka = 20
End Enum
End Namespace
