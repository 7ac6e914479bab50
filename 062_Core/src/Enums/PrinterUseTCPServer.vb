Namespace Enums
''' <summary>
''' Zda tisk jde pres tiskovy server (OBROLIN_PrintSpooler) nebo primo na tiskarnu (cleny, jak je
''' volajici jmenuji).
''' </summary>
Public Enum PrinterUseTCPServer
    [Default] = 0
    UseDefault = 0
    VychoziChovaniTiskarny = 0
    NULL = -1
    None = -1
    NotSet = -1
    _NA = -1
    NeVybrano = -1
    NEtisknout = -2
    Yes = 1
    PouzivatPServera = 1
    ServerDefault = 1
    PouzivatPSAuzivatelePotvrdit = 2
    UseSettings = 3
    SettingRequired = 3
    PrinterOrTcp = 4
    InternalInputOutput = 5
End Enum
End Namespace
