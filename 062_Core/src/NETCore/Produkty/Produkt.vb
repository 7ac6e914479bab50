Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt

    ''' <summary>Karta produktu ID ma zamek cen (SKLAD_Produkty.Price_Locked = 1).</summary>
    Public Shared ReadOnly Property Price_LockedCen(ByVal ID As Integer) As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(Price_Locked,0) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", ID) & "") = 1
        End Get
    End Property

    ''' <summary>True, kdyz se u produktu evidují seriova cisla (SKLAD_Produkty.EvidovatSerioveCisla=1).</summary>
    Public Shared Property EvidovatSerioveCisla(ByVal IDProdukt As Integer) As Boolean
        Get
            Return CInt(Database.Scalar("SELECT count(*) FROM SKLAD_Produkty WHERE ID=@ID AND isnull(EvidovatSerioveCisla,0)=1", "@ID", IDProdukt)) > 0
        End Get
        Set(value As Boolean)
            Database.Execute("UPDATE SKLAD_Produkty SET EvidovatSerioveCisla=@E WHERE ID=@ID", "@E", If(value, 1, 0), "@ID", IDProdukt)
        End Set
    End Property

    Private Shared iInterface As IxlezaInterface_Produkt = Nothing

    ''' <summary>Rozhrani produktu, ktere pri startu preda MapClasses.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Produkt)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Produkt
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Kod (skladove cislo) produktu, SKLAD_Produkty.Kod_Zbozi; "" kdyz neni.</summary>
    Public Shared Property KodProduktu(ByVal IDProdukt As Integer) As String
        Get
            Return Trim(Database.Scalar("SELECT Kod_Zbozi FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & "")
        End Get
        Set(ByVal value As String)
            Database.Execute("UPDATE SKLAD_Produkty SET Kod_Zbozi=@Kod WHERE ID=@ID", "@Kod", value, "@ID", IDProdukt)
        End Set
    End Property
    ''' <summary>Vybrane produkty skupin (jeden na skupinu), pro dotaz na ceny.</summary>
    Public Class PriorizedProducts
        Inherits List(Of Integer)
        Private ReadOnly iSkupiny As New Dictionary(Of Integer, Integer)
        ''' <summary>Prida produkt IDProdukt vybrany pro skupinu IDSkupina.</summary>
        Public Overloads Sub Add(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer)
            MyBase.Add(IDProdukt)
            iSkupiny(IDSkupina) = IDProdukt
        End Sub
        ''' <summary>Produkt vybrany pro skupinu IDSkupina; skupina bez produktu vrati IDProdukt -1.</summary>
        Public ReadOnly Property ItemByIDSkupina(ByVal IDSkupina As Integer) As PriorizedProduct
            Get
                Dim p As Integer = -1
                If Not iSkupiny.TryGetValue(IDSkupina, p) Then p = -1
                Return New PriorizedProduct With {.IDSkupina = IDSkupina, .IDProdukt = p}
            End Get
        End Property
        Public ReadOnly Property ToCollection As Collection
            Get
                Dim c As New Collection
                For Each i In Me
                    c.Add(i)
                Next
                Return c
            End Get
        End Property
    End Class

    ''' <summary>Produkt IDProdukt vybrany pro skupinu IDSkupina (PriorizedProducts.ItemByIDSkupina).</summary>
    Public Class PriorizedProduct
        Public Property IDSkupina As Integer = -1
        Public Property IDProdukt As Integer = -1
    End Class

    ''' <summary>Ke kazde skupine produkt s nejvetsi zasobou na skladu IDSklad, jinak prvni produkt skupiny.</summary>
    Public Shared Function GetPriorizedProducts2(ByVal IDSkupiny As List(Of Integer), ByVal IDSklad As Integer) As PriorizedProducts
        Dim r As New PriorizedProducts
        For Each G In IDSkupiny
            Dim v = Database.Scalar("SELECT TOP 1 P.ID FROM SKLAD_Produkty P LEFT JOIN SKLAD_Karty K ON K.ID_Produkt=P.ID AND K.ID_Sklad=@S WHERE P.ID_Parent=@G ORDER BY isnull(K.MJ_FIFO,0) DESC, P.ID", "@S", IDSklad, "@G", G)
            If v IsNot Nothing AndAlso Not IsDBNull(v) Then r.Add(G, CInt(v))
        Next
        Return r
    End Function

    ''' <summary>Kod skupiny produktu IDProdukt a zkratka jeho dodavatele ("KOD ZKR").</summary>
    Public Shared Function KodSkupiny_ZkratkaDodavatele(ByVal IDProdukt As Integer) As String
        Return Trim(Database.Scalar("SELECT isnull(S.Kod_Zbozi,'') + ' ' + isnull(K.JeDodavatel_Zkratka,'') FROM SKLAD_Produkty P LEFT JOIN SKLAD_Produkty S ON S.ID=P.ID_Parent LEFT JOIN SYSTEM_Kontakty K ON K.ID=P.ID_Dodavatel WHERE P.ID=@ID", "@ID", IDProdukt) & "")
    End Function

    ''' <summary>Odstrani vsechny vazane polozky (priplatky) produktu nebo skupiny ID.</summary>
    Public Shared Sub ChainedItemsClear(ByVal ID As Integer)
        Database.Execute("DELETE FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt=@ID", "@ID", ID)
    End Sub

    ''' <summary>Prida k produktu nebo skupine ID vazanou polozku IDVazany s cenou, mnozstvim a statem prijemce (-1 libovolny).</summary>
    Public Shared Sub ChainedItemsAdd(ByVal ID As Integer, ByVal IDVazany As Integer, ByVal Typ As ChainedItemType, ByVal Cena As Double, ByVal Mnozstvi As Double, ByVal IDStat As Integer)
        Database.Execute("INSERT INTO SKLAD_Produkty_VazaneProdukty (ID_Typ, ID_Produkt, ID_Produkt_Vazany, Cena, Mnozstvi, ID_StatPrijemce) VALUES (@Typ, @ID, @IDVazany, @Cena, @Mnozstvi, @Stat)", "@Typ", CInt(Typ), "@ID", ID, "@IDVazany", IDVazany, "@Cena", Cena, "@Mnozstvi", Mnozstvi, "@Stat", IDStat)
    End Sub

    ''' <summary>Karty produktu skupiny IDSkupina (SKLAD_Produkty.ID_Parent); BezArchivu vynecha archivovane.</summary>
    Public Shared Function GetListProducts(ByVal IDSkupina As Integer, ByVal BezArchivu As Boolean) As List(Of Integer)
        Return IDs(Database.Tabulka("SELECT ID FROM SKLAD_Produkty WHERE ID_Parent=@ID AND (@Bez=0 OR isnull(Archivace,0)=0) ORDER BY ID", "@ID", IDSkupina, "@Bez", If(BezArchivu, 1, 0)))
    End Function

    ''' <summary>Cisla z prvniho sloupce radku t.</summary>
    Friend Shared Function IDs(ByVal t As DataTable) As List(Of Integer)
        Return t.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function

    ''' <summary>Tabulka karet zbozi a skupin.</summary>
    Public Const TableName As String = "SKLAD_Produkty"
End Class
End Namespace
