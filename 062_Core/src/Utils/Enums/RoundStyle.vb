Namespace Utils.Enums
''' <summary>
''' Zpusob nebo rad zaokrouhleni pro UtilsNumeric.Round (cleny, jak je volajici jmenuji).
''' Hodnoty 1 az 9 jsou zpusob, hodnoty 100 + n rad (n desetinnych mist, zaporne n desitky ...).
''' </summary>
Public Enum RoundStyle
    None = 0
    NoRound = 0
    Zadne = 0
    Matematicky = 1
    Cislo = 1
    round = 1
    Banker = 4
    Trisetiny = 103
    _0_001 = 103
    DecThousand = 103
    Setiny = 102
    _0_01 = 102
    Hundredths = 102
    DecHundred = 102
    Desetiny = 101
    _0_1 = 101
    [Decimal] = 101
    Jednotky = 100
    _1 = 100
    [Integer] = 100
    Desitky = 99
    _10 = 99
    Ten = 99
    Stovky = 98
    _100 = 98
    Hundred = 98
    Tisice = 97
    _1000 = 97
    Thousand = 97
End Enum
End Namespace
