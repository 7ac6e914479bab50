' Groups a supplier's integer quantities, price, TypCeny and currency with a Valid flag.
Namespace NavrharObjednavek

Public Structure DYN_Cols
    Public IDDodavatel As Integer
    Public [Skladem] As Integer
    Public [Min] As Integer
    Public [Max] As Integer
    Public Valid As Boolean

    Public Cena As Double
    Public TypCeny As TypCeny
    Public Mena As Core.NETCore.WorldRegions.Currency.CurrencyInfo


    ''' <summary>
    ''' Keys 0 to 5 follow field order; IDDodavatel and Valid have none.
    ''' </summary>
    Public Enum ColKeys
        Skladem_ = 0
        Min_ = 1
        Max_ = 2
        Cena_ = 3
        TypCeny_ = 4
        Mena_ = 5
    End Enum


End Structure

End Namespace
