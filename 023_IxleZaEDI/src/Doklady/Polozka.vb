Namespace Doklady

    ''' <summary>
    ''' Položka EDI dokladu (faktury nebo dodacího listu) tak, jak ji dodavatel poslal: jeho kód a název,
    ''' množství, cena za jednotku bez DPH a bez slevy, sleva v procentech, měna a zda jde o službu.
    ''' </summary>
    Public Class Polozka
        Public CiziKod As String
        Public CiziNazev As String
        Public Mnozstvi As Double
        Public CenaMJBezDPHbezSlevy As Double
        Public SlevaProcenta As Double
        Public Mena As String
        Public JeSluzba As Boolean

        ''' <param name="CenaBezSlevy">Cena řádku bez DPH před slevou.</param>
        ''' <param name="CenaPoSleve">Cena řádku bez DPH po slevě.</param>
        Public Sub New(ByVal Kod As String, ByVal Nazev As String, ByVal CenaBezSlevy As Double, ByVal CenaPoSleve As Double, ByVal Mnozstvi As Double, ByVal Mena As String, ByVal JeSluzba As Boolean)
            CiziKod = Kod
            CiziNazev = Nazev
            Me.Mnozstvi = Mnozstvi
            CenaMJBezDPHbezSlevy = If(Mnozstvi <> 0, CenaBezSlevy / Mnozstvi, CenaBezSlevy)
            SlevaProcenta = If(CenaBezSlevy <> 0, Math.Round((1 - CenaPoSleve / CenaBezSlevy) * 100, 2), 0)
            Me.Mena = Mena
            Me.JeSluzba = JeSluzba
        End Sub
    End Class

End Namespace
