' Period units, quarters and months, each numbered from 1. Perioda marks not set with -1 and
' leaves 5 unused.
Namespace Periody.Enums

    Public Enum Perioda As Integer
        _NA = -1
        Den = 1
        Tyden = 2
        Mesic = 3
        Ctvrtleti = 4
        Rok = 6
        Desetileti = 7
    End Enum

    Public Enum Ctvrtleti As Integer
        Q1 = 1
        Q2 = 2
        Q3 = 3
        Q4 = 4
    End Enum

    Public Enum Mesice As Integer
        Leden = 1
        ''' <summary>
        ''' Each month is Leden plus an offset, so the values run 1 to 12 in list order. Changing
        ''' Leden shifts all twelve.
        ''' </summary>
        Unor = Leden + 1
        Brezen = Leden + 2
        Duben = Leden + 3
        Kveten = Leden + 4
        Cerven = Leden + 5
        Cervenec = Leden + 6
        Sprpen = Leden + 7
        Zari = Leden + 8
        Rijen = Leden + 9
        Listopad = Leden + 10
        Prosinec = Leden + 11
    End Enum
End Namespace
