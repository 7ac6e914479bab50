Namespace NETCore.Users.Enums
''' <summary>
''' Zakladni prava, ktera seznamy overuji jmenem pres AccessRightManager.OveritOpravneni
''' (seznam prijemek 009: export tabulky).
''' </summary>
Public Enum ZakladniPravo
    Export = 100
End Enum
End Namespace
