' Gives TypKartyCross its values, with _NA at -1 apart from 1 and 2.
Namespace Enums
Public Enum TypKartyCross
    _NA = -1
    Vlastni = 1
    Vyrobce = 2
End Enum
End Namespace
