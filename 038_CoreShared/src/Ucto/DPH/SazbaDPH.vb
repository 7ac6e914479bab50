' Pairs a rate identifier with its numeric rate as a value type.
Option Explicit On
Option Strict On

Namespace Ucto.DPH
Public Structure SazbaDPH
  Public IDSazba As Integer
  Public Sazba As Double
End Structure
End Namespace
