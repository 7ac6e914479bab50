' Defines the enumerations for order customization, release, type, limitation and dispatch, split
' across two namespaces.
Option Explicit On
Option Strict On

Namespace Objednavky

Public Enum CustomOrderTypes
  _default = 0
  _custom = 1
  _profile = 2
End Enum
End Namespace

Namespace Objednavky.Enums

Public Enum OrderReleaseType
  _NA = -1
  Immediate = 0
  Interval = 1
  ByTransport = 2
End Enum

Public Enum TypObjednavky
  _NA = -1
  Odberatele = 1
  uDodavatele = 2
End Enum

Public Enum CustomOrderLimitationOptions
  _NA = -1
  NoLimitation = 0
  NO_LIMITATION = 0
  None = 0
  LargerThanMinimum = 1
  AboveMin = 1
  AboveMinimum = 1
  LIMIT_MIN = 1
  ''' <summary>
  ''' UnderMin shares one with AboveMin, and UnderMaximum shares two with LargerThanMaximum, so
  ''' tests on these names match the same values.
  ''' </summary>
  UnderMin = 1
  LargerThanMaximum = 2
  AboveMax = 2
  LIMIT_MAX = 2
  UnderMaximum = 2
End Enum

Public Enum ExpedicniMoment
  Ihned = 1
  Kompletni = 2
  ' Jak je jmenuje uzavreni kosiku kontaktniho centra (016 BasketFinisher): po polozkach, komplet.
  PoPolozce = Ihned
  Komplet = Kompletni
End Enum
End Namespace
