''' <summary>
''' Ciselniky (a_Ciselnik_Seznam_Ciselniku.ID), ktere casti plni jmenem.
''' </summary>
Public Enum enums_CiselnikType
    PSC = 3
    Staty = 5
    ZpusobDopravy = 10
    Mena = 19
    MernaJednotka = 20
End Enum
