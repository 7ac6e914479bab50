' Turns basket content into a customer order the way the e-shop does. An empty basket or a failed
' header returns an unfilled response. Otherwise each basket item becomes an order item through
' CreateItem, and action prices are flagged. CommitOrderCreated then totals the items, and the
' response gets the order ID and number.
Namespace NETCore.Objednavky
''' <summary>
''' Vykryti kosiku objednavkou: objednavka odberatele z obsahu kosiku, jak ji zaklada e-shop
''' (Core.Shared Objednavka.Create_Eshop), s polozkami kosiku (016 BasketFinisher, rozdeleni kosiku).
''' </summary>
Public Class ObjednavkyVykryti

    ''' <summary>
    ''' Zalozi objednavku odberatele IDPartner pro prijemce IDPrijemce s polozkami Polozky (mnozstvi,
    ''' ceny v cizi mene, sleva, akcni cena) a vrati jeji ID a cislo; bez polozek se nezalozi (ID 0).
    ''' </summary>
    Public Shared Function OrderCreate_EShop(ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal IDMena As Integer, ByVal KodMeny As String, ByVal IDMenaCizi As Integer, ByVal KodMenyCizi As String,
                                             ByVal IDTypUhrady As InterfaceDefinition.RALMETECPartners.PartnerPaymentType, ByVal TypUhrady As String,
                                             ByVal Adresa_ODB_Nazev As String, ByVal Adresa_ODB_Ulice As String, ByVal Adresa_ODB_Mesto As String, ByVal Adresa_ODB_PSC As String, ByVal Adresa_ODB_Stat As String, ByVal Adresa_ODB_ICO As String, ByVal Adresa_ODB_DIC As String, ByVal Adresa_ODB_tel As String,
                                             ByVal Adresa_PRJ_Nazev As String, ByVal Adresa_PRJ_Ulice As String, ByVal Adresa_PRJ_Mesto As String, ByVal Adresa_PRJ_PSC As String, ByVal Adresa_PRJ_Stat As String,
                                             ByVal Poznamka As String, ByVal IDStredisko As Integer, ByVal IDSklad As Integer, ByVal Polozky As InterfaceDefinition.RALMETECBasket.BasketContent, ByVal PolozkyObjednatChybejici As Boolean,
                                             ByVal OrderKind As InterfaceDefinition.Enums.DruhObjednavky, ByVal Platba As InterfaceDefinition.Enums.ObjednavkaPlatba, ByVal termin As Date?) As InterfaceDefinition.IxlezaWEB2Interface.OrderCreateResponse
        Dim Odpoved As New InterfaceDefinition.IxlezaWEB2Interface.OrderCreateResponse
        ' Nothing is written for a missing or empty basket, and OrderID keeps its default.
        If Polozky Is Nothing OrElse Polozky.Items.Count = 0 Then Return Odpoved
        ' The header comes first because every item needs its order ID.
        Dim ID As Integer = Odberatele.Objednavka.Create_Eshop(False, False, IDPartner, IDPrijemce, IDSklad, IDStredisko, IDDoprava, IDMena, IDMenaCizi, IDTypUhrady,
                                                              Adresa_ODB_Nazev, Adresa_ODB_Ulice, Adresa_ODB_Mesto, Adresa_ODB_PSC, Adresa_ODB_Stat, Adresa_ODB_ICO, Adresa_ODB_DIC, Adresa_ODB_tel,
                                                              Adresa_PRJ_Nazev, Adresa_PRJ_Ulice, Adresa_PRJ_Mesto, Adresa_PRJ_PSC, Adresa_PRJ_Stat, Poznamka, OrderKind, termin, Platba, False)
        ' A header ID below 1 stops here, before any item is inserted.
        If ID < 1 Then Return Odpoved
        For Each Polozka In Polozky.Items
            ' No quantity is cancelled. The basket's foreign prices go in as CenaMJ and
            ' CenaMJPoSleve, so Cena_Celkem_PoSleve becomes CenaMJPoSleve times Mnozstvi (2 × 50 =
            ' 100).
            Dim IDPolozka As Integer = Odberatele.Objednavka.CreateItem(ID, Polozka.IDProdukt, Polozka.Mnozstvi, 0, Polozka.Cena_MJ_Cizi, Polozka.Cena_MJ_PoSleve_Cizi, Polozka.Sleva_Zaklad_Cizi)
            ' If the product is missing from SKLAD_Produkty, CreateItem inserts nothing and
            ' returns 0, and this update then targets ID 0.
            If Polozka.AkcniCena Then Odberatele.Objednavka.AkcniCena(IDPolozka) = True
        Next
        ' Must follow the loop, because the order total is summed from the items already inserted.
        Odberatele.Objednavka.CommitOrderCreated(ID)
        Odpoved.OrderID = ID
        ' Cislo reads Cislo_Objednavky of the new order.
        Odpoved.OrderNumber = Odberatele.Objednavka.Cislo(ID)
        Return Odpoved
    End Function
End Class
End Namespace
