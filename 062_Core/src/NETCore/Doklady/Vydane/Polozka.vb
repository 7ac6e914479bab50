Imports System.Data.SqlClient

Namespace NETCore.Doklady.Vydane
''' <summary>
''' Polozka vydaneho dokladu (DOKLADY_Polozky s ID_Doklad): udaje polozky a zalozeni polozky
''' (i v cizi mene) a kopie polozky na vydejku.
''' </summary>
Public Class Polozka
    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal ID As Integer) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID", "@ID", ID)
    End Function

    Private Shared Function Cislo(ByVal Sloupec As String, ByVal ID As Integer) As Integer
        Dim v As Object = Hodnota(Sloupec, ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(Val(v & ""))
    End Function

    Private Shared Function Castka(ByVal Sloupec As String, ByVal ID As Integer) As Double
        Return Database.cSysnum(Hodnota(Sloupec, ID) & "")
    End Function

    ''' <summary>Doklad polozky (ID_Doklad); zapis polozku presune na jiny doklad.</summary>
    Public Shared Property IDDoklad(ByVal ID As Integer) As Integer
        Get
            Return Cislo("ID_Doklad", ID)
        End Get
        Set(ByVal value As Integer)
            Database.Execute("UPDATE DOKLADY_Polozky SET ID_Doklad=@D WHERE ID=@ID", "@D", value, "@ID", ID)
        End Set
    End Property

    ''' <summary>Skladovy doklad (vydejka) polozky (ID_Prijemka).</summary>
    Public Shared Property IDDokladSkladovy(ByVal ID As Integer) As Integer
        Get
            Return Cislo("ID_Prijemka", ID)
        End Get
        Set(ByVal value As Integer)
            Database.Execute("UPDATE DOKLADY_Polozky SET ID_Prijemka=@V WHERE ID=@ID", "@V", value, "@ID", ID)
        End Set
    End Property

    Public Shared Function IDProdukt(ByVal ID As Integer) As Integer
        Return Cislo("ID_Produkt", ID)
    End Function

    Public Shared Function IDSkladKarta(ByVal ID As Integer) As Integer
        Return Cislo("ID_SkladKarta", ID)
    End Function

    Public Shared Function IDMernaJednotka(ByVal ID As Integer) As Integer
        Return Cislo("ID_MJednotka", ID)
    End Function

    Public Shared Function IDProdejce(ByVal ID As Integer) As Integer
        Return Cislo("ID_Prodejce", ID)
    End Function

    ''' <summary>Cena za MJ v mene dokladu po sleve.</summary>
    Public Shared Function CenaMJCiziPoSleve(ByVal ID As Integer) As Double
        Return Castka("Cena_MJ_PoSleve", ID)
    End Function

    ''' <summary>Cena za MJ v mene dokladu pred slevou.</summary>
    Public Shared Function CenaMJCizi(ByVal ID As Integer) As Double
        Return Castka("Cena_MJ", ID)
    End Function

    ''' <summary>Skladova (nakupni) cena za MJ.</summary>
    Public Shared Function CenaMJSkladova(ByVal ID As Integer) As Double
        Return Castka("Cena_MJ_Nakupni", ID)
    End Function

    Public Shared Function SlevaProcenta(ByVal ID As Integer) As Double
        Return Castka("Sleva_Procenta", ID)
    End Function

    ''' <summary>
    ''' Zalozi polozku dokladu IDDoklad v jeho mene (CenaCizi pred slevou, CenaCiziPoSleve po ni,
    ''' CenaSkladova skladova); Negate ji zapise zaporne (dobropis). Se SDPH nese sazbu DPH puvodni
    ''' polozky IDOriginItem, jinak skupiny produktu, a DPH z ceny po sleve; bez SDPH sazbu 0. Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItemOtherCurrency(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal IDMJ As Integer,
                                                   ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal CenaSkladova As Double, ByVal CenaCiziPoSleve As Double, ByVal CenaCizi As Double, ByVal IDMena As Integer,
                                                   ByVal SlevaProcenta As Double, ByVal SDPH As Boolean, ByVal IDVyrobek As Integer, ByVal Zpracovat As Boolean, ByVal IDObjednavka As Integer,
                                                   ByVal IDPripad As Integer, ByVal IDObjednavkaPolozka As Integer, ByVal IDProdejce As Integer, ByVal IDParentItem As Integer, ByVal Negate As Boolean,
                                                   ByVal IDReklamace As Integer, ByVal IDOriginItem As Integer, ByVal IDVratka As Integer, ByVal IDVratkaPolozka As Integer, ByVal IDPozice As Integer) As Integer
        Dim M As Double = If(Negate, -Math.Abs(Mnozstvi), Mnozstvi)
        Dim S As New Accounting.VAT.SazbaDPH With {.IDSazba = -1}
        If SDPH Then S = If(IDOriginItem > 0, New Accounting.VAT.SazbaDPH With {.IDSazba = Cislo("ID_DPH", IDOriginItem), .Sazba = Castka("DPHSazba", IDOriginItem)}, Produkty.Skupina.DPHSazba(Produkty.Produkt.IDSkupina(IDProdukt), -1))
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_SkladKarta, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ_Nakupni, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Sleva_Procenta, Poznamka, ID_Prodejce, ID_Reklamace, ID_OriginItem, ID_Vratka, ID_VratkaPolozka, " &
                                 "Cena_MJ_Cizi, Cena_MJ_PoSleve_Cizi, Cena_Celkem_PoSleve_Cizi, DPHSazba, ID_DPH, Cena_MJ_DPH, Cena_Celkem_DPH, Cena_Celkem_DPH_Cizi) " &
                                 "VALUES (@Doklad, 1, @Produkt, @Karta, @MJ, @M, @Sklad, @Cena, @PoSleve, @Celkem, @Sleva, @Poznamka, @Prodejce, @Reklamace, @Origin, @Vratka, @VratkaPolozka, @Cena, @PoSleve, @Celkem, @Sazba, @IDSazba, @DPH, @DPHCelkem, @DPHCelkem) SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            Dim p() As Object = {"@Doklad", IDDoklad, "@Produkt", IDProdukt, "@Karta", IDSkladKarta, "@MJ", IDMJ, "@M", M, "@Sklad", CenaSkladova, "@Cena", CenaCizi, "@PoSleve", CenaCiziPoSleve,
                                 "@Celkem", M * CenaCiziPoSleve, "@Sleva", SlevaProcenta, "@Poznamka", Poznamka & "", "@Prodejce", IDProdejce, "@Reklamace", IDReklamace, "@Origin", IDOriginItem,
                                 "@Vratka", IDVratka, "@VratkaPolozka", IDVratkaPolozka, "@Sazba", S.Sazba, "@IDSazba", S.IDSazba, "@DPH", CenaCiziPoSleve * S.Sazba / 100, "@DPHCelkem", M * CenaCiziPoSleve * S.Sazba / 100}
            For i As Integer = 0 To p.Length - 1 Step 2
                cm.Parameters.AddWithValue(CStr(p(i)), p(i + 1))
            Next
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Zkopiruje polozku IDPolozka (v mnozstvi Mnozstvi, Negate zaporne) na vydejku IDVydejka pro
    ''' doklad IDDoklad, s odkazem na reklamaci IDReklamace a puvodni polozku, se sazbou DPH puvodni
    ''' polozky (i v cizi mene). Mnozstvi 0 je mnozstvi, ktere 052 frmVydejka_Editor u polozky uvadi:
    ''' vydane bez toho, co uz bylo vraceno polozkami s ID_OriginItem. SlevaProcenta jine nez 0 zmeni
    ''' cenu po sleve jako 038 Sklad.Vydejka.CreateItem (cena - cena / 100 * procenta), DPH a cenu v mene
    ''' dokladu s ni, a zapise se do Sleva_Procenta. Vraci ID nove polozky.
    ''' </summary>
    Public Shared Function CopyItemOut(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPolozka As Integer, ByVal IDDoklad As Integer, ByVal Negate As Boolean, ByVal IDVydejka As Integer,
                                       ByVal Zpracovat As Boolean, ByVal SlevaProcenta As Double, ByVal IDProdejce As Integer, ByVal IDReklamace As Integer, ByVal Mnozstvi As Double) As Integer
        If Mnozstvi = 0 Then
            Mnozstvi = Database.cSysnum(Database.Scalar("SELECT isnull(Mnozstvi_Vydej,0) - isnull((SELECT sum(abs(Mnozstvi_Vydej)) FROM DOKLADY_Polozky WHERE ID_OriginItem=@ID AND Mnozstvi_Vydej < 0),0) " &
                                                        "FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", IDPolozka) & "")
        End If
        Dim M As Double = If(Negate, -Math.Abs(Mnozstvi), Mnozstvi)
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Prijemka, ID_Typ, ID_Produkt, ID_SkladKarta, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ_Nakupni, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Sleva_Procenta, Poznamka, ID_Prodejce, ID_Reklamace, ID_OriginItem, " &
                                 "Cena_MJ_Cizi, Cena_MJ_PoSleve_Cizi, Cena_Celkem_PoSleve_Cizi, DPHSazba, ID_DPH, Cena_MJ_DPH, Cena_Celkem_DPH, Cena_Celkem_DPH_Cizi) " &
                                 "SELECT @Doklad, @Vydejka, ID_Typ, ID_Produkt, ID_SkladKarta, ID_MJednotka, @M, Cena_MJ_Nakupni, Cena_MJ, @K * Cena_MJ_PoSleve, @M * @K * Cena_MJ_PoSleve, CASE WHEN @Sleva = 0 THEN Sleva_Procenta ELSE @Sleva END, Poznamka, ID_Prodejce, @Reklamace, ID, " &
                                 "Cena_MJ_Cizi, @K * Cena_MJ_PoSleve_Cizi, @M * @K * Cena_MJ_PoSleve_Cizi, DPHSazba, ID_DPH, @K * Cena_MJ_DPH, @M * @K * Cena_MJ_DPH, @M * @K * Cena_MJ_PoSleve_Cizi * DPHSazba / 100 " &
                                 "FROM DOKLADY_Polozky WHERE ID=@ID; SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@Vydejka", IDVydejka)
            cm.Parameters.AddWithValue("@M", M)
            cm.Parameters.AddWithValue("@K", 1 - SlevaProcenta / 100)
            cm.Parameters.AddWithValue("@Sleva", SlevaProcenta)
            cm.Parameters.AddWithValue("@Reklamace", IDReklamace)
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Zkopiruje polozku IDPolozka na doklad IDDoklad (dobropis, 052 Add_Polozka_Dobropis_Editor) bez
    ''' vydejky; Mnozstvi 0 je mnozstvi polozky dosud nevracene.
    ''' </summary>
    Public Shared Function CopyItemOut(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPolozka As Integer, ByVal IDDoklad As Integer, ByVal Negate As Boolean,
                                       ByVal SlevaProcenta As Double, ByVal IDProdejce As Integer, ByVal IDReklamace As Integer, ByVal Mnozstvi As Double) As Integer
        Return CopyItemOut(Session, IDPolozka, IDDoklad, Negate, -1, False, SlevaProcenta, IDProdejce, IDReklamace, Mnozstvi)
    End Function

    ''' <summary>
    ''' Cenova korekce (052 frmPrehledProdeje, dobropis korekce ceny): polozka typu Korekce dokladu
    ''' IDDoklad v mnozstvi 1 s castkou Castka, s odkazem na puvodni polozku IDOriginItem. Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItemPriceCorrection(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Castka As Double, ByVal IDOriginItem As Integer) As Integer
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Poznamka, ID_OriginItem) " &
                                 "SELECT @Doklad, @Typ, ID_Produkt, ID_MJednotka, 1, @Castka, @Castka, @Castka, Poznamka, ID FROM DOKLADY_Polozky WHERE ID=@ID; SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@Typ", CInt(Enums.TypPolozky.Korekce))
            cm.Parameters.AddWithValue("@Castka", Castka)
            cm.Parameters.AddWithValue("@ID", IDOriginItem)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
