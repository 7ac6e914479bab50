' Copies received documents into new documents and reads or writes a few of their header fields.
' CopyToIncomming duplicates the header row and then each item row through KopieRadku, which reads
' a row with SELECT * and inserts every column except the key, then gives the copy a new internal
' number and recalculates its totals. CopyToOutcomming loads the items of one or more received
' documents into a DataTable and writes them either as items of a new issued document or as lines
' of a new stock issue. Hodnota and Seznam are small query helpers used by the other methods.
Imports System.Data.SqlClient

Namespace NETCore.Doklady.Prijate
''' <summary>
''' Kopie prijatych dokladu (do noveho prijateho dokladu, do vydejky nebo vydane faktury), datum,
''' stredisko a naskladneni, jak je volaji okna a seznamy prijatych dokladu (009).
''' </summary>
Partial Public Class Doklad

    ''' <summary>Datum vystaveni dokladu (DOKLADY.Datum).</summary>
    Public Shared Function DatumVystaveni(ByVal ID As Integer) As Date
        ' A missing row (Nothing) or a NULL date falls back to today's date instead of failing in
        ' CDate.
        Dim v As Object = Hodnota("Datum", ID)
        Return If(v Is Nothing OrElse IsDBNull(v), Now.Date, CDate(v))
    End Function

    ''' <summary>Stredisko dokladu (DOKLADY.ID_Stredisko); -1 bez strediska.</summary>
    Public Shared Property IDStredisko(ByVal ID As Integer) As Integer
        Get
            ' The SQL isnull turns a missing centre into -1, and Val of an empty string gives 0
            ' when the document row does not exist.
            Return CInt(Val(Hodnota("isnull(ID_Stredisko,-1)", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            Database.Execute("UPDATE DOKLADY SET ID_Stredisko=@Stredisko WHERE ID=@ID", "@Stredisko", value, "@ID", ID)
        End Set
    End Property

    ''' <summary>Naskladni polozky dokladu do skladu a strediska relace (bez automatu, s hlasenim).</summary>
    Public Shared Function NaskladnitDoklad(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Zobrazeni As Enums.TypZobrazeniPolozek) As Boolean
        ' Shortcut for interactive use: the session's warehouse and centre, Zpracovat True, error
        ' behaviour None, and both Tichy and Zamknout False.
        Return NaskladnitDoklad(Session, IDDoklad, Zobrazeni, Session.IDSklad, Session.IDStredisko, True, EDI.EDIAutomaterErrBehavior.None, False, False)
    End Function

    ''' <summary>Udaje dodavatele IDKontakt (SYSTEM_Kontakty) do prijateho dokladu ID v mene IDMena.</summary>
    Public Shared Sub ImportInfoDodavatel(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal IDMena As Integer)
        ' Supplier data is filled in by the same routine that fills a customer into an issued
        ' document; Session is not passed on.
        Vydane.Doklad.ImportInfoOdberatel(ID, IDKontakt, IDMena)
    End Sub

    ''' <summary>
    ''' Zkopiruje prijaty doklad ID s jeho polozkami do noveho prijateho dokladu (bez cisla, s novym
    ''' internim cislem, bez vazeb na prijemky); s Otevrit jej otevre. Vraci ID noveho dokladu.
    ''' </summary>
    Public Shared Function CopyToIncomming(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal Otevrit As Boolean) As Integer
        ' The header copy keeps every column of the source except ID, but clears the supplier's
        ' document number and records the current user as the author.
        Dim IDNovy As Integer = KopieRadku("DOKLADY", "ID", ID, New Dictionary(Of String, Object) From {{"Cislo_Dokladu", ""}, {"ID_Uzivatel", CurrentConnection.mdCurrent.User.ID}})
        ' Overwrites the internal number copied from the source with the next number of the series
        ' chosen by the copy's kind and centre, so two documents never share it through copying.
        NoveCisloInterni(Session, IDNovy)
        ' Items are read in ID order, so the copies get ascending IDs in the same order as the
        ' originals.
        For Each IDPolozka As Integer In Seznam("SELECT ID FROM DOKLADY_Polozky WHERE ID_Doklad=@ID ORDER BY ID", ID)
            ' Each copied item points to the new document, and its receipt and stock-card links
            ' are cleared so that NaskladnitDoklad later treats it as not yet received.
            KopieRadku("DOKLADY_Polozky", "ID", IDPolozka, New Dictionary(Of String, Object) From {{"ID_Doklad", IDNovy}, {"ID_Prijemka", DBNull.Value}, {"ID_SkladKarta", DBNull.Value}})
        Next
        ' Totals are recalculated only after all items exist, because the header sums are derived
        ' from the items.
        PrepocetCastek(IDNovy)
        ' Opening needs the interface handed over by SetNew; without it the copy is still created
        ' and its ID returned.
        If Otevrit AndAlso GetNew IsNot Nothing Then GetNew.Open(IDNovy)
        Return IDNovy
    End Function

    ''' <summary>Refakturace jednoho prijateho dokladu (viz CopyToOutcomming se seznamem).</summary>
    Public Shared Function CopyToOutcomming(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal Faktura As Boolean, ByVal Druh As Vydane.Enums.Druhy,
                                            ByVal VybratOdberatele As Boolean, ByVal Oznamit As Boolean, ByVal Zobrazeni As Enums.TypZobrazeniPolozek) As Integer
        ' Wraps the single ID in a list, so both overloads share one code path and one result.
        Return CopyToOutcomming(Session, New List(Of Integer) From {ID}, Faktura, Druh, VybratOdberatele, Oznamit, Zobrazeni)
    End Function

    ''' <summary>
    ''' Refakturace: polozky prijatych dokladu IDs (polozky faktury podle ID_Doklad, dodaciho listu
    ''' podle ID_DodaciList, dle Zobrazeni) na jeden novy vydany doklad odberatele vybraneho v seznamu
    ''' partneru: s Faktura na vydanou fakturu (druh Druh, neni-li zadan, faktura), jinak na vydejku ze
    ''' skladu relace. Bez odberatele nic; s Oznamit ohlasi cislo noveho dokladu. Vraci jeho ID (-1).
    ''' </summary>
    Public Shared Function CopyToOutcomming(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDs As List(Of Integer), ByVal Faktura As Boolean, ByVal Druh As Vydane.Enums.Druhy,
                                            ByVal VybratOdberatele As Boolean, ByVal Oznamit As Boolean, ByVal Zobrazeni As Enums.TypZobrazeniPolozek) As Integer
        If IDs Is Nothing OrElse IDs.Count = 0 Then Return -1
        Dim IDOdberatel As Integer = -1
        ' A customer comes only from the partner picker; with VybratOdberatele False IDOdberatel
        ' stays -1 and the next check returns -1.
        If VybratOdberatele Then IDOdberatel = Partneri.Partner.GetNew.List("", Partneri.Enums.StavKarty.Aktivni, Partneri.Enums.PravniForma.Vse, Core.Enums.MetodaHledani.Obsahuje, Partneri.Enums.RozsahHledani.Vse, False)
        If IDOdberatel < 1 Then Return -1
        ' With DodaciListy display the IDs are delivery notes and items match on ID_DodaciList;
        ' otherwise they match on ID_Doklad.
        Dim Sloupec As String = If(Zobrazeni = Enums.TypZobrazeniPolozek.DodaciListy, "ID_DodaciList", "ID_Doklad")
        Dim Polozky As New DataTable
        Using cn As SqlConnection = Database.Connection
            ' One parameter per ID is generated, e.g. IDs {5, 9} give "IN (@ID0, @ID1)", so the
            ' list stays parameterised whatever its length.
            Dim cm As New SqlCommand("SELECT ID_Produkt, isnull(Mnozstvi_Prijem,0) AS Mnozstvi, isnull(Cena_MJ_PoSleve,0) AS Cena, isnull(Cena_Celkem_PoSleve,0) AS Celkem, Poznamka FROM DOKLADY_Polozky " &
                                     "WHERE " & Sloupec & " IN (" & String.Join(", ", IDs.Select(Function(x, i) "@ID" & i)) & ") ORDER BY ID", cn)
            For i As Integer = 0 To IDs.Count - 1
                cm.Parameters.AddWithValue("@ID" & i, IDs(i))
            Next
            ' All items are buffered before the connection closes; the inserts below open their
            ' own commands.
            Polozky.Load(cm.ExecuteReader)
        End Using
        Dim IDNovy As Integer
        If Faktura Then
            ' A Druh of 0 or less means none was given, so a normal invoice is created; the chosen
            ' customer is both partner and recipient.
            IDNovy = Vydane.Doklad.Create(New Vydane.Doklad.CreateOptions With {.DruhDokladu = If(CInt(Druh) > 0, Druh, Vydane.Enums.Druhy.Faktura), .IDPartner = IDOdberatel, .IDPrijemce = IDOdberatel})
            For Each r As DataRow In Polozky.Rows
                ' Items are written as type 1 with the received quantity as the issued quantity
                ' and the discounted unit price as both list and discounted price.
                Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Poznamka) VALUES (@Doklad, 1, @Produkt, @Mnozstvi, @Cena, @Cena, @Celkem, @Poznamka)", Database.Connection)
                Try
                    cm.Parameters.AddWithValue("@Doklad", IDNovy)
                    cm.Parameters.AddWithValue("@Produkt", r("ID_Produkt"))
                    cm.Parameters.AddWithValue("@Mnozstvi", r("Mnozstvi"))
                    cm.Parameters.AddWithValue("@Cena", r("Cena"))
                    cm.Parameters.AddWithValue("@Celkem", r("Celkem"))
                    cm.Parameters.AddWithValue("@Poznamka", r("Poznamka") & "")
                    cm.ExecuteNonQuery()
                Finally
                    Database.Close(cm)
                End Try
            Next
            ' Header totals are recalculated once, after all items are inserted.
            Vydane.Doklad.PrepocetDokladu(IDNovy)
        Else
            ' The stock issue is taken from the session's warehouse.
            IDNovy = Warehouse.Vydejka.Create(Session, IDOdberatel, IDOdberatel, Warehouse.Enums.DruhVydeje.BeznyVydej, Session.IDSklad, False, -1)
            For Each r As DataRow In Polozky.Rows
                Dim IDProdukt As Integer = CInt(Val(r("ID_Produkt") & ""))
                ' Items without a product (NULL gives Val("") = 0) cannot go on a stock issue and
                ' are skipped.
                If IDProdukt < 1 Then Continue For
                ' The unit price is passed unchanged in all three price arguments.
                Warehouse.Vydejka.CreateItem(Session, IDNovy, IDProdukt, Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, Session.IDSklad, True), -1, CDbl(r("Mnozstvi")), r("Poznamka") & "",
                                             CDbl(r("Cena")), CDbl(r("Cena")), CDbl(r("Cena")), -1, 0, False, -1, True)
            Next
        End If
        ' An invoice is announced by its document number, a stock issue only by its raw ID.
        If Oznamit AndAlso IDNovy > 0 Then Ixleza.Controls.UI.MsgboxTranslated("Vytvořen doklad " & If(Faktura, Vydane.Doklad.CisloDokladu(IDNovy), CStr(IDNovy)) & ".", MsgBoxStyle.Information, Nothing, "")
        Return IDNovy
    End Function

    ''' <summary>Zapise rezervaci skupiny IDSkupina polozkou IDPolozka dokladu (DOKLADY_Polozky.ID_Skupina).</summary>
    Public Shared Sub ItemReservationInfoSave(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal IDPolozka As Integer, ByVal IDSkupina As Integer)
        ' IDDoklad and Session are not used; only the item row is updated.
        Database.Execute("UPDATE DOKLADY_Polozky SET ID_Skupina=@Skupina WHERE ID=@ID", "@Skupina", IDSkupina, "@ID", IDPolozka)
    End Sub

    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal ID As Integer) As Object
        ' Sloupec is placed straight into the SQL, so callers pass a column name or an expression
        ' such as isnull(...), never user input.
        Return Database.Scalar("SELECT " & Sloupec & " FROM DOKLADY WHERE ID=@ID", "@ID", ID)
    End Function

    Private Shared Function Seznam(ByVal SQL As String, ByVal ID As Integer) As List(Of Integer)
        Dim t As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand(SQL, cn)
            cm.Parameters.AddWithValue("@ID", ID)
            t.Load(cm.ExecuteReader)
        End Using
        Return t.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function

    ''' <summary>Vlozi kopii radku ID tabulky Tabulka (vsechny sloupce krome klice, Zmeny nahradi hodnoty); vraci nove ID.</summary>
    Private Shared Function KopieRadku(ByVal Tabulka As String, ByVal Klic As String, ByVal ID As Integer, ByVal Zmeny As Dictionary(Of String, Object)) As Integer
        Dim t As New DataTable
        Using cn As SqlConnection = Database.Connection
            ' Table and key names are placed into the SQL text; only the row ID is a parameter.
            Dim cm As New SqlCommand("SELECT * FROM " & Tabulka & " WHERE " & Klic & "=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            t.Load(cm.ExecuteReader)
            ' A missing source row returns -1 without inserting anything.
            If t.Rows.Count = 0 Then Return -1
            ' The key column is left out (case-insensitively) so the database assigns a new
            ' identity.
            Dim Sloupce = t.Columns.Cast(Of DataColumn).Where(Function(c) Not c.ColumnName.Equals(Klic, StringComparison.OrdinalIgnoreCase)).ToList
            Dim ins As New SqlCommand("INSERT INTO " & Tabulka & " (" & String.Join(", ", Sloupce.Select(Function(c) c.ColumnName)) & ") VALUES (" &
                                      String.Join(", ", Sloupce.Select(Function(c, i) "@p" & i)) & ") SELECT SCOPE_IDENTITY()", cn)
            For i As Integer = 0 To Sloupce.Count - 1
                Dim Nazev As String = Sloupce(i).ColumnName
                ' When no override matches, FirstOrDefault returns a default pair whose Key is
                ' Nothing, which selects the source value below.
                Dim Zmena = Zmeny.FirstOrDefault(Function(z) z.Key.Equals(Nazev, StringComparison.OrdinalIgnoreCase))
                ins.Parameters.AddWithValue("@p" & i, If(Zmena.Key IsNot Nothing, Zmena.Value, t.Rows(0)(Nazev)))
            Next
            ' SCOPE_IDENTITY in the same batch returns the identity of this insert, which becomes
            ' the new row's ID.
            Return CInt(ins.ExecuteScalar)
        End Using
    End Function

End Class
End Namespace
