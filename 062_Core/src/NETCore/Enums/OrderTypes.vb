Namespace NETCore.Enums
''' <summary>
''' Druh objednavky odberatele (rezimy objednavani partnera).
''' </summary>
Public Enum OrderTypes
    Standard = 0
    Intraday = 1
    PersonalFast = 2
    Stock = 3
    StockProducent = 4
    ' Jmeno, ktere pouziva ctlOrderConfigStock (vlastni nastaveni skladove objednavky).
    STOCK_CUSTOM = Stock
End Enum
End Namespace
