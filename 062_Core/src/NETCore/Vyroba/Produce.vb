' Produce turns a bill of materials into production orders and the stock documents that complete
' them. ValidateProduce checks availability and prices one unit without writing anything.
' OrderProduce creates the order header and items, FullProduce commits the whole quantity, and
' FinalizeProduce then issues goods parts, receives the product and closes the order.
' CorrectProduceQty rescales an open order to its committed quantity. Methods share state only
' through the database rows keyed by the order ID, and every query binds its arguments
' positionally as @p0, @p1 and so on.
Namespace NETCore.Vyroba
''' <summary>
''' Vyroba podle kusovniku (SKLAD_Produkty_Kusovnik: vyrobek ID_Celek z dilu ID_Dil, Mnozstvi na 1 MJ;
''' ID_Typ zbozi nebo sluzby): kontrola, vyrobni prikaz (DOKLADY_Vyroba a jeho DOKLADY_Vyroba_Polozky),
''' dokonceni (vydejka zbozovych dilu do vyroby, prijemka vyrobku z vyroby) a korekce prikazu podle
''' potvrzeneho mnozstvi (QtyCommited).
''' </summary>
Public Class Produce

    Private Shared Function Tabulka(ByVal SQL As String, ByVal ParamArray Hodnoty() As Object) As DataTable
        Dim t As New DataTable
        Dim cm As New SqlCommand(SQL, Database.Connection)
        Try
            For i As Integer = 0 To Hodnoty.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Hodnoty(i))
            Next
            Using da As New SqlDataAdapter(cm)
                da.Fill(t)
            End Using
        Finally
            Database.Close(cm)
        End Try
        Return t
    End Function

    Private Shared Function Prikaz(ByVal SQL As String, ByVal ParamArray Hodnoty() As Object) As Object
        Return Database.Scalar(SQL, Database.Poradi("@p", Hodnoty))
    End Function

    ''' <summary>Karty produktu skupiny IDSkupina ve skladu IDSklad (po ID karty): stav, rezervace, FIFO cena.</summary>
    Private Shared Function Karty(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As DataTable
        ' Cards come back ordered by ID, which fixes the order in which FinalizeProduce consumes
        ' stock. Null stock, reservation or price reads as 0.
        Return Tabulka("SELECT SKLAD_Karty.ID, SKLAD_Karty.ID_Produkt, isnull(SKLAD_Karty.MJ_FIFO,0) as MJ, isnull(SKLAD_Karty.MJ_Rezervace,0) as Rezervace, isnull(SKLAD_Karty.FIFO_Cena,0) as Cena " &
                       "FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID_Parent=@p0 AND SKLAD_Karty.ID_Sklad=@p1 ORDER BY SKLAD_Karty.ID", IDSkupina, IDSklad)
    End Function

    ''' <summary>Mnozstvi v dispozici (stav bez rezervaci) karet skupiny.</summary>
    Private Shared Function Dispozice(ByVal Karty As DataTable) As Double
        ' The result is stock minus reservations summed over all cards, and it can go negative.
        ' For example, cards 10/3 and 5/0 give 12.
        Dim d As Double = 0
        For Each k As DataRow In Karty.Rows
            d += CDbl(k("MJ")) - CDbl(k("Rezervace"))
        Next
        Return d
    End Function

    ''' <summary>Produkt skupiny IDSkupina od jejiho primarniho dodavatele (SKLAD_Produkty.ID_Dodavatel skupiny); -1 = zadny.</summary>
    Private Shared Function ProduktPrimarnihoDodavatele(ByVal IDSkupina As Integer) As Integer
        ' Picks the lowest product ID whose supplier equals the group's supplier. A null or
        ' missing row concatenates to "" and Val gives 0, which is returned as -1.
        Dim ID As Integer = CInt(Val(Prikaz("SELECT TOP 1 P.ID FROM SKLAD_Produkty P JOIN SKLAD_Produkty G ON G.ID=P.ID_Parent WHERE P.ID_Parent=@p0 AND P.ID_Dodavatel=G.ID_Dodavatel ORDER BY P.ID", IDSkupina) & ""))
        Return If(ID > 0, ID, -1)
    End Function

    ''' <summary>
    ''' Zkontroluje vyrobu Mnozstvi MJ skupiny IDSkupina ve skladu IDSklad. UnitPrice je soucet dilu
    ''' kusovniku (zbozi za FIFO cenu karet skladu, sluzby za nakupni cenu); bez ceny dilu zustava Cena.
    ''' </summary>
    Public Shared Function ValidateProduce(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal Cena As Double) As ValidateResult
        ' The default state ErrOther with the caller's Cena is what comes back for invalid input
        ' or an empty bill of materials.
        Dim r As New ValidateResult With {.State = ValidateResult.ValidateStates.ErrOther, .UnitPrice = Cena}
        If IDSkupina < 1 OrElse IDSklad < 1 OrElse Mnozstvi <= 0 Then Return r
        Dim Dily As DataTable = Tabulka("SELECT K.ID_Typ, K.ID_Dil, isnull(K.Mnozstvi,0) as Mnozstvi, isnull(D.Cena_Nakupni,0) as Cena FROM SKLAD_Produkty_Kusovnik K LEFT JOIN SKLAD_Produkty D ON D.ID=K.ID_Dil WHERE K.ID_Celek=@p0 ORDER BY K.ID", IDSkupina)
        If Dily.Rows.Count = 0 Then Return r
        ' The supplier check runs before any stock check, so a missing supplier is reported even
        ' when stock is also short.
        If ProduktPrimarnihoDodavatele(IDSkupina) < 1 Then
            r.State = ValidateResult.ValidateStates.ErrNoPrimarySupplier
            Return r
        End If
        Dim Chybi As Boolean = False
        Dim CenaMJ As Double = 0
        For Each d As DataRow In Dily.Rows
            Dim CenaDilu As Double = CDbl(d("Cena"))
            ' For goods parts, availability must cover the per-unit quantity times Mnozstvi, and
            ' the purchase price is replaced by the stock-weighted card price. Services keep their
            ' purchase price. For example, cards 4 @ 10 and 6 @ 15 give 130/10 = 13, and 2 per
            ' unit adds 26.
            If CInt(Val(d("ID_Typ") & "")) = DatabaseAdapter.enumKomponentaTyp.Zbozi Then
                Dim k As DataTable = Karty(CInt(d("ID_Dil")), IDSklad)
                If Dispozice(k) < CDbl(d("Mnozstvi")) * Mnozstvi Then Chybi = True
                Dim MJ As Double = 0, Hodnota As Double = 0
                For Each c As DataRow In k.Rows
                    ' Cards with zero or negative stock are left out of the average. If every card
                    ' is left out, the part is priced at 0.
                    If CDbl(c("MJ")) > 0 Then MJ += CDbl(c("MJ")) : Hodnota += CDbl(c("MJ")) * CDbl(c("Cena"))
                Next
                CenaDilu = If(MJ > 0, Hodnota / MJ, 0)
            End If
            CenaMJ += CDbl(d("Mnozstvi")) * CenaDilu
        Next
        ' The price is rounded to 2 decimals only when positive; otherwise the caller's Cena
        ' stays.
        If CenaMJ > 0 Then r.UnitPrice = Math.Round(CenaMJ, 2)
        ' A shortage is reported only after the loop, so UnitPrice is filled even on
        ' ErrSkladMissing.
        r.State = If(Chybi, ValidateResult.ValidateStates.ErrSkladMissing, ValidateResult.ValidateStates.StateOK)
        Return r
    End Function

    ''' <summary>Zalozi vyrobni prikaz (stav Zahajeno) na Mnozstvi MJ skupiny IDSkupina za Cena/MJ s radky kusovniku.</summary>
    Public Shared Function OrderProduce(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal Cena As Double) As ProduceResult
        Dim r As New ProduceResult
        ' The order is inserted as Zahajeno with the product's base unit, and SCOPE_IDENTITY
        ' returns its ID. An empty result gives 0 from Val, which is returned as -1.
        r.ID = CInt(Val(Prikaz("INSERT INTO DOKLADY_Vyroba (ID_Typ, Valid, Datum, ID_Produkt, ID_Sklad, Mnozstvi, Cena_MJ, ID_Zavedl, ID_MJednotka) " &
                               "VALUES (@p0, @p1, GETDATE(), @p2, @p3, @p4, @p5, @p6, (SELECT ID_MJ_Zakladni FROM SKLAD_Produkty WHERE ID=@p2)); SELECT SCOPE_IDENTITY()",
                               CInt(Enums.ProductionType.FullProduce), CInt(Enums.ProduceStates.Zahajeno), IDSkupina, IDSklad, Mnozstvi, Cena, CurrentConnection.mdCurrent.User.ID) & ""))
        If r.ID < 1 Then
            r.ID = -1
            Return r
        End If
        ' The number needs the new ID, so it is set afterwards. For example, ID 123 gives
        ' VP00000123.
        Prikaz("UPDATE DOKLADY_Vyroba SET Cislo=@p0 WHERE ID=@p1", "VP" & r.ID.ToString.PadLeft(8, "0"c), r.ID)
        ' Items copy the bill of materials with quantities multiplied by the order quantity (2 per
        ' unit × 5 = 10). Cena_MJ stays 0 until FinalizeProduce prices goods items.
        Prikaz("INSERT INTO DOKLADY_Vyroba_Polozky (ID_Vyroba, ID_Typ, ID_Produkt, Mnozstvi, Cena_MJ) " &
               "SELECT @p0, ID_Typ, ID_Dil, isnull(Mnozstvi,0) * @p1, 0 FROM SKLAD_Produkty_Kusovnik WHERE ID_Celek=@p2", r.ID, Mnozstvi, IDSkupina)
        Return r
    End Function

    ''' <summary>Zalozi vyrobni prikaz, potvrdi ho v plnem mnozstvi a hned ho dokonci (FinalizeProduce).</summary>
    Public Shared Function FullProduce(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal Cena As Double) As ProduceResult
        Dim r As ProduceResult = OrderProduce(IDSkupina, IDSklad, Mnozstvi, Cena)
        If r.ID < 1 Then Return r
        ' Committing the full quantity lets FinalizeProduce pass its QtyCommited check.
        Prikaz("UPDATE DOKLADY_Vyroba SET QtyCommited=Mnozstvi, DateCommited=GETDATE() WHERE ID=@p0", r.ID)
        Return FinalizeProduce(r.ID)
    End Function

    ''' <summary>
    ''' Dokonci zahajeny vyrobni prikaz ID: vyda zbozove dily z karet skladu (po ID karty) na vydejku
    ''' do vyroby a prijme vyrobek (produkt primarniho dodavatele) na prijemku z vyroby. Bez skladu,
    ''' s nepotvrzenym mnozstvim, bez produktu nebo pri nedostatku dilu zustava Zahajeno.
    ''' </summary>
    Public Shared Function FinalizeProduce(ByVal ID As Integer) As ProduceResult
        Dim r As New ProduceResult With {.ID = ID}
        Dim h As DataTable = Tabulka("SELECT isnull(Valid,0) as Valid, isnull(ID_Sklad,0) as ID_Sklad, isnull(ID_Produkt,0) as ID_Produkt, isnull(Mnozstvi,0) as Mnozstvi, isnull(QtyCommited,0) as QtyCommited, isnull(Cena_MJ,0) as Cena_MJ, isnull(ID_MJednotka,-1) as ID_MJednotka, Cislo FROM DOKLADY_Vyroba WHERE ID=@p0", ID)
        If h.Rows.Count = 0 Then Return r
        Dim v As DataRow = h.Rows(0)
        ' An order that is already produced returns at once, so repeated calls create no further
        ' stock documents.
        If CInt(v("Valid")) = Enums.ProduceStates.Vyrobeno Then
            r.State = Enums.ProduceStates.Vyrobeno
            Return r
        End If
        Dim IDSklad As Integer = CInt(v("ID_Sklad"))
        Dim Mnozstvi As Double = CDbl(v("Mnozstvi"))
        If IDSklad < 1 Then
            r.State = Enums.ProduceStates.Zahajeno_Bez_Vychoziho_Skladu
            Return r
        End If
        ' Any committed quantity below the ordered quantity blocks completion; CorrectProduceQty
        ' can align them first.
        If CDbl(v("QtyCommited")) < Mnozstvi Then
            r.State = Enums.ProduceStates.Zahajeno_Nepotvrzeno_Kompletne
            Return r
        End If
        ' The order's ID_Produkt is the group, and the receipt goes to that group's
        ' primary-supplier product.
        Dim IDProdukt As Integer = ProduktPrimarnihoDodavatele(CInt(v("ID_Produkt")))
        ' No matching product returns the plain Zahajeno state with no specific reason.
        If IDProdukt < 1 Then Return r
        ' Only goods items not yet linked to an issue note are taken.
        Dim Dily As DataTable = Tabulka("SELECT ID, ID_Produkt, isnull(Mnozstvi,0) as Mnozstvi FROM DOKLADY_Vyroba_Polozky WHERE ID_Vyroba=@p0 AND ID_Typ=@p1 AND isnull(ID_Vydejka,0)<1 ORDER BY ID", ID, CInt(DatabaseAdapter.enumKomponentaTyp.Zbozi))
        ' Every part is checked before any document is created, so a shortage writes nothing.
        For Each d As DataRow In Dily.Rows
            If Dispozice(Karty(CInt(d("ID_Produkt")), IDSklad)) < CDbl(d("Mnozstvi")) Then Return r
        Next

        ' The session keeps the current centre but uses the order's warehouse.
        Dim Session As New CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, IDSklad)
        If Dily.Rows.Count > 0 Then
            Dim IDVydejka As Integer = Warehouse.Prijemka.Zalozit(Warehouse.Enums.DruhPohybu.Vydej, Session, -1, -1, -1, Warehouse.Enums.DruhVydeje.VydejDoVyroby, IDSklad, -1, Now)
            If IDVydejka < 1 Then Return r
            For Each d As DataRow In Dily.Rows
                Dim Zbyva As Double = CDbl(d("Mnozstvi"))
                Dim Hodnota As Double = 0
                For Each k As DataRow In Karty(CInt(d("ID_Produkt")), IDSklad).Rows
                    ' Stock is consumed card by card in ID order, each card up to its full stock,
                    ' not stock minus reservations. For example, a need of 7 from cards with 4 and
                    ' 5 takes 4, then 3.
                    Dim Vydat As Double = Math.Min(CDbl(k("MJ")), Zbyva)
                    If Vydat <= 0 Then Continue For
                    Warehouse.Prijemka.ZapsatPolozku(IDVydejka, CInt(k("ID_Produkt")), CInt(k("ID")), -1, 0, Vydat, CStr(v("Cislo") & ""), CDbl(k("Cena")))
                    Hodnota += Vydat * CDbl(k("Cena"))
                    Zbyva -= Vydat
                Next
                ' The item price is the value-weighted average of the cards used. For example, 4 @
                ' 10 plus 3 @ 20 gives 100/7 ≈ 14.29.
                Prikaz("UPDATE DOKLADY_Vyroba_Polozky SET ID_Vydejka=@p0, Cena_MJ=@p1 WHERE ID=@p2", IDVydejka, If(CDbl(d("Mnozstvi")) > 0, Hodnota / CDbl(d("Mnozstvi")), 0), d("ID"))
            Next
        End If

        ' The receipt is created even when the order has no goods parts.
        Dim IDPrijemka As Integer = Warehouse.Prijemka.Zalozit(Warehouse.Enums.DruhPohybu.Prijem, Session, -1, -1, Warehouse.Enums.DruhPrijmu.PrijemZVyroby, -1, IDSklad, -1, Now)
        If IDPrijemka < 1 Then Return r
        Dim IDKarta As Integer = Core.Shared.NETCore.Sklad.SkladoveKarty.Karta.GetID(IDProdukt, IDSklad, True)
        ' The receipt records the full order quantity at the order's unit price in the order's
        ' unit.
        Warehouse.Prijemka.ZapsatPolozku(IDPrijemka, IDProdukt, IDKarta, CInt(v("ID_MJednotka")), Mnozstvi, 0, CStr(v("Cislo") & ""), CDbl(v("Cena_MJ")))
        ' Closing the order stores the receipt link, and this is the state checked at the top on
        ' later calls.
        Prikaz("UPDATE DOKLADY_Vyroba SET Valid=@p0, DatumUzavreno=GETDATE(), ID_Prijemka=@p1 WHERE ID=@p2", CInt(Enums.ProduceStates.Vyrobeno), IDPrijemka, ID)
        r.State = Enums.ProduceStates.Vyrobeno
        Return r
    End Function

    ''' <summary>
    ''' Opravi vyrobni prikaz ID na potvrzene mnozstvi (QtyCommited): vyrobek i dily v pomeru.
    ''' False, kdyz neni nic potvrzeno.
    ''' </summary>
    Public Shared Function CorrectProduceQty(ByVal ID As Integer) As Boolean
        Dim h As DataTable = Tabulka("SELECT isnull(Mnozstvi,0) as Mnozstvi, isnull(QtyCommited,0) as QtyCommited FROM DOKLADY_Vyroba WHERE ID=@p0", ID)
        If h.Rows.Count = 0 Then Return False
        Dim Mnozstvi As Double = CDbl(h.Rows(0)("Mnozstvi")), Potvrzeno As Double = CDbl(h.Rows(0)("QtyCommited"))
        ' Zero or negative quantities return False, which also avoids dividing by zero.
        If Potvrzeno <= 0 OrElse Mnozstvi <= 0 Then Return False
        ' Items are scaled by committed/ordered. For example, 8 of 10 committed gives 0.8, so an
        ' item of 20 becomes 16. Once the header is updated the ratio becomes 1, so a repeat call
        ' changes nothing.
        Prikaz("UPDATE DOKLADY_Vyroba_Polozky SET Mnozstvi=Mnozstvi * @p0 WHERE ID_Vyroba=@p1", Potvrzeno / Mnozstvi, ID)
        Prikaz("UPDATE DOKLADY_Vyroba SET Mnozstvi=QtyCommited WHERE ID=@p0", ID)
        Return True
    End Function
End Class
End Namespace
