' Tests goods receipts against a live database. The constructor logs in an admin session and
' inserts a supplier, a product group, two products and their warehouse cards. Dispose deletes
' everything that hangs off those IDs, children first. Tests either call
' Core.NETCore.Warehouse.Prijemka directly and read the cards back through Stav, or open the
' receipt list, the advance-invoice list and the quick-receipt dialog and drive their grids and
' buttons. xUnit builds a fresh instance for each test, so every test starts with card 1 at 5
' pieces and card 2 empty.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem

''' <summary>
''' Menu key PRIJEMKY (IxleZa.Prijem.frmList_Prijemky) through 009's own list on the SQL Server
''' stand-in: goods received on two items through Core's Warehouse.Prijemka raise both stock cards
''' and the receipt is listed with its supplier and purchase amount; PRIJATE_ZALOHY_SEZNAM
''' (frmList_ZalohoveFaktury) lists the suppliers' advance invoices; the quick receipt of a product
''' (frmFastAdd, as PCLPrijemky.FastInventaryAdd opens it) books it on a new receipt and its card.
''' </summary>
<Collection("Start")>
Public Class PrijemTests
    Implements IDisposable

    ''' <summary>
    ''' Set once in the constructor and read again by Dispose, which deletes by these IDs; a test
    ''' never sees another test's rows through them.
    ''' </summary>
    Private ReadOnly IDDodavatel, IDSkupina, IDProdukt1, IDProdukt2, IDKarta1, IDKarta2 As Integer

    ''' <summary>
    ''' The fixture parameter ties the class to the shared Start collection, so its tests do not run
    ''' in parallel with the other database tests. The user and session must be in place before the
    ''' warehouse calls and the forms run.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' Two products of a supplier, each with a card in warehouse 1: 5 pieces at 10 and none.
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, JeDodavatel_Zkratka) VALUES (N'Příjem dodavatel', N'PRD') SELECT SCOPE_IDENTITY()"))
        ' The group is level 1 and has no supplier, so Dispose removes it separately by its own ID
        ' after its child products.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'PRIJ-1') SELECT SCOPE_IDENTITY()"))
        ' Only product 1 hangs under the group through ID_Parent. Both products carry the
        ' supplier, so one delete by ID_Dodavatel clears them.
        IDProdukt1 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'PRIJ-1', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        IDProdukt2 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_Dodavatel) VALUES (2, N'PRIJ-2', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' Card 1 starts at 5 pieces priced 10, which the weighted-average and stock assertions
        ' build on. Card 2 starts empty, so its stock equals whatever is received.
        IDKarta1 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 5, 10) SELECT SCOPE_IDENTITY()", IDProdukt1))
        IDKarta2 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 0, 0) SELECT SCOPE_IDENTITY()", IDProdukt2))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied to a list first, because disposing a form takes it out of that
        ' collection while the loop would still be walking it.
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf F Is frmList_Prijemky Then F.Dispose()
        Next
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf F Is frmList_ZalohoveFaktury Then F.Dispose()
        Next
        ' Deletes run from dependents to owners: documents and receipts of the supplier, then the
        ' receipt items on the two cards, the cards, the products, the group and finally the
        ' contact.
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", IDDodavatel)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDDodavatel)
        ' Only one value can be passed for @ID, so the first card ID is concatenated into the text
        ' and the second is bound.
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_SkladKarta IN (" & IDKarta1 & ", @ID)", IDKarta2)
        Value("DELETE FROM SKLAD_Karty WHERE ID IN (" & IDKarta1 & ", @ID)", IDKarta2)
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID", IDDodavatel)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", IDSkupina)
        Value("DELETE FROM SYSTEM_KONTAKTY WHERE ID=@ID", IDDodavatel)
    End Sub

#Region "Helpers"
    ''' <summary>Opens the list as MainForm's RunModuleInternal does for PRIJEMKY.</summary>
    Private Shared Function Open() As frmList_Prijemky
        ' Without access right 103 this returns Nothing and no form is created.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(103) Then Return Nothing
        Dim F As New frmList_Prijemky
        F.Show()
        ' Lets the shown form finish loading and bind its grid before the caller reads rows.
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' Reads the card's current stock quantity, which every receipt in these tests is expected to
    ''' raise.
    ''' </summary>
    Private Function Stav(IDKarta As Integer) As Double
        Return CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta))
    End Function
#End Region

    <Fact>
    Public Sub PRIJEMKY_TwoItemsRaiseTheStockAndTheReceiptIsListed()
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        ' Creates the receipt header for the supplier; a positive ID means it was stored.
        Dim ID = Core.NETCore.Warehouse.Prijemka.Create(Session, IDDodavatel, -1, Core.NETCore.Warehouse.Enums.DruhPrijmu.BeznyPrijem, New Date(2026, 12, 1))
        Assert.True(ID > 0)
        ' The fifth argument is the received quantity and the price follows it. Receiving 3 at 20
        ' on card 1 and 4 at 5 on card 2 gives the stock and amount checked below.
        Assert.True(Core.NETCore.Warehouse.Prijemka.CreateItem(ID, IDProdukt1, IDKarta1, 1, 3, "", 20, 20, 0) > 0)
        Assert.True(Core.NETCore.Warehouse.Prijemka.CreateItem(ID, IDProdukt2, IDKarta2, 1, 4, "", 5, 5, 0) > 0)
        ' 5 pieces on hand plus 3 received gives 8. The price check that follows is (5 × 10 + 3 ×
        ' 20) / 8 = 110 / 8 = 13.75.
        Assert.Equal(8.0, Stav(IDKarta1))
        Assert.Equal(4.0, Stav(IDKarta2))
        ' Weighted average of 5 at 10 and 3 at 20.
        Assert.Equal(13.75, CDbl(Value("SELECT FIFO_Cena FROM SKLAD_Karty WHERE ID=@ID", IDKarta1)))
        Using F = Open()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' Single fails unless exactly one grid row carries the new receipt's ID.
            Dim R = Grd.Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
            Assert.Equal(Core.NETCore.Warehouse.Prijemka.Cislo(ID), R.Cells("Cislo").Value.ToString)
            Assert.Equal("Příjem dodavatel", R.Cells("Dodavatel").Value.ToString)
            ' The purchase amount sums both items: 3 × 20 + 4 × 5 = 60 + 20 = 80.
            Assert.Equal(80.0, CDbl(R.Cells("Castka").Value))
        End Using
    End Sub

    ''' <summary>An item with no quantity is refused and leaves the card as it was.</summary>
    <Fact>
    Public Sub PRIJEMKY_ItemWithoutQuantityIsRefused()
        Dim ID = Core.NETCore.Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, -1, Core.NETCore.Warehouse.Enums.DruhPrijmu.BeznyPrijem, New Date(2026, 12, 1))
        ' A quantity of 0 makes CreateItem return -1. The header created above remains and is
        ' removed by Dispose through ID_Dodavatel.
        Assert.Equal(-1, Core.NETCore.Warehouse.Prijemka.CreateItem(ID, IDProdukt1, IDKarta1, 1, 0, "", 20, 20, 0))
        Assert.Equal(5.0, Stav(IDKarta1))
        ' No item row may be written for the refused line, in addition to the unchanged stock of
        ' 5.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)))
    End Sub

    <Fact>
    Public Sub PRIJATE_ZALOHY_SEZNAM_ListsAdvanceInvoicesOnly()
        ' An advance invoice (kind 14) and an ordinary received invoice (kind 1) of the supplier,
        ' both made today (the list opens on today's documents).
        Dim IDZaloha = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Stredisko, Cislo_Dokladu, Datum, Datum_Vytvoreni, Castka) VALUES (1, 14, @ID, 1, N'ZAL-PRIJ-1', getdate(), getdate(), 500) SELECT SCOPE_IDENTITY()", IDDodavatel))
        Dim IDFaktura = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Stredisko, Cislo_Dokladu, Datum, Datum_Vytvoreni, Castka) VALUES (1, 1, @ID, 1, N'FA-PRIJ-1', getdate(), getdate(), 700) SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' Without access right 199 the test ends after the two inserts; Dispose still removes them
        ' by ID_Kontakt.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(199) Then Return
        Using F As New frmList_ZalohoveFaktury
            F.Show()
            Application.DoEvents()
            Dim Rows = Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).ToList()
            Dim R = Rows.Single(Function(x) CInt(x.Cells("ID").Value) = IDZaloha)
            Assert.Equal("ZAL-PRIJ-1", R.Cells("Cislo_Dokladu").Value.ToString)
            Assert.Equal(500.0, CDbl(R.Cells("Castka").Value))
            ' The ordinary invoice has the same supplier and date, so its absence shows that the
            ' list filters on the document kind.
            Assert.DoesNotContain(Rows, Function(x) CInt(x.Cells("ID").Value) = IDFaktura)
        End Using
    End Sub

    ''' <summary>The list's Edit opens a received advance (kind 14, as Doklad_Zaloha saves it) in the advance form.</summary>
    <Fact>
    Public Sub PRIJATE_ZALOHY_SEZNAM_EditOpensTheAdvance()
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Stredisko, Cislo_Dokladu, Datum, Datum_Vytvoreni, Castka) VALUES (1, 14, @ID, 1, N'ZP-2026-0011', getdate(), getdate(), 1210) SELECT SCOPE_IDENTITY()", IDDodavatel))
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(199) Then Return
        Using F As New frmList_ZalohoveFaktury
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Seznam_Doklady_Zalohy)(F, "Seznam_Doklady_Zalohy1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
            ' Clears any earlier selection so that Edit acts on the inserted advance alone.
            Grd.Selected.Rows.Clear()
            Grd.Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID).Selected = True
            Dim Cislo As String = Nothing
            ' Dialogy runs the Edit tool and hands the modal dialog it opens to the handler. The
            ' handler reads the document number, then cancels so nothing is saved.
            Dialogy(Sub() Nastroj(Seznam, "Edit"),
                    Sub(Dlg)
                        Cislo = CType(Dlg, Doklad_Zaloha).TxtCisloDokladu.Text
                        Dlg.DialogResult = DialogResult.Cancel
                    End Sub)
            Assert.Equal("ZP-2026-0011", Cislo)
        End Using
    End Sub

    ''' <summary>Opens the quick receipt of product 1 as PCLPrijemky.FastInventaryAdd does, with Krok in it.</summary>
    Private Function RychlyPrijem(Krok As Action(Of Form), ParamArray Dalsi() As Action(Of Form)) As List(Of String)
        ' Dialogy runs the modal quick-receipt form and passes each dialog that appears to the
        ' handlers in order, Krok first. It returns the texts collected from those dialogs.
        Return Dialogy(Sub()
                           Using frm As New frmFastAdd(IDProdukt1)
                               frm.ShowDialog()
                           End Using
                       End Sub, {Krok}.Concat(Dalsi).ToArray())
    End Function

    ''' <summary>
    ''' Builds a handler that types the quantity into nmPozadavek and the price into nmCena, then
    ''' presses BtnOK.
    ''' </summary>
    Private Shared Function Zadat(Mnozstvi As Double, Cena As Double) As Action(Of Form)
        Return Sub(Dlg)
                   Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nmPozadavek").Value = Mnozstvi
                   Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nmCena").Value = Cena
                   Klik(Find(Of Control)(Dlg, "BtnOK"))
               End Sub
    End Function

    <Fact>
    Public Sub RychlyPrijem_BooksAReceiptAndRaisesTheCard()
        RychlyPrijem(Zadat(3, 20))
        ' max(ID) picks the newest receipt of the supplier, the one the quick receipt just booked.
        Dim ID = CInt(Value("SELECT max(ID) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDDodavatel))
        ' The receipt goes to warehouse 1, the warehouse of card 1 that the form was opened for.
        Assert.Equal(1, CInt(Value("SELECT ID_Sklad FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
        Assert.Equal(99, CInt(Value("SELECT ID_DruhPrijmu FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi_Prijem FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)))
        ' The card goes from 5 to 8 after the 3 pieces entered.
        Assert.Equal(8.0, Stav(IDKarta1))
    End Sub

    ''' <summary>Quantity and price are required: without them nothing is booked.</summary>
    <Fact>
    Public Sub RychlyPrijem_QuantityAndPriceAreRequired()
        ' Zadat(0, 20) leaves the quantity empty. The second handler answers the validation
        ' message with OK, and the returned texts must contain the quantity message.
        Dim Texty = RychlyPrijem(Zadat(0, 20), Odpoved(DialogResult.OK))
        Assert.Contains("Množství je povinné.", String.Join(" ", Texty))
        ' The same with the price at 0, which must produce the price message instead.
        Texty = RychlyPrijem(Zadat(3, 0), Odpoved(DialogResult.OK))
        Assert.Contains("Nákupní/skladová cena je povinná.", String.Join(" ", Texty))
        ' Neither attempt may leave a receipt for the supplier, and card 1 keeps its starting 5.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDDodavatel)))
        Assert.Equal(5.0, Stav(IDKarta1))
    End Sub
End Class
