Namespace DateTime
''' <summary>Datum, ktere nemusi byt zadane: Valid rika, zda Value plati.</summary>
Public Structure IxlezaDateTime
    Public Valid As Boolean
    Public Value As Date
End Structure
End Namespace
