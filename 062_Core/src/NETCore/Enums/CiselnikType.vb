Namespace NETCore.Enums
''' <summary>Ciselniky podle jmena (a_Ciselnik_Seznam_Ciselniku.ID), jak je cisluje Ciselniky.E_Ciselnik.CiselnikType.</summary>
Public Enum CiselnikType
    MJednotka = 20
End Enum
End Namespace
