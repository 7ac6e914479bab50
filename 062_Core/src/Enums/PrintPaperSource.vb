Namespace Enums
''' <summary>
''' Zdroj papiru tiskarny, jak ho nabizi Printing.UI.GetList_PaperSource (cleny, jak je volajici
''' jmenuji).
''' </summary>
Public Enum PrintPaperSource
    NeVybrano = -1
    UserSetting = 0
    [Default] = 1
    Automaticky = 2
    AutomaticFeed = 3
    AutoSelectedByPrinter = 4
    FormSource = 5
    Thick = 6
    PrintPaperSourceAll = 7
    NEZADANO = -2
End Enum
End Namespace
