Namespace Export.DPHKH1

    ''' <summary>Řádek oddílu A.1 kontrolního hlášení (přenesení daňové povinnosti, dodavatel).</summary>
    Public Class DokladA1
        Public Cislo As String
        Public EvidencniCisloDokladu As String
        Public DicOdberatele As String
        Public DUZP As Date
        Public KodPredmetuPlneni As String
        Public ZakladDane As Double
    End Class

    ''' <summary>Řádek oddílu A.2 (přijatá plnění od osob registrovaných v jiném členském státě).</summary>
    Public Class DokladA2
        Public Cislo As String
        Public EvidencniCisloDokladu As String
        Public VatID As String
        Public DPPD As Date
        Public KodStatu As String
        Public ZakladDane1 As Double
        Public ZakladDane2 As Double
        Public ZakladDane3 As Double
        Public Dan1 As Double
        Public Dan2 As Double
        Public Dan3 As Double
    End Class

    ''' <summary>Řádek oddílu A.4 (uskutečněná plnění nad 10 000 Kč).</summary>
    Public Class DokladA4
        Public Cislo As String
        Public EvidencniCisloDokladu As String
        Public DicOdberatele As String
        Public DPPD As Date
        Public KodRezimuPlneni As String
        Public zDph44 As String
        Public Zaklad1 As Double
        Public Zaklad2 As Double
        Public Zaklad3 As Double
        Public Dan1 As Double
        Public Dan2 As Double
        Public Dan3 As Double
    End Class

    ''' <summary>Oddíl A.5 (souhrn ostatních uskutečněných plnění).</summary>
    Public Class DokladA5
        Public Zaklad1 As Double
        Public Zaklad2 As Double
        Public Zaklad3 As Double
        Public Dan1 As Double
        Public Dan2 As Double
        Public Dan3 As Double
    End Class

    ''' <summary>Řádek oddílu B.1 (přenesení daňové povinnosti, odběratel).</summary>
    Public Class DokladB1
    End Class

    ''' <summary>Řádek oddílu B.2 (přijatá plnění nad 10 000 Kč).</summary>
    Public Class DokladB2
        Public Cislo As String
        Public EvidencniCisloDokladu As String
        Public DIC As String
        Public DPPD As Date
        Public zDph44 As String
        Public Zaklad1 As Double
        Public Zaklad2 As Double
        Public Zaklad3 As Double
        Public Dan1 As Double
        Public Dan2 As Double
        Public Dan3 As Double
    End Class

    ''' <summary>Oddíl B.3 (souhrn ostatních přijatých plnění).</summary>
    Public Class DokladB3
        Public Zaklad1 As Double
        Public Zaklad2 As Double
        Public Zaklad3 As Double
        Public Dan1 As Double
        Public Dan2 As Double
        Public Dan3 As Double
    End Class

End Namespace
