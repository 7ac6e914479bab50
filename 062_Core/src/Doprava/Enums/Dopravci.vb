Namespace Doprava.Enums
''' <summary>
''' Dopravci exportu zasilek (044 FrmExport): format souboru a nastaveni odeslani dopravci
''' (DOPRAVA_Export_Dopravci.ID_Dopravce).
''' </summary>
Public Enum Dopravci
    Neni = 0
    Dpd = 1
    Dpd_new = 2
    Dpd_sk_new = 3
    PPL = 4
    PPL_xml = 5
    cd_kurier = 6
    EMS = 7
    TNT_InNight_CR = 8
    TNT_InNight_SK = 9
    CzechPost_DR = 10
    CzechPost_EMS_D = 11
    CzechPost_EMS_P = 12
    GLS_Data = 13
    GLS_DobirkovyTestovaciSoubor = 14
    GEIS_SK_Data = 15
    GEIS_SK_Data_dobirka = 16
End Enum
End Namespace
