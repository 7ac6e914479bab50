' Drives the product comparator end to end. Each test inserts suppliers, competitors, product
' groups and priced products through Partner, Skupina and Produkt, all coded with the T022H prefix
' that Dispose deletes by. Porovnat walks the wizard pages in order, first suppliers and then
' competitors, presses OK and polls until the result grid is bound. Radek then picks a group's row
' from that grid. Result columns are keyed by the partner's ID, so the assertions build keys such
' as Cena_Pultova_ followed by the supplier ID.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Xunit

''' <summary>
''' 022 ADVCOMP: the product comparator (frmAdvancedComparator) as 020's RunModuleInternal opens it.
''' Its wizard picks the primary supplier, further suppliers and competitors' price lists; the
''' result shows each product group with the suppliers' prices, counter margins and the competitors'
''' prices with their difference against the counter price.
''' </summary>
<Collection("Start")>
Public Class ProduktyAdvCompTests
    Implements IDisposable

    ''' <summary>
    ''' Sets the admin user, main window and session before any test opens the comparator form.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Prices go first, then the competitors' price lists, then products and contacts, so no
        ' deleted row is still referenced. All of them are matched by the T022H prefix.
        Value("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022H%')")
        Value("DELETE FROM SYSTEM_Kontakty_ConcurencyPriceList WHERE Kod_Polozky LIKE 'T022H%'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022H%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE 'T022H%'")
    End Sub

    Private Shared Function Partner(Nazev As String, Zkratka As String, Konkurence As Boolean) As Integer
        ' The flag switches the two role columns. False stores JeDodavatel_Zbozi = 1 and
        ' JeKonkurence = 0, and True stores the reverse. That decides whether the partner appears
        ' in the supplier list or the competitor list.
        Return CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel_Zkratka, JeDodavatel_Zbozi, JeKonkurence) VALUES ('" & Nazev & "', '" & Zkratka & "', " & If(Konkurence, 0, 1) & ", " & If(Konkurence, 1, 0) & "); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>A product group (level 1) with its brand.</summary>
    Private Shared Function Skupina(Kod As String, Optional Znacka As String = "T022H Znacka") As Integer
        ' Groups default to the brand "T022H Znacka", which the first test expects in the Znacka
        ' column.
        Return CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, TecDoc_BrandName) VALUES ('" & Kod & "', 1, '" & Znacka & "'); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>A supplier's product (level 2) in the group, its purchase price and its counter price.</summary>
    Private Shared Sub Produkt(IDSkupina As Integer, IDDodavatel As Integer, Nakupni As Double, Pultova As Double)
        ' The code T022H-<group>-<supplier> is unique for each pair and starts with the prefix
        ' that Dispose deletes by.
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent, ID_Dodavatel, Cena_Nakupni) VALUES ('T022H-" & IDSkupina & "-" & IDDodavatel & "', 2, " & IDSkupina & ", " & IDDodavatel & ", " & Nakupni & "); SELECT SCOPE_IDENTITY()"))
        ' The counter price is stored as price level 0. A Pultova of 0 still inserts a row, with a
        ' price of 0.
        Value("INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, Cena_Prodejni) VALUES (@ID, 0, " & Pultova & ")", ID)
    End Sub

    Private Shared Sub Vybrat(List As UltraListView, ID As Integer)
        ' Clears the list first so the add button acts on this one partner only.
        List.SelectedItems.Clear()
        ' The ID sub-item is compared as text on both sides. First fails if the partner is not
        ' offered in the list.
        List.Items.Cast(Of UltraListViewItem).First(Function(i) CStr(i.SubItems("ID").Value) = CStr(ID)).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Goes through the wizard: primary supplier, further suppliers, competitors; then OK and waits
    ''' until the result grid is bound.
    ''' </summary>
    Private Shared Function Porovnat(F As IxleZa.Produkty.frmAdvancedComparator, Primarni As Integer, Dalsi As Integer(), Konkurenti As Integer()) As UltraGrid
        ' The first Next leads to the supplier page. The primary supplier must be added before any
        ' further ones.
        F.BtnNext.PerformClick()
        Vybrat(Find(Of UltraListView)(F, "lstDodavatele"), Primarni)
        Find(Of Button)(F, "btnAddPrimaryDodavatel").PerformClick()
        For Each ID In Dalsi
            Vybrat(Find(Of UltraListView)(F, "lstDodavatele"), ID)
            Find(Of Button)(F, "btnAddDodavatel").PerformClick()
        Next
        ' The second Next leads to the competitor page; competitors can only be added after the
        ' suppliers.
        F.BtnNext.PerformClick()
        For Each ID In Konkurenti
            Vybrat(Find(Of UltraListView)(F, "lstKonkurence"), ID)
            Find(Of Button)(F, "btnKonkurenceAdd").PerformClick()
        Next
        F.BtnOK.PerformClick()
        ' Polls for up to 60 seconds, every 20 ms, letting messages run, until the grid is bound.
        ' After the deadline the grid is returned as it is.
        Dim Konec = Now.AddSeconds(60)
        While F.GrdResult.DataSource Is Nothing AndAlso Now < Konec
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Application.DoEvents()
        Return F.GrdResult
    End Function

    Private Shared Function Radek(Grid As UltraGrid, Kod As String) As UltraGridRow
        ' Single requires exactly one row for the group code, so a duplicated or missing group
        ' fails here.
        Return Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("Kod_Skupiny").Value) = Kod)
    End Function

    <Fact>
    Public Sub AdvComp_ComparesSupplierAndCompetitorPrices()
        Dim Dodavatel = Partner("T022H Dodavatel", "T22H", False)
        Dim Konkurent = Partner("T022H Konkurent", "T22K", True)
        Dim Sk = Skupina("T022H1")
        Produkt(Sk, Dodavatel, 80, 100)
        ' The competitor lists the group at 90 under a price list of its own, against the
        ' supplier's counter price of 100.
        Value("INSERT INTO SYSTEM_Kontakty_ConcurencyPriceList (ID_Partner, Dodavatel, ID_Skupina, Kod_Polozky, Cena) VALUES (@ID, 'Cenik A', " & Sk & ", 'T022H-K1', 90)", Konkurent)
        Using F As New IxleZa.Produkty.frmAdvancedComparator With {.ModuleKey = "ADVCOMP"}
            F.Show()
            Dim Grid = Porovnat(F, Dodavatel, {}, {Konkurent})
            Dim Row = Radek(Grid, "T022H1")
            Assert.Equal("T022H Znacka", CStr(Row.Cells("Znacka").Value))
            ' The counter price column is named after the supplier's ID, here holding the 100
            ' given to Produkt.
            Assert.Equal(100.0, CDbl(Row.Cells("Cena_Pultova_" & Dodavatel).Value))
            ' Counter margin on the purchase price: (100 - 80) / 80.
            Assert.Equal(25.0, CDbl(Row.Cells("Marze_Pultova_" & Dodavatel).Value), 6)
            ' The competitor's columns carry an ID suffix too. Single requires exactly one such
            ' column, matching the one competitor chosen.
            Dim Konkurence = Row.Cells.Cast(Of UltraGridCell).Single(Function(c) c.Column.Key.StartsWith("Konkurencni_Cena_"))
            Assert.Equal(90.0, CDbl(Konkurence.Value))
            ' The competitor is 10 % below the counter price: the difference shows as "up" (crimson).
            Dim Rozdil = Row.Cells.Cast(Of UltraGridCell).Single(Function(c) c.Column.Key.StartsWith("KonkurencniCeny_Rozdil_Procenta_"))
            ' (90 − 100) / 100 × 100 = −10, compared to 6 decimal places.
            Assert.Equal(-10.0, CDbl(Rozdil.Value), 6)
            Assert.Equal(Drawing.Color.Crimson, Rozdil.Appearance.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub AdvComp_SharedCardsKeepOnlyGroupsOfFurtherSuppliers()
        Dim Hlavni = Partner("T022H Hlavni", "T22A", False)
        Dim Druhy = Partner("T022H Druhy", "T22B", False)
        Dim Spolecna = Skupina("T022H2")
        Dim Jen = Skupina("T022H3")
        Produkt(Spolecna, Hlavni, 50, 70)
        Produkt(Spolecna, Druhy, 45, 0)
        Produkt(Jen, Hlavni, 10, 20)
        Using F As New IxleZa.Produkty.frmAdvancedComparator With {.ModuleKey = "ADVCOMP"}
            F.Show()
            ' Must be set before Porovnat, because the wizard reads it when OK builds the result.
            Find(Of CheckBox)(F, "chkShodneKartyDodavatel").Checked = True
            Dim Grid = Porovnat(F, Hlavni, {Druhy}, {})
            Dim Row = Radek(Grid, "T022H2")
            ' The second supplier's purchase price for the shared group appears in a column of its
            ' own, named after its ID.
            Assert.Equal(45.0, CDbl(Row.Cells("Cena_Nakupni_" & Druhy).Value))
            ' No counter price of the second supplier: no margin.
            Assert.Equal(DBNull.Value, Row.Cells("Marze_Pultova_" & Druhy).Value)
            ' T022H3 has only the primary supplier's product, so with shared cards on it must be
            ' left out.
            Assert.DoesNotContain(Grid.Rows.Cast(Of UltraGridRow), Function(r) CStr(r.Cells("Kod_Skupiny").Value) = "T022H3")
        End Using
    End Sub

    <Fact>
    Public Sub AdvComp_BrandFilterKeepsGroupsOfTheChosenBrand()
        Dim Dodavatel = Partner("T022H Znackovy", "T22Z", False)
        Produkt(Skupina("T022H4", "T022H Znacka A"), Dodavatel, 10, 12)
        Produkt(Skupina("T022H5", "T022H Znacka B"), Dodavatel, 10, 12)
        Using F As New IxleZa.Produkty.frmAdvancedComparator With {.ModuleKey = "ADVCOMP"}
            F.Show()
            ' Ticking the brand limit before choosing a brand makes the choice apply to the
            ' result.
            Find(Of CheckBox)(F, "chkOmezitZnacku").Checked = True
            ' The brands offered are those of the product groups.
            Dim Znacky = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboZnacka")
            ' Single fails unless "T022H Znacka B" is offered exactly once.
            Znacky.Value = Znacky.Items.Cast(Of Infragistics.Win.ValueListItem).Single(Function(i) i.DisplayText = "T022H Znacka B").DataValue
            Dim Grid = Porovnat(F, Dodavatel, {}, {})
            ' Single on all rows also proves that the T022H4 group of brand A was dropped.
            Assert.Equal("T022H5", CStr(Grid.Rows.Cast(Of UltraGridRow).Single().Cells("Kod_Skupiny").Value))
        End Using
    End Sub

End Class
