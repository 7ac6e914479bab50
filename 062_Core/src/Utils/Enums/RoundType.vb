Namespace Utils.Enums
''' <summary>
''' Smer nebo rad zaokrouhleni pro UtilsNumeric.Round (cleny, jak je volajici jmenuji); hodnoty
''' jako u RoundStyle.
''' </summary>
Public Enum RoundType
    None = 0
    Matematicky = 1
    Math = 1
    Mathematically = 1
    NearestRound = 1
    LessThenFive5Less = 1
    Nahoru = 2
    Up = 2
    Dolu = 3
    Down = 3
    Setiny = 102
    _2des = 102
    Zaokrouhleni2Decimal = 102
End Enum
End Namespace
