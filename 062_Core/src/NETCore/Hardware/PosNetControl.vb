' Names the PosNet tender slots that the register uses.
Namespace NETCore.Hardware
''' <summary>Pokladna PosNet: platidla (cislo platidla v pokladne).</summary>
Public Class PosNetControl

    ''' <summary>
    ''' Slots 1, 3 and 4 have no member.
    ''' </summary>
    Public Enum FiskalPaymentType
        PL2Hotove = 2
        PL5PlatebniKartou = 5
        PL6Sek = 6
        PL7DarkovyPoukaz = 7
        PL8Kredit = 8
        PL9Ostatni = 9
        PL10Poukaz = 10
        PL11KlientskyUcet = 11
    End Enum

End Class
End Namespace
