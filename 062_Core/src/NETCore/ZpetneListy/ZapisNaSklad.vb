' Turns the still-unwritten items of one return list into warehouse documents and reports which
' documents it made. The matching items are loaded into a DataTable and the command is closed
' before any document is created. While walking the rows, the first buy-back item creates one
' receipt and the first credit-note item creates one return issue slip for the list's customer;
' later items of the same kind are added to those same documents. Every item is then linked back
' through Polozka, whose setters also recompute the item state, and a response field stays -1 when
' no document of that kind was needed.
Imports System.Data.SqlClient

Namespace NETCore.ZpetneListy
''' <summary>
''' Zapis zpetneho listu na sklad: nezpracovane polozky s resenim dobropis se vrati minusovou
''' vydejkou (vratka), polozky s resenim odkup se prijmou prijemkou.
''' </summary>
Public Class ZapisNaSklad
    Public Class WriteOnStockResponse
        Public IDVydejka As Integer = -1
        Public IDPrijemka As Integer = -1
        ''' <summary>Jmena, jimiz vysledek cte prehled prodeje (052): minusova vydejka vracene veci na sklad, prijemka odkupu; dodaci list dodavateli zapis nevytvari.</summary>
        Public IDDeliveryNote_SendToSupplier As Integer = -1
        Public ReadOnly Property IDDeliveryNote_TakeOnStock As Integer
            Get
                Return IDVydejka
            End Get
        End Property
        Public ReadOnly Property IDSupplierDeliveryNote As Integer
            Get
                Return IDPrijemka
            End Get
        End Property
    End Class

    Public Shared Function WriteOnStock(ByVal IDZpetnyList As Integer) As WriteOnStockResponse
        Dim r As New WriteOnStockResponse
        Dim Polozky As New DataTable
        ' Picks credit-note items (solution 1) without an issue slip and buy-back items (solution
        ' 6) without a receipt, the same tests as MaPolozkyVratka and MaPolozkyOdkup; rows without
        ' a product are left out.
        Dim cm As New SqlCommand("SELECT P.ID, P.ID_Produkt, P.Mnozstvi, P.ID_Reseni, isnull(P.Cena_Odkup,0) AS Cena_Odkup, V.ID_Kontakt FROM VRACENKY_Polozky P JOIN VRACENKY V ON V.ID=P.ID_Vracenka " &
                                 "WHERE P.ID_Vracenka=@ID AND ((isnull(P.ID_Reseni,0)=1 AND isnull(P.ID_Vydejka,-1)<1) OR (isnull(P.ID_Reseni,0)=6 AND isnull(P.ID_Prijemka,-1)<1)) AND isnull(P.ID_Produkt,0)>0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDZpetnyList)
            Polozky.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        Dim Session As CurrentConnection.CurrentSessionInfo = CurrentConnection.mdCurrent.GetCurrentSessionInfo
        For Each Row As DataRow In Polozky.Rows
            Dim IDPolozka As Integer = CInt(Row("ID"))
            Dim IDProdukt As Integer = CInt(Row("ID_Produkt"))
            Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, Session.IDSklad, True)
            Dim Mnozstvi As Double = Database.cSysnum(Row("Mnozstvi") & "")
            ' Only solution 6 gets a receipt; every other row that passed the filter has solution
            ' 1.
            If CInt(Val(Row("ID_Reseni") & "")) = 6 Then
                If r.IDPrijemka < 1 Then r.IDPrijemka = Warehouse.Prijemka.Create(Session, CInt(Row("ID_Kontakt")), -1, Warehouse.Enums.DruhPrijmu.BeznyPrijem, Now)
                Warehouse.Prijemka.CreateItem(r.IDPrijemka, IDProdukt, IDKarta, -1, Mnozstvi, "Odkup", Database.cSysnum(Row("Cena_Odkup") & ""), Database.cSysnum(Row("Cena_Odkup") & ""), 0)
                Polozka.IDPrijemka(IDPolozka) = r.IDPrijemka
            Else
                If r.IDVydejka < 1 Then r.IDVydejka = Warehouse.Vydejka.Create(Session, CInt(Row("ID_Kontakt")), CInt(Row("ID_Kontakt")), Warehouse.Enums.DruhVydeje.VratkaOdZakaznika, Session.IDSklad, False, -1)
                Warehouse.Vydejka.CreateItem(Session, r.IDVydejka, IDProdukt, IDKarta, -1, Mnozstvi, "Vratka", 0, 0, 0, -1, 0, False, -1, True, Negate:=True, IDVratka:=IDZpetnyList, IDVratkaPolozka:=IDPolozka)
                Polozka.IDVydejka(IDPolozka) = r.IDVydejka
            End If
        Next
        Return r
    End Function
End Class
End Namespace
