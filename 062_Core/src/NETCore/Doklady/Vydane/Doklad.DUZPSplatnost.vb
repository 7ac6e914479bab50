Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady: clenove, ktere cte rucni fakturace vydejek (052 FrmFakturace).
''' </summary>
Partial Public Class Doklad

    ''' <summary>Datum uskutecneni zdanitelneho plneni dokladu (DOKLADY.DUZP); bez nej datum dokladu.</summary>
    Public Shared Property DUZP(ByVal ID As Integer) As Date
        Get
            Return CDate(Sloupec(ID, "isnull(DUZP, Datum)", Today))
        End Get
        Set(ByVal value As Date)
            ZapsatSloupec(ID, "DUZP", value)
        End Set
    End Property

    ''' <summary>Datum splatnosti dokladu (DOKLADY.Datum_Splatnost); bez nej datum dokladu.</summary>
    Public Shared Property DatumSplatnost(ByVal ID As Integer) As Date
        Get
            Return CDate(Sloupec(ID, "isnull(Datum_Splatnost, Datum)", Today))
        End Get
        Set(ByVal value As Date)
            ZapsatSloupec(ID, "Datum_Splatnost", value)
        End Set
    End Property

    Partial Public Class CreateOptions
        ''' <summary>Doklad se zaklada jako trvaly (ne rozpracovany koncept).</summary>
        Public SavePermanent As Boolean = False
    End Class
End Class
End Namespace
