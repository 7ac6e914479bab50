Namespace Printing.Enums
''' <summary>
''' Kvalita tisku, jak ji nabizi Printing.UI.GetList_Quality (cleny, jak je volajici jmenuji).
''' </summary>
Public Enum Quality
    [Default] = 0
    Nastaveni_Podle_Systemu = 0
    NIKDY = -1
    Draft = 1
    Normal = 2
    Medium = 2
    LQ_600 = 3
    High = 4
    Vysoke = High
    Mastering = 5
    Oboustanne = 6
End Enum
End Namespace
