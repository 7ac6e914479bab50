' Serializable pair of Double values, Bonus and BonusSDph, both starting at zero.
Namespace RALMETEC
<Serializable()> _
Public Class BonusPair
    Public Property Bonus As Double = 0
    Public Property BonusSDph As Double = 0

End Class
End Namespace
