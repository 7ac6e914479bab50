' Classifies a user; Oboji equals Uzivatel Or Zamestnanec, since one Or two is three.
Namespace Uzivatele.Enums
Public Enum Typ
  Uzivatel = 1
  Zamestnanec = 2
  Oboji = 3
End Enum
End Namespace
