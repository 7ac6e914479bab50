Namespace NETCore.Ciselniky
''' <summary>
''' Ciselniky (a_Ciselnik_Seznam_Ciselniku.ID), jak je jmenuje pruvodce novym prijatym dokladem (009 AddDokladWizard).
''' </summary>
Public Enum CiselnikyEnum
    Cis_Mena = E_Ciselnik.CiselnikType.Mena
End Enum
End Namespace
