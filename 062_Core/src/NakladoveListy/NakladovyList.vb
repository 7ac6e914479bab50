Namespace NakladoveListy
''' <summary>
''' Nakladove listy (DOPRAVA_NakladoveListy) podle ID.
''' </summary>
Public Class NakladovyList

    ''' <summary>Kod zasilky dle dopravni sluzby (EAN_Dynamic); neexistujici list da "".</summary>
    Public Shared Property EANDynamic(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT EAN_Dynamic FROM DOPRAVA_NakladoveListy WHERE ID=@ID", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                NETCore.Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As String)
            Dim cm As New SqlCommand("UPDATE DOPRAVA_NakladoveListy SET EAN_Dynamic=@EAN WHERE ID=@ID", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@EAN", value & "")
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                NETCore.Database.Close(cm)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Vystavi nakladovy list dopravy IDDoprava prijemci IDPrijemce k dokladu IDDoklad (pripad IDPripad):
    ''' adresa prijemce, dobirka Dobirka (0 = bez dobirky), cena zasilky CenaZasilky, variabilni symbol
    ''' VariabilniSymbol, popis obsahu Popis, pocet a cislo baliku. Vraci ID listu.
    ''' </summary>
    Public Shared Function AddNew(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoprava As Integer, ByVal IDPrijemce As Integer, ByVal IDPripad As Integer, ByVal IDDoklad As Integer,
                                  ByVal Dobirka As Double, ByVal CenaZasilky As Double, ByVal VariabilniSymbol As String, ByVal Popis As String, ByVal Reference As String, ByVal Hmotnost As String,
                                  ByVal BalikPocet As Integer, ByVal BalikCislo As Integer, ByVal ZVydejky As Boolean) As Integer
        Dim p = NETCore.Partneri.Partner.PartnerInfo(IDPrijemce, -1)
        Dim cm As New SqlCommand("INSERT INTO DOPRAVA_NakladoveListy (ID_Doprava, ID_Prijemce, ID_Doklad, ID_Pripad, Ciselna_Rada, Datum_Vystaveni, Prijemce_NazevFirmy, Prijemce_Ulice, Prijemce_PSC, Prijemce_Mesto, " &
                                 "PopisObsahuZasilky, Hmotnost_Zasilky, Balik_Pocet, Balik_Cislo, Slozenka_Variabil, Cena_Zasilky, Dobirka_Castka, Dobirka_Castka_Hodnota) " &
                                 "VALUES (@Doprava, @Prijemce, @Doklad, @Pripad, @Rada, getdate(), @Nazev, @Ulice, @PSC, @Mesto, @Popis, @Hmotnost, @Pocet, @Cislo, @VS, @Cena, @Dobirka, @DobirkaH) SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Doprava", IDDoprava)
            cm.Parameters.AddWithValue("@Prijemce", IDPrijemce)
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@Pripad", IDPripad)
            cm.Parameters.AddWithValue("@Rada", Reference & "")
            cm.Parameters.AddWithValue("@Nazev", p.NazevFirmy & "")
            cm.Parameters.AddWithValue("@Ulice", p.Adresa_Ulice & "")
            cm.Parameters.AddWithValue("@PSC", p.Adesa_PSC & "")
            cm.Parameters.AddWithValue("@Mesto", p.Adresa_Mesto & "")
            cm.Parameters.AddWithValue("@Popis", Popis & "")
            cm.Parameters.AddWithValue("@Hmotnost", Hmotnost & "")
            cm.Parameters.AddWithValue("@Pocet", BalikPocet)
            cm.Parameters.AddWithValue("@Cislo", BalikCislo)
            cm.Parameters.AddWithValue("@VS", VariabilniSymbol & "")
            cm.Parameters.AddWithValue("@Cena", CenaZasilky.ToString)
            cm.Parameters.AddWithValue("@Dobirka", If(Dobirka <> 0, Dobirka.ToString, ""))
            cm.Parameters.AddWithValue("@DobirkaH", Dobirka)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
