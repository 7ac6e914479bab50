' Tests of goods receipts and of delivery-fault listings, run against the database with forms
' shown in-process. The constructor logs in an admin user, maps Core's receipt interface to
' PCLPrijemky and seeds one supplier, two of its products and an empty stock card for each in
' warehouse 1. Each test builds its own receipt or received invoice on top of that seed, drives
' the real windows, then checks grid cells and table rows. Dispose closes the windows the tests
' opened and deletes everything hung off the supplier and the two cards, children before parents.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem

''' <summary>
''' 009's receipt window and errors list on the SQL Server stand-in: the goods-received list
''' (PRIJEMKY) opens a receipt of two items through Core's Warehouse.Prijemka, as MapClasses hands
''' it PCLPrijemky, and the window saves the receipt's note and kind; PRIJATE_DOKL_CHYBY (FrmChyby)
''' lists the faulty lines of a received invoice's goods check, and its grouped tab sums them by
''' product.
''' </summary>
<Collection("Start")>
Public Class PrijemDokladyTests
    Implements IDisposable

    ''' <summary>
    ''' Read-only IDs of the seed rows, shared by every test and by Dispose, which finds all test
    ''' data through them.
    ''' </summary>
    Private ReadOnly IDDodavatel, IDProdukt1, IDProdukt2, IDKarta1, IDKarta2 As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' The session's second value is the warehouse the user works in; the seeded cards are in
        ' warehouse 1, so receipts made through Core land on them.
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' Core.NETCore.Warehouse.Prijemka calls go to 009's PCLPrijemky from here on, so Create
        ' and CreateItem below run that implementation.
        Core.NETCore.Warehouse.Prijemka.SetNew(PCLPrijemky.GetNew)
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, JeDodavatel_Zkratka) VALUES (N'Chyby dodavatel', N'CHD') SELECT SCOPE_IDENTITY()"))
        IDProdukt1 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, Nazev_Polozky, ID_Dodavatel) VALUES (2, N'CHYB-1', N'Chybny 1', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        IDProdukt2 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, Nazev_Polozky, ID_Dodavatel) VALUES (2, N'CHYB-2', N'Chybny 2', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' Both cards start at zero stock, so the quantities asserted after a receipt come only
        ' from its items.
        IDKarta1 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 0, 0) SELECT SCOPE_IDENTITY()", IDProdukt1))
        IDKarta2 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 0, 0) SELECT SCOPE_IDENTITY()", IDProdukt2))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because disposing a form removes it from OpenForms while the
        ' loop would still be walking it.
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf F Is frmList_Prijemky OrElse TypeOf F Is FrmChyby Then F.Dispose()
        Next
        ' Journal entries and change-log rows point at receipts, and goods checks at invoices, so
        ' they are deleted before the receipts and invoices.
        Value("DELETE FROM UCTO_Denik WHERE ID_Prijemka IN (SELECT ID FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID)", IDDodavatel)
        Value("DELETE FROM SYSTEM_ChangeLog WHERE RecordType=90 AND ID_Record IN (SELECT ID FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID)", IDDodavatel)
        Value("DELETE FROM DOKLADY_Prejimka WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", IDDodavatel)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", IDDodavatel)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDDodavatel)
        ' Only one value goes through @ID, so the first card's ID is written into the SQL text and
        ' the second is passed as the parameter.
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_SkladKarta IN (" & IDKarta1 & ", @ID)", IDKarta2)
        Value("DELETE FROM SKLAD_Karty WHERE ID IN (" & IDKarta1 & ", @ID)", IDKarta2)
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID", IDDodavatel)
        Value("DELETE FROM SYSTEM_KONTAKTY WHERE ID=@ID", IDDodavatel)
    End Sub

    <Fact>
    Public Sub PRIJEMKY_ReceiptWindowShowsItemsAndEntriesAndSavesNoteAndKind()
        Dim ID = Core.NETCore.Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, -1, Core.NETCore.Warehouse.Enums.DruhPrijmu.BeznyPrijem, Date.Today)
        ' Three of product 1 at 20 and four of product 2 at 5; the two asserts below check that
        ' each item raised its card's stock by its quantity.
        Core.NETCore.Warehouse.Prijemka.CreateItem(ID, IDProdukt1, IDKarta1, 1, 3, "", 20, 20, 0)
        Core.NETCore.Warehouse.Prijemka.CreateItem(ID, IDProdukt2, IDKarta2, 1, 4, "", 5, 5, 0)
        Assert.Equal(3.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta1)))
        Assert.Equal(4.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta2)))
        ' Without the access right checked here the list cannot open, so the rest of the test is
        ' skipped, not failed.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(103) Then Return
        Using F As New frmList_Prijemky
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of AX_Seznam_Prijemky)(F, "AX_Seznam_Prijemky1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
            ' The list may fill after it is shown; this waits until the new receipt's row is
            ' present, then Single also proves it appears once.
            Cekej(Function() Grd.Rows.Cast(Of UltraGridRow).Any(Function(x) CInt(x.Cells("ID").Value) = ID))
            Dim R = Grd.Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
            Grd.Selected.Rows.Clear()
            R.Selected = True
            ' Setting the active row as well as the selection makes the Edit tool open this
            ' receipt and no other.
            Grd.ActiveRow = R
            Dim Polozky As Integer = 0
            Dim Zapisy As List(Of String) = Nothing
            ' The receipt's journal entry, which its window's accounting button lists.
            Value("INSERT INTO UCTO_Denik (Datum, Text, ID_Prijemka, ID_Doklad) VALUES (getdate(), N'Příjem zboží', @ID, -1)", ID)
            Dialogy(Sub() Nastroj(Seznam, "Edit"),
                    Sub(Dlg)
                        ' Two items were created above, so the items grid inside the window must
                        ' show 2 rows.
                        Polozky = Find(Of UltraGrid)(Find(Of Control)(Dlg, "AX_Prijemka_Polozky1"), "Grd").Rows.Count
                        Find(Of Ixleza.Controls.ITextEditor)(Dlg, "TxtPoznamka").Text = "Dodáno ráno"
                        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboDruhPrijmu").Value = 12
                        ' The accounting button opens a second window, which the next callback
                        ' reads and closes.
                        Klik(Find(Of Control)(Dlg, "btnUctovani"))
                        ' Confirming saves the window, which is why the note and the kind can be
                        ' read back from DOKLADY_Prijemky after the form is disposed.
                        DirectCast(Dlg, Ixleza.Controls.NForm).ConfirmDialog()
                    End Sub,
                    Sub(Likvidace)
                        Zapisy = Likvidace.Controls.OfType(Of Core.NETCore.Accounting.GUI.Ucto_Denik_Likvidace).Single().Grd.Rows.Cast(Of UltraGridRow).Select(Function(x) x.Cells("Text").Value.ToString).ToList()
                        Likvidace.Close()
                    End Sub)
            Assert.Equal({"Příjem zboží"}, Zapisy)
            Assert.Equal(2, Polozky)
        End Using
        Assert.Equal("Dodáno ráno", Value("SELECT Poznamka FROM DOKLADY_Prijemky WHERE ID=@ID", ID).ToString)
        Assert.Equal(12, CInt(Value("SELECT ID_DruhPrijmu FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
        ' The kind was set before, so its change is logged by its names.
        Assert.Equal("Převod ze skladu", Value("SELECT NewValue FROM SYSTEM_ChangeLog WHERE RecordType=90 AND ID_Record=@ID", ID).ToString)
    End Sub

    ''' <summary>A received invoice of the supplier with a goods-check line per product.</summary>
    Private Function Faktura(ParamArray Radky()() As Double) As Integer
        ' One invoice per call, numbered FA-CHYBY-1 for the seeded supplier; the tests match grid
        ' rows on that number.
        Dim IDDoklad = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Stredisko, Cislo_Dokladu, Datum) VALUES (1, 1, @ID, 1, N'FA-CHYBY-1', getdate()) SELECT SCOPE_IDENTITY()", IDDodavatel))
        For Each r In Radky
            ' Each array is one goods-check line, in column order: product, user, invoiced,
            ' ordered, delivered, difference, damaged, invoiced price, list price. For example
            ' {IDProdukt1, 1, 5, 5, 3, -2, 0, 10, 10} is 5 invoiced, 3 delivered, 2 short.
            ' InvariantCulture keeps the decimal point a dot in the SQL text.
            Value("INSERT INTO DOKLADY_Prejimka (ID_Doklad, ID_Produkt, ID_Uzivatel, MJ_Fakturace, MJ_Objednano, MJ_Dodano, MJ_Rozdil, MJ_Poskozeno, Cena_Fakturace, Cena_Cenik) VALUES (@ID, " &
                  String.Join(", ", r.Select(Function(x) x.ToString(Globalization.CultureInfo.InvariantCulture))) & ")", IDDoklad)
        Next
        Return IDDoklad
    End Function

    Private Function Radky(F As FrmChyby, Ovladac As String) As List(Of UltraGridRow)
        ' Only rows of the seeded CHYB- products are kept, so other data in the shared database
        ' does not change the counts.
        Return Find(Of UltraGrid)(Find(Of Control)(F, Ovladac), "Grd").Rows.Cast(Of UltraGridRow).Where(Function(x) x.Cells("Kod_Zbozi").Value.ToString.StartsWith("CHYB-")).ToList()
    End Function

    <Fact>
    Public Sub PRIJATE_DOKL_CHYBY_ListsAShortDelivery()
        ' Product 1: 5 invoiced, 3 delivered (2 short); product 2 delivered in full at the listed price.
        Faktura({IDProdukt1, 1, 5, 5, 3, -2, 0, 10, 10}, {IDProdukt2, 1, 4, 4, 4, 0, 0, 7, 7})
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(200) Then Return
        Using F As New FrmChyby
            F.Show()
            Application.DoEvents()
            ' Product 2 was delivered in full at its list price, so Single proves that only
            ' product 1's short line is listed.
            Dim R = Radky(F, "Prijem_Chyby1").Single()
            Assert.Equal("CHYB-1", R.Cells("Kod_Zbozi").Value.ToString)
            Assert.Equal("FA-CHYBY-1", R.Cells("Cislo_Dokladu").Value.ToString)
            Assert.Equal(-2.0, CDbl(R.Cells("MJ_Rozdil").Value))
        End Using
    End Sub

    ''' <summary>
    ''' The grouped tab sums a product's shortages and damage over its lines; a price that differs
    ''' from the price list is listed in the detail only.
    ''' </summary>
    <Fact>
    Public Sub PRIJATE_DOKL_CHYBY_GroupedTabSumsQuantityErrorsByProduct()
        ' Product 1 has two lines, one 2 short and one with 1 damaged; product 2 differs only in
        ' price (9 against 7).
        Faktura({IDProdukt1, 1, 5, 5, 3, -2, 0, 10, 10}, {IDProdukt1, 1, 4, 4, 4, 0, 1, 10, 10}, {IDProdukt2, 1, 4, 4, 4, 0, 0, 9, 7})
        Using F As New FrmChyby
            F.Show()
            Application.DoEvents()
            ' The detail lists all three lines, the price difference included.
            Assert.Equal(3, Radky(F, "Prijem_Chyby1").Count)
            ' In the grouped tab product 1 sums to -2 short and 1 damaged over its two lines, and
            ' product 2 is absent because its fault is price only.
            Dim R = Radky(F, "Prijem_Chyby_Seskupeni1").Single()
            Assert.Equal("CHYB-1", R.Cells("Kod_Zbozi").Value.ToString)
            Assert.Equal(-2.0, CDbl(R.Cells("MJ_Rozdil").Value))
            Assert.Equal(1.0, CDbl(R.Cells("MJ_Poskozeno").Value))
        End Using
    End Sub
    ''' <summary>
    ''' The errors list hosted for one received invoice (as its editor hosts it) transfers the
    ''' damaged goods of received lines to the warehouse chosen for them, once the invoice has
    ''' passed level 5 (receipt to stock); before that the transfer is refused.
    ''' </summary>
    <Fact>
    Public Sub PRIJATE_DOKL_CHYBY_TransferOfDamagedGoodsNeedsTheReceiptLevel()
        ' Gives the card 5 in stock so that 2 damaged can leave it.
        Value("UPDATE SKLAD_Karty SET MJ_FIFO=5 WHERE ID=@ID", IDKarta1)
        ' This warehouse is not tied to the supplier or the seeded cards, so Dispose would miss
        ' it; the Finally block below removes it and what points at it.
        Dim IDSklad = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, Number, Name) VALUES (1, N'POS', N'Poškozené') SELECT SCOPE_IDENTITY()"))
        Try
            Dim IDDoklad = Faktura()
            Dim IDPolozka = CInt(Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Produkt, ID_SkladKarta, PrijmutoNaSklad, Mnozstvi_Prijem) VALUES (@ID, " & IDProdukt1 & ", " & IDKarta1 & ", 1, 5) SELECT SCOPE_IDENTITY()", IDDoklad))
            ' The goods-check line refers to the received item and marks 2 of its 5 as damaged.
            Value("INSERT INTO DOKLADY_Prejimka (ID_Doklad, ID_Polozka, ID_Produkt, MJ_Fakturace, MJ_Dodano, MJ_Rozdil, MJ_Poskozeno) VALUES (" & IDDoklad & ", @ID, " & IDProdukt1 & ", 5, 5, 0, 2)", IDPolozka)
            Using F As New FrmChyby
                F.Show()
                Application.DoEvents()
                Dim Chyby = Find(Of Prijem_Chyby)(F, "Prijem_Chyby1")
                ' Hosting the list for one invoice, as the invoice editor does, is what enables
                ' the transfer tool here.
                Chyby.iIDDoklad = IDDoklad
                ' Before level 5 the tool only shows a message; the stock staying at 5 shows
                ' nothing moved.
                Dialogy(Sub() Nastroj(Chyby, "Prevod"), Odpoved(DialogResult.OK))
                Assert.Equal(5.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta1)))
                Value("UPDATE DOKLADY SET Podpis_LEVEL5=1 WHERE ID=@ID", IDDoklad)
                Dialogy(Sub() Nastroj(Chyby, "Prevod"),
                        Sub(Dlg)
                            ' The damaged goods go to the new warehouse: 5 minus 2 leaves 3 on the
                            ' source card and puts 2 on a card there.
                            Find(Of CheckBox)(Dlg, "chkPoskozene").Checked = True
                            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboPoskozene").Value = IDSklad
                            Klik(Find(Of Control)(Dlg, "BtnOK"))
                        End Sub, Odpoved(DialogResult.OK))
            End Using
            Assert.Equal(3.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta1)))
            Assert.Equal(2.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID_Sklad=@ID AND ID_Produkt=" & IDProdukt1, IDSklad)))
            ' The line is marked as transferred.
            Assert.Equal(1, CInt(Value("SELECT Prevedeno_B FROM DOKLADY_Prejimka WHERE ID_Polozka=@ID", IDPolozka)))
        Finally
            Value("DELETE FROM DOKLADY_Prevody_Polozky WHERE Z_ID_SkladKarta=@ID", IDKarta1)
            Value("DELETE FROM DOKLADY_Prevody WHERE ID_SkladCil=@ID", IDSklad)
            Value("DELETE FROM SKLAD_Karty WHERE ID_Sklad=@ID", IDSklad)
            Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", IDSklad)
        End Try
    End Sub

    ' Prijem_Chyby.

    <Fact>
    Public Sub PRIJATE_DOKL_CHYBY_ShowsByHowManyPercentTheInvoicedPriceIsBelowTheList()
        ' Invoiced at 150 against the list price of 200: 25 % below.
        Faktura({IDProdukt1, 1, 5, 5, 5, 0, 0, 150, 200})
        Using F As New FrmChyby
            F.Show()
            Application.DoEvents()
            ' Invoiced at 150 against a list price of 200: (200 - 150) / 200 = 25 %, compared to
            ' two decimal places.
            Assert.Equal(25.0, CDbl(Radky(F, "Prijem_Chyby1").Single().Cells("Cena_Rozdil_Procenta").Value), 2)
        End Using
    End Sub
End Class
