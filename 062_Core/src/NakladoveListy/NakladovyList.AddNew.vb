' Creates one consignment note and returns its ID. The recipient's company name, street, city and
' postcode are copied from their SYSTEM_Kontakty card into the note's own columns during the
' insert, the sender name comes from the company seat address, and the issue date is the server's
' current time.
Imports System.Data.SqlClient

Namespace NakladoveListy
Partial Public Class NakladovyList

    ''' <summary>
    ''' Zalozi nakladovy list (DOPRAVA_NakladoveListy) dopravy IDDoprava pro prijemce IDPrijemce k dokladu
    ''' IDDoklad (a obchodnimu pripadu IDPripad): dobirka Dobirka, cena zasilky CenaZasilky, variabilni
    ''' symbol slozenky Variabil, popis obsahu Popis, cislo (rada) Reference, pocet baliku a cislo baliku;
    ''' adresa prijemce z jeho karty, odesilatel je sidlo firmy. Vraci ID listu.
    ''' </summary>
    Public Shared Function AddNew(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoprava As Integer, ByVal IDPrijemce As Integer, ByVal IDPripad As Integer, ByVal IDDoklad As Integer,
                                  ByVal Dobirka As Double, ByVal CenaZasilky As Double, ByVal Variabil As String, ByVal Popis As String, ByVal Reference As String,
                                  Optional ByVal Poznamka As String = "", Optional ByVal BalikPocet As Integer = 1, Optional ByVal BalikCislo As Integer = 1, Optional ByVal ZVydejky As Boolean = False) As Integer
        ' Selecting from the one-row derived table J and LEFT JOINing the contact makes the insert
        ' produce exactly one row even when IDPrijemce matches no contact; the recipient address
        ' columns are then NULL.
        Dim cm As New SqlCommand("INSERT INTO DOPRAVA_NakladoveListy (ID_Doprava, ID_Prijemce, ID_Doklad, ID_Pripad, Ciselna_Rada, Datum_Vystaveni, Dobirka_Castka, Cena_Zasilky, Slozenka_Variabil, PopisObsahuZasilky, Balik_Pocet, Balik_Cislo, " &
                                 "Prijemce_NazevFirmy, Prijemce_Ulice, Prijemce_Mesto, Prijemce_PSC, Odesilatel_NazevFirmy) " &
                                 "SELECT @Doprava, @Prijemce, @Doklad, @Pripad, @Rada, getdate(), @Dobirka, @Cena, @Variabil, @Popis, @Pocet, @Cislo, K.NazevFirmy, K.Ulice, K.Mesto, K.PSC, @Odesilatel " &
                                 "FROM (SELECT 1 AS X) J LEFT JOIN SYSTEM_Kontakty K ON K.ID=@Prijemce; SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Doprava", IDDoprava)
            cm.Parameters.AddWithValue("@Prijemce", IDPrijemce)
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@Pripad", IDPripad)
            ' Appending "" turns a Nothing string into empty text, so every string parameter
            ' carries a value.
            cm.Parameters.AddWithValue("@Rada", Reference & "")
            cm.Parameters.AddWithValue("@Dobirka", Dobirka)
            cm.Parameters.AddWithValue("@Cena", CenaZasilky)
            cm.Parameters.AddWithValue("@Variabil", Variabil & "")
            cm.Parameters.AddWithValue("@Popis", Popis & "")
            cm.Parameters.AddWithValue("@Pocet", BalikPocet)
            cm.Parameters.AddWithValue("@Cislo", BalikCislo)
            cm.Parameters.AddWithValue("@Odesilatel", Core.[Shared].Sidla.Sidlo.AdresaSidla.Nazev & "")
            ' The batch's second statement returns the new identity; Val and CInt turn it into the
            ' integer ID, and a result that is not a number gives 0.
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
