Imports System.Data.SqlClient
Imports Core.[Shared].NETCore.Ceny.Enums

Namespace NETCore.Ceny.Prodejni
''' <summary>
''' Ceny karty produktu (022 Karta_Produktu, Synaptic_Produkty_Ceny, Edit_Skupina): hodnoty radku
''' SKLAD_Produkty_Ceny produktu v hladine a oblasti, marze a zamek pultove ceny, typ slevy
''' dodavatele a navrh cen hladin z pultove ceny.
''' </summary>
Partial Public Class Produktove

    ''' <summary>Sloupec radku ceny produktu v hladine a oblasti (-1 zakladni); bez radku 0.</summary>
    Private Shared Function Hodnota(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal Sloupec As String) As Double
        Return Database.cSysnum(Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@P AND ID_Hladina=@H AND isnull(ID_Area,-1)=@A", "@P", IDProdukt, "@H", IDHladina, "@A", IDArea) & "")
    End Function

    ''' <summary>Zapise sloupec radku ceny produktu (radek chybi: zalozi ho), s datem, uzivatelem a rucni zmenou.</summary>
    Private Shared Sub Zapsat(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal Sloupec As String, ByVal Value As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty_Ceny SET " & Sloupec & "=@C, Zmena_Datum=getdate(), Zmena_IDUzivatel=@U, Zmena_Zpusob=@Z WHERE ID_Produkt=@P AND ID_Hladina=@H AND isnull(ID_Area,-1)=@A; " &
                                 "IF @@ROWCOUNT=0 INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, ID_Area, " & Sloupec & ", Zmena_Datum, Zmena_IDUzivatel, Zmena_Zpusob) VALUES (@P, @H, @A, @C, getdate(), @U, @Z)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@H", IDHladina)
            cm.Parameters.AddWithValue("@A", IDArea)
            cm.Parameters.AddWithValue("@C", Value)
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Z", CInt(Core.eZmenyZpusob.zzManualniEditaceUzivatelem))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Rabat v procentech produktu v hladine a oblasti (zakladni mena).</summary>
    Public Shared Property ProdejniCena_RabatProcenta(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer) As Double
        Get
            Return Hodnota(IDProdukt, IDHladina, IDArea, "Rabat_Procenta")
        End Get
        Set(value As Double)
            Zapsat(IDProdukt, IDHladina, IDArea, "Rabat_Procenta", value)
        End Set
    End Property

    ''' <summary>Rabat v castce produktu v hladine a oblasti (zakladni mena).</summary>
    Public Shared Property ProdejniCena_RabatCastka(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer) As Double
        Get
            Return Hodnota(IDProdukt, IDHladina, IDArea, "Rabat_Castka")
        End Get
        Set(value As Double)
            Zapsat(IDProdukt, IDHladina, IDArea, "Rabat_Castka", value)
        End Set
    End Property

    ''' <summary>Marze pultove ceny (hladina 0) produktu v oblasti, v procentech.</summary>
    Public Shared Property PultovaMarze(ByVal IDProdukt As Integer, ByVal IDArea As Integer) As Double
        Get
            Return Hodnota(IDProdukt, 0, IDArea, "Marze_Procenta")
        End Get
        Set(value As Double)
            Zapsat(IDProdukt, 0, IDArea, "Marze_Procenta", value)
        End Set
    End Property

    ''' <summary>Zamek marze pultove ceny produktu (SKLAD_Produkty.ZamekMOC = 1).</summary>
    Public Shared Property ZamekMOCMarze(ByVal IDProdukt As Integer) As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(ZamekMOC,0) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & "") = 1
        End Get
        Set(value As Boolean)
            Database.Execute("UPDATE SKLAD_Produkty SET ZamekMOC=@Z WHERE ID=@ID", "@Z", If(value, 1, 0), "@ID", IDProdukt)
        End Set
    End Property

    ''' <summary>
    ''' Typ slevy, jak ho pro oblast IDArea nastavil dodavatel IDKontakt (SYSTEM_Kontakty_Ceny_Marze.TypSlevy)
    ''' na nejnizsi urovni struktury skupiny produktu IDProdukt, ktera ho ma (sortiment, podskupina,
    ''' skupina, cela struktura); jinak standardni (marze).
    ''' </summary>
    Public Shared Function GetTypSlevy(ByVal IDProdukt As Integer, ByVal IDKontakt As Integer, ByVal IDArea As Integer) As TypSlevy
        Dim Typ = Function(Urover As String, Skupina As String) "(SELECT max(TypSlevy) FROM SYSTEM_Kontakty_Ceny_Marze m WHERE m.ID_Kontakt=@K AND m.ID_Skupina_Typ=" & Urover &
                                                                " AND m.ID_Skupina=" & Skupina & " AND isnull(m.ID_Area,-1)=@A)"
        Dim cm As New SqlCommand("SELECT coalesce(" & Typ("3", "s.ID_Sortiment") & ", " & Typ("2", "s.ID_Podskupina") & ", " & Typ("1", "s.ID_Skupina") & ", " & Typ("-1", "-1") & ", 0) " &
                                 "FROM SKLAD_Produkty p LEFT JOIN SKLAD_Produkty s ON s.ID=CASE WHEN isnull(p.ID_Level,1)=1 THEN p.ID ELSE p.ID_Parent END WHERE p.ID=@P", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@K", IDKontakt)
            cm.Parameters.AddWithValue("@A", IDArea)
            cm.Parameters.AddWithValue("@P", IDProdukt)
            Return CType(CInt(Val(cm.ExecuteScalar & "")), TypSlevy)
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Navrhne prodejni ceny hladin nad 0 produktu v oblasti z jeho pultove ceny a slev dodavatele
    ''' (Zakaznika.GetBaseDiscount): pri marzi pultova cena bez slevy, pri podilu marze nakupni cena
    ''' s podilem firmy z marze. Bez pultove ceny se nic nemeni.
    ''' </summary>
    Public Shared Sub NavrhnoutCenyProduktu(ByVal IDProdukt As Integer, ByVal IDArea As Integer)
        Dim Pult As Double = PultovaCena(IDProdukt, IDArea)
        If Pult <= 0 Then Return
        Dim NC As Double = Nakupni.Produktove.NakupniCena(IDProdukt)
        Dim IDDodavatel As Integer = Produkty.Produkt.IDDodavatel(IDProdukt)
        Dim Typ As TypSlevy = GetTypSlevy(IDProdukt, IDDodavatel, IDArea)
        Dim Hladiny As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT ID FROM GLOBAL_Cenovehladiny WHERE ID>0 ORDER BY ID", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                Hladiny.Add(CInt(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        For Each h As Integer In Hladiny
            Dim Sleva As Double = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.GetBaseDiscount(IDProdukt, IDDodavatel, h, IDArea, -1).DiscountPercent
            Dim Cena As Double = If(Typ = TypSlevy.PODIL_MARZE, NC + (Pult - NC) / 100.0 * Sleva, Pult - Pult / 100.0 * Sleva)
            Nastavit(IDProdukt, h, IDArea, Math.Round(Cena, 2))
        Next
    End Sub

    ''' <summary>
    ''' Smaze ulozene (staticke) slevy hladin nad 0 produktu v oblasti, takze hladiny opet plynou ze
    ''' slev dodavatele; True, kdyz se mazani povedlo.
    ''' </summary>
    Public Shared Function ClearStaticPrices(ByVal IDProdukt As Integer, ByVal IDArea As Integer) As Boolean
        Dim cm As New SqlCommand("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@P AND ID_Hladina>0 AND isnull(ID_Area,-1)=@A", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@A", IDArea)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
