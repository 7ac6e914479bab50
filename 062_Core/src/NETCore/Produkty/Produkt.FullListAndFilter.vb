Imports InterfaceDefinition.RALMETEC

Namespace NETCore.Produkty
Partial Public Class Produkt

    ''' <summary>Produkt skupiny s cenou pro partnera a stavem skladu (nahrady, 022 ctlReplacing).</summary>
    Public Class FullListProduct
        Public IDProdukt As Integer
        Public IDSkupina As Integer
        Public Archived As Boolean
        Public ZkratkaDodavateleSystem As String
        Public DPHSazba As Double
        ''' <summary>Zustatek v danem skladu a v ostatnich skladech.</summary>
        Public StavSkladu As Warehouse.SkladoveKarty.Karta.Zustatek
        Public StavSkladuOtherStocks As Warehouse.SkladoveKarty.Karta.Zustatek
        ''' <summary>Sklad dodavatele; nic ho zde nevede, proto 0.</summary>
        Public StavSkladuSupplier As Double
        Public Cena As CatalogItemPrice
        ''' <summary>Dodavatel produktu a jeho on-line sluzba (SYSTEM_Kontakty.OnlineWSType); OnlineWS: dodavatel ji ma.</summary>
        Public IDDodavatel As Integer = -1
        Public OnlineWSType As Partneri.Dodavatel.OnLine.Suppliers
        Public OnlineWS As Boolean
    End Class

    ''' <summary>Produkty skupin (indexovano od 1, jako Collection).</summary>
    Public Class FullListProducts
        Inherits List(Of FullListProduct)

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As FullListProduct
            Get
                Return MyBase.Item(index - 1)
            End Get
        End Property

        ''' <summary>Jen produkty skupiny IDSkupina.</summary>
        Public Function SubList(ByVal IDSkupina As Integer) As FullListProducts
            Dim l As New FullListProducts
            l.AddRange(FindAll(Function(p) p.IDSkupina = IDSkupina))
            Return l
        End Function
    End Class

    ''' <summary>
    ''' Produkty skupin Skupiny (ID_Parent) se zustatkem ve skladu IDSklad a v ostatnich skladech a
    ''' cenou pro partnera IDPartner a prijemce IDPrijemce; BezArchivu vynecha archivovane.
    ''' </summary>
    Public Shared Function GetFullListProducts(ByVal Skupiny As Collection, ByVal IDSklad As Integer, ByVal BezArchivu As Boolean,
                                               ByVal IDPartner As Integer, ByVal IDPrijemce As Integer) As FullListProducts
        Dim l As New FullListProducts
        Dim IDs As New Collection
        For Each S In Skupiny
            Dim cm As New SqlCommand("SELECT P.ID, isnull(P.Archivace,0), isnull(K.JeDodavatel_Zkratka,''), " &
                                     "isnull((SELECT sum(MJ_FIFO) FROM SKLAD_Karty WHERE ID_Produkt=P.ID AND ID_Sklad=@Sklad),0), " &
                                     "isnull((SELECT sum(MJ_FIFO) FROM SKLAD_Karty WHERE ID_Produkt=P.ID AND ID_Sklad<>@Sklad),0), isnull(P.ID_Dodavatel,-1), isnull(K.OnlineWSType,0) " &
                                     "FROM SKLAD_Produkty P LEFT JOIN SYSTEM_Kontakty K ON K.ID=P.ID_Dodavatel " &
                                     "WHERE P.ID_Parent=@S AND (@Bez=0 OR isnull(P.Archivace,0)=0) ORDER BY P.ID", Database.Connection)
            cm.Parameters.AddWithValue("@S", CInt(S))
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.Parameters.AddWithValue("@Bez", If(BezArchivu, 1, 0))
            Dim rd As SqlDataReader = cm.ExecuteReader
            Try
                While rd.Read
                    Dim p As New FullListProduct With {.IDProdukt = CInt(rd(0)), .IDSkupina = CInt(S), .Archived = Val(rd(1) & "") <> 0,
                        .ZkratkaDodavateleSystem = rd(2) & "",
                        .StavSkladu = New Warehouse.SkladoveKarty.Karta.Zustatek With {.MJSkladem = Database.cSysnum(rd(3) & ""), .MJDispozice = Database.cSysnum(rd(3) & "")},
                        .StavSkladuOtherStocks = New Warehouse.SkladoveKarty.Karta.Zustatek With {.MJSkladem = Database.cSysnum(rd(4) & ""), .MJDispozice = Database.cSysnum(rd(4) & "")},
                        .IDDodavatel = CInt(rd(5)), .OnlineWSType = CType(CInt(rd(6)), Partneri.Dodavatel.OnLine.Suppliers), .OnlineWS = CInt(rd(6)) > 0}
                    l.Add(p)
                    IDs.Add(p.IDProdukt)
                End While
            Finally
                Database.Close(rd, cm)
            End Try
        Next
        If l.Count = 0 Then Return l
        Dim Ceny = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(IDPartner, IDPrijemce, IDs, False)
        For Each p In l
            p.Cena = Ceny.ItemByIDProdukt(p.IDProdukt)
            If p.Cena Is Nothing Then p.Cena = New CatalogItemPrice(p.IDProdukt)
            p.DPHSazba = Skupina.DPHSazba(p.IDSkupina, IDPartner).Sazba
        Next
        Return l
    End Function

    ''' <summary>Tri stavy kriteria filtru produktu (022 frmFiltrProduktu): A zobrazit, B skryt, NULL kriterium vypnuto.</summary>
    Public Enum FilterBoolean
        A = 1
        B = 2
        NULL = 3
    End Enum

    ''' <summary>Kriteria spolecna filtru produktu a filtru skupin (Skupina.Filtr): zapnuti, rozsah cisel karet, marze, nakupni ceny a MOC.</summary>
    Public Class FiltrRozsahy
        Public Enabled As Boolean = False
        Public ViewCardsNum As Boolean = False
        Public ViewCardsNum_From As String = ""
        Public ViewCardsNum_To As String = ""
        Public Marze_OdDo_Zapnuto As Boolean = False
        Public Marze_Od_Procent As Double = 0
        Public Marze_Do_Procent As Double = 0
        Public NakCena_OdDo_Zapnuto As Boolean = False
        Public NakCena_Od As Double = 0
        Public NakCena_Do As Double = 0
        Public MOC_OdDo_Zapnuto As Boolean = False
        Public MOC_Od As Double = 0
        Public MOC_Do As Double = 0
    End Class

    ''' <summary>Filtr seznamu produktu, jak ho upravuje 022 frmFiltrProduktu; vychozi: vse vypnuto, marze ve vsech oblastech.</summary>
    Public Class Filtr
        Inherits FiltrRozsahy
        Public ViewIgnoredPriceGenaration As FilterBoolean = FilterBoolean.NULL
        Public ViewArchived As FilterBoolean = FilterBoolean.NULL
        Public ViewCardWithImages As FilterBoolean = FilterBoolean.NULL
        Public ViewNoNulled As FilterBoolean = FilterBoolean.NULL
        Public Marze_OdDo_AllAreas As Boolean = True
        Public Marze_OdDo_SelectedAreaID As Integer = -1
        Public Filter_Brand As Boolean = False
        Public Filter_Brand_Name As String = ""
        Public Filter_Supplier As Boolean = False
        Public Filter_Supplier_Name As String = ""
    End Class

End Class
End Namespace
