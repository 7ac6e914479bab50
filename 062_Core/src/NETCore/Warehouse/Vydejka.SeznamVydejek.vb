Imports System.Data.SqlClient
Namespace NETCore.Warehouse
''' <summary>
''' Vydejky: clenove, ktere cte seznam vydejek (052 ctlVydejky) a rucni fakturace (FrmFakturace).
''' </summary>
Partial Public Class Vydejka

    Private Shared Function Prikaz(ByVal SQL As String, ParamArray Hodnoty() As Object) As Object
        Return Database.Scalar(SQL, Database.Poradi("@P", Hodnoty))
    End Function

    ''' <summary>Vydejku lze stornovat: neni stornovana a neni vyfakturovana (zadna jeji polozka nema doklad).</summary>
    Public Shared Function StornoValidation(ByVal ID As Integer) As Boolean
        Return Val(Prikaz("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID=@P0 AND isnull(Je_Storno,0)=0", ID) & "") > 0 AndAlso
               Val(Prikaz("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0 AND isnull(ID_Doklad,0)>0", ID) & "") = 0
    End Function

    ''' <summary>
    ''' Storno doklad vydejky ID: nova vydejka tehoz odberatele se zapornymi mnozstvimi jejich polozek
    ''' (zapsane polozky vraci na skladove karty), puvodni vydejka se oznaci stornovanou; vraci ID storno
    ''' dokladu.
    ''' </summary>
    Public Shared Function CreateStornoDocument(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer) As Integer
        If Not StornoValidation(ID) Then Return -1
        Dim IDStorno As Integer = Create(Session, IDOdberatel(ID), IDPrijemce(ID), Enums.DruhVydeje.BeznyVydej, IDSklad(ID), False, -1)
        If IDStorno < 1 Then Return -1
        Prikaz("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Produkt, ID_SkladKarta, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ, Cena_Celkem, Cena_Celkem_PoSleve) " &
               "SELECT @P0, ID_Produkt, ID_SkladKarta, ID_MJednotka, -Mnozstvi_Vydej, Cena_MJ, -Cena_Celkem, -Cena_Celkem_PoSleve FROM DOKLADY_Polozky WHERE ID_Prijemka=@P1", IDStorno, ID)
        VratitZapsaneNaSklad(ID)
        Prikaz("UPDATE DOKLADY_Prijemky SET StornoDocument=1 WHERE ID=@P0", IDStorno)
        Prikaz("UPDATE DOKLADY_Prijemky SET Je_Storno=1, Je_Storno_Datum=getdate(), Je_Storno_Uzivatel=@P1 WHERE ID=@P0", ID, CurrentConnection.mdCurrent.User.ID)
        Return IDStorno
    End Function

    ''' <summary>
    ''' Smaze vydejku ID s jejimi polozkami a mnozstvi zapsanych polozek nestornovane vydejky vrati na
    ''' skladove karty (stornovana je uz vratila). Vyfakturovanou vydejku nesmaze; vraci True, kdyz ji
    ''' smazal.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        If Val(Prikaz("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0 AND isnull(ID_Doklad,0)>0", ID) & "") > 0 Then Return False
        If Val(Prikaz("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID=@P0 AND Je_Storno=1", ID) & "") = 0 Then VratitZapsaneNaSklad(ID)
        Prikaz("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0", ID)
        Prikaz("DELETE FROM DOKLADY_Prijemky WHERE ID=@P0", ID)
        Return True
    End Function

    ''' <summary>Vrati vydane mnozstvi zapsanych polozek (PrijmutoNaSklad = 1) vydejky ID na jejich skladove karty.</summary>
    Private Shared Sub VratitZapsaneNaSklad(ByVal ID As Integer)
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + isnull((SELECT sum(isnull(P.Mnozstvi_Vydej,0)) FROM DOKLADY_Polozky P WHERE P.ID_Prijemka=@P0 AND P.ID_SkladKarta=SKLAD_Karty.ID AND P.PrijmutoNaSklad=1),0) " &
               "WHERE ID IN (SELECT ID_SkladKarta FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0)", ID)
    End Sub

    ''' <summary>Odebere polozku IDPolozka z vydejky a mnozstvi zapsane polozky nestornovane vydejky vrati na skladovou kartu.</summary>
    Public Shared Sub DeleteItem(ByVal IDPolozka As Integer, ByVal Dotaz As Boolean)
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + isnull((SELECT isnull(Mnozstvi_Vydej,0) FROM DOKLADY_Polozky WHERE ID=@P0 AND PrijmutoNaSklad=1),0) " &
               "WHERE ID=(SELECT ID_SkladKarta FROM DOKLADY_Polozky WHERE ID=@P0) AND NOT EXISTS (SELECT V.ID FROM DOKLADY_Prijemky V JOIN DOKLADY_Polozky P ON P.ID_Prijemka=V.ID WHERE P.ID=@P0 AND V.Je_Storno=1)", IDPolozka)
        Prikaz("DELETE FROM DOKLADY_Polozky WHERE ID=@P0", IDPolozka)
    End Sub

    ''' <summary>Nove cislo skupiny dokladu pro hromadny tisk (nejvyssi DocumentGroup + 1).</summary>
    Public Shared Function GetNewDocumentGroupID() As Integer
        Return CInt(Val(Prikaz("SELECT isnull(max(DocGroup),0)+1 FROM DOKLADY_Prijemky") & ""))
    End Function

    ''' <summary>Skupina dokladu vydejky pro hromadny tisk (DOKLADY_Prijemky.DocGroup).</summary>
    Public Shared Property DocumentGroup(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Prikaz("SELECT DocGroup FROM DOKLADY_Prijemky WHERE ID=@P0", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            Prikaz("UPDATE DOKLADY_Prijemky SET DocGroup=@P1 WHERE ID=@P0", ID, value)
        End Set
    End Property

    ''' <summary>Odberatel IDPartner a jeho forma uhrady (Partner.FormaUhrady, VychoziFormaUhrady jeho karty) do vydejky ID.</summary>
    Public Shared Sub ImportInfoOdberatel(ByVal ID As Integer, ByVal IDPartner As Integer)
        Prikaz("UPDATE DOKLADY_Prijemky SET ID_Dodavatel=@P1, ID_FormaUhrady=@P2 WHERE ID=@P0", ID, IDPartner, CInt(Partneri.Partner.FormaUhrady(IDPartner)))
    End Sub

    ''' <summary>Prijemce IDPartner do vydejky ID.</summary>
    Public Shared Sub ImportInfoPrijemce(ByVal ID As Integer, ByVal IDPartner As Integer)
        Prikaz("UPDATE DOKLADY_Prijemky SET ID_Prijemce=@P1 WHERE ID=@P0", ID, IDPartner)
    End Sub

    ''' <summary>
    ''' Ceny polozek vydejky ID po zmene odberatele: prodejni cena produktu karty polozky (SKLAD_Produkty_Ceny)
    ''' v cenove hladine odberatele vydejky (bez ni zakladni 0) a v jeho cenove oblasti, bez slevy; polozka
    ''' bez takove ceny cenu ponecha. Castky, DPH a ceny v mene dokladu se prepoctou s vydanym mnozstvim.
    ''' </summary>
    Public Shared Sub UpdateItemsPrice(ByVal ID As Integer)
        Dim IDPartner As Integer = IDOdberatel(ID)
        Prikaz("UPDATE DOKLADY_Polozky SET Cena_MJ=isnull((SELECT TOP 1 C.Cena_Prodejni FROM SKLAD_Karty K JOIN SKLAD_Produkty_Ceny C ON C.ID_Produkt=K.ID_Produkt WHERE K.ID=DOKLADY_Polozky.ID_SkladKarta " &
               "AND C.ID_Hladina=@P1 AND isnull(C.ID_Area,-1)=@P2), Cena_MJ) WHERE ID_Prijemka=@P0", ID, Partneri.Partner.CenovaHladina(IDPartner), Partneri.Partner.CenovaOblast(IDPartner))
        Prikaz("UPDATE DOKLADY_Polozky SET Cena_MJ_PoSleve=Cena_MJ, Sleva_Procenta=0 WHERE ID_Prijemka=@P0", ID)
        Doklady.Vydane.Polozka.PrepocetCastekPolozky(ID, True, "ID_Prijemka")
    End Sub

    ''' <summary>Puvodni (vydany) doklad prvni polozky vydejky ID (DOKLADY_Polozky.ID_Doklad_2); -1 zadny.</summary>
    Public Shared Function GetOriginDocumentIDByFirstItem(ByVal ID As Integer) As Integer
        Dim v As Object = Prikaz("SELECT TOP 1 ID_Doklad_2 FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0 ORDER BY ID", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function
End Class
End Namespace
