Namespace NETCore.Hardware
''' <summary>Pokladna BOWA: platidla, na ktera se castka dokladu zapisuje.</summary>
Public Class BOWAControl

    Public Enum FormaPlatby
        NotFound = -1
        PL1 = 1
        PL2 = 2
        PL3 = 3
        PL4 = 4
        PL5 = 5
        PL6 = 6
        PL7 = 7
        PL8 = 8
        PL16 = 16
    End Enum

End Class
End Namespace
