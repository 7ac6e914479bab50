' Classifies stock movements: issue and receipt kinds, costing method, movement direction and
' document row type.
Namespace NETCore.Sklad.Enums
''' <summary>
''' Inventura and InterniPrevod here have different values from the same names in DruhPrijmu.
''' </summary>
Public Enum DruhVydeje
  BeznyVydej = 1
  VydejDoVyroby = 2
  LikvidaceZasob = 3
  OstatniVydej = 99

  Dobropis = 101
  Reklamace = 102

  Inventura = 201
    Rezie = 202
    InterniPrevod = 203
    Rezervace = 204

End Enum

Public Enum TypSkladoveCeny
  PrumernaCena = 1
  FiFoCena = 2
End Enum

Public Enum DruhPohybu
  Prijem = 1
  Vydej = 2
    PrevodZeSkladu = 3
    PrevodNaSklad = 4
End Enum

Public Enum DruhPrijmu

  BeznyPrijem = 1
  VydejNaReklamaci = 9
  Inventura = 11
  InterniPrevod = 12
  PrijemZVyroby = 13

End Enum
''' <summary>
''' Typ radku dokladu zapisovany vydejkou do DOKLADY_Polozky.ID_Typ.
''' </summary>
Public Enum TypDokladu
  Sluzba = 2
  Komentar = 6
End Enum
End Namespace
