Namespace Ciselniky
''' <summary>Ciselniky (a_Ciselnik_Seznam_Ciselniku.ID), jak je jmenuje editor priplatku AST (009).</summary>
Public Enum Type
    MERNA_JEDNOTKA = enums_CiselnikType.MernaJednotka
End Enum
End Namespace
