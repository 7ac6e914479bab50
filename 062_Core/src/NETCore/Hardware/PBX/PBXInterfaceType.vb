Namespace NETCore.Hardware.PBX
''' <summary>
''' Druh rozhrani telefonni ustredny (nastaveni SettingForPBX.UsedPBXInterfaceType, sloupec
''' PBXType linek). 0 = zadna ustredna; linky s rizenim hovoru (vytaceni) maji 3 a 4.
''' </summary>
Public Enum PBXInterfaceType
    SitelNone = 0
    [Default] = SitelNone
    SitelNetcom3 = 1
    Avaya = 2
    SitelNetcom4OTS = 3
    SitelNetcom4Proxy = 4
    CallerIDDefaultPort = 5
    CallerIDHyperTerminalTCPIP = 6
    CallerIDHyperTerminalUSB = 7
    CallmasterTCPIP = 8
    Paralela = 9
    Elvacs = 10
    AudioRecordsNew = 11
    NextImportServer = 12
    NextImportServerWithDownload = 13
    ThreeCX = 14
    ThreeCX6 = 15
    TapiIxlezaSkills = 16
    VoipIxlezaSkills = 17
End Enum
End Namespace
