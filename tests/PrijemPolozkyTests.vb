Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem

''' <summary>
''' 009's item editors as the received documents open them: a received invoice and a supplier's
''' delivery note opened through PCLDoklady, their items tab, an item double-clicked in the item
''' list (AX_Prijem_Polozky), changed in its editor and saved; items of the other kinds added
''' through the list's menu in their editors and reopened there; what an editor refuses is not
''' saved.
''' </summary>
<Collection("Start")>
Public Class PrijemPolozkyTests
    Implements IDisposable

    Private ReadOnly IDDodavatel As Integer
    Private ReadOnly IDSkupina As Integer
    Private ReadOnly IDProdukt As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.NETCore.Doklady.Prijate.Doklad.SetNew(PCLDoklady.GetNew)
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, JeDodavatel_Zkratka, ID_Stat) VALUES (N'Polozky dodavatel', N'PLD', (SELECT ID FROM a_Ciselnik WHERE CiselnikID=5 AND Val_2=N'CZ')) SELECT SCOPE_IDENTITY()"))
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'POL-009') SELECT SCOPE_IDENTITY()"))
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'POL-009', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", IDDodavatel)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", IDDodavatel)
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID", IDDodavatel)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", IDSkupina)
        Value("DELETE FROM SYSTEM_KONTAKTY WHERE ID=@ID", IDDodavatel)
    End Sub

    ''' <summary>A received document of kind Druh, without items.</summary>
    Private Function Doklad(Druh As Core.NETCore.Doklady.Vydane.Enums.Druhy, Cislo As String) As Integer
        Return Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Druh, IDDodavatel, IDDodavatel, 1, Cislo, Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
    End Function

    ''' <summary>A received document of kind Druh with one goods item: 2 pieces at 100.</summary>
    Private Function DokladSPolozkou(Druh As Core.NETCore.Doklady.Vydane.Enums.Druhy, Cislo As String, ByRef IDPolozka As Integer) As Integer
        Dim ID = Doklad(Druh, Cislo)
        IDPolozka = CInt(Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_MJednotka, ID_DPH, Mnozstvi_Prijem, Cena_MJ, Cena_MJ_Cizi, Cena_MJ_PoSleve, Cena_Celkem, Cena_Celkem_PoSleve, Cizi_Kod) " &
                               "VALUES (" & ID & ", 1, @ID, (SELECT min(ID) FROM a_Ciselnik WHERE CiselnikID=20), (SELECT min(ID) FROM GLOBAL_DPH_Sazby), 2, 100, 100, 100, 200, 200, N'DOD-1') SELECT SCOPE_IDENTITY()", IDProdukt))
        Return ID
    End Function

    ''' <summary>
    ''' Opens the document as PCLDoklady does, goes to its items tab and lets Akce act on its item
    ''' list, each window that opens then handled by the next of Kroky; then closes the document
    ''' with Storno.
    ''' </summary>
    Private Function VSeznamu(ID As Integer, Akce As Action(Of AX_Prijem_Polozky), ParamArray Kroky() As Action(Of Form)) As List(Of String)
        Dim Vse As New List(Of Action(Of Form)) From {
            Sub(Okno)
                Dim Taby = Okno.Controls.Find("tbMain", True).Concat(Okno.Controls.Find("TbcMain", True)).OfType(Of Infragistics.Win.UltraWinTabControl.UltraTabControl).First()
                Taby.SelectedTab = Taby.Tabs("Items")
                Application.DoEvents()
                Akce(Find(Of AX_Prijem_Polozky)(Okno, "AX_Prijem_Polozky1"))
                Klik(Find(Of Control)(Okno, "BtnStorno"))
            End Sub}
        Vse.AddRange(Kroky)
        Return Dialogy(Sub() Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(ID), Vse.ToArray())
    End Function

    ''' <summary>Double-clicks the item's row in the item list, as the mouse does.</summary>
    Private Shared Sub Dvojklik(Seznam As AX_Prijem_Polozky, IDPolozka As Integer)
        Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
        Cekej(Function() Grd.Rows.Cast(Of UltraGridRow).Any(Function(x) CInt(x.Cells("ID").Value) = IDPolozka))
        Dim Radek = Grd.Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = IDPolozka)
        Grd.Selected.Rows.Clear()
        Radek.Selected = True
        Grd.ActiveRow = Radek
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Grd, {New DataGridViewCellEventArgs(0, Radek.Index)})
    End Sub

    ''' <summary>Chooses the kind Typ (DOKLADY_Polozky.ID_Typ) in the item list's add menu.</summary>
    Private Shared Sub Pridej(Seznam As AX_Prijem_Polozky, Typ As Integer)
        Find(Of UltraGrid)(Seznam, "Grd").ContextMenuStrip.Items("mnPridat_" & Typ).PerformClick()
    End Sub

    ''' <summary>
    ''' Double-clicks the item's row and lets Editor act in the goods item editor; Dalsi handle the
    ''' windows that open after it.
    ''' </summary>
    Private Function PolozkaVEditoru(ID As Integer, IDPolozka As Integer, Editor As Action(Of Form), ParamArray Dalsi() As Action(Of Form)) As List(Of String)
        Return VSeznamu(ID, Sub(Seznam) Dvojklik(Seznam, IDPolozka), {Editor}.Concat(Dalsi).ToArray())
    End Function

    ''' <summary>
    ''' Adds an item of kind Typ to a new received invoice through its item list: its editor (an
    ''' E) is filled by Vyplnit and saved with OK; the item is then double-clicked, opens again in an
    ''' E, which Ukazuje checks, and is left with Storno. Returns the item's row, saved with the
    ''' invoice and its kind.
    ''' </summary>
    Private Function PridanaAZnovuOtevrena(Of E As Form)(Typ As Integer, Vyplnit As Action(Of Form), Ukazuje As Action(Of Form)) As Integer
        Dim ID = Doklad(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, "FA-POL-" & Typ)
        Dim IDPolozka As Integer = -1
        VSeznamu(ID, Sub(Seznam)
                         Pridej(Seznam, Typ)
                         IDPolozka = CInt(Value("SELECT max(ID) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID))
                         Dvojklik(Seznam, IDPolozka)
                     End Sub,
                 Sub(Editor)
                     Assert.IsType(Of E)(Editor)
                     Vyplnit(Editor)
                     Klik(Find(Of Control)(Editor, "BtnOK"))
                 End Sub,
                 Sub(Editor)
                     Assert.IsType(Of E)(Editor)
                     Ukazuje(Editor)
                     Klik(Find(Of Control)(Editor, "BtnStorno"))
                 End Sub)
        Assert.Equal(Typ, CInt(Value("SELECT ID_Typ FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
        Return IDPolozka
    End Function

    ''' <summary>
    ''' Adds an item of kind Typ to a new received invoice through its item list, makes the mistake
    ''' Chyba in its editor and presses OK: the editor's message comes and is answered; the invoice
    ''' then has no item.
    ''' </summary>
    Private Sub Odmitnuta(Typ As Integer, Chyba As Action(Of Form))
        Dim ID = Doklad(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, "FA-CHYBA-" & Typ)
        VSeznamu(ID, Sub(Seznam) Pridej(Seznam, Typ),
                 Sub(Editor)
                     Chyba(Editor)
                     ' The message is answered; an editor still open is then left with Storno.
                     Klik(Find(Of Control)(Editor, "BtnOK"))
                     If Editor.Visible Then Klik(Find(Of Control)(Editor, "BtnStorno"))
                 End Sub,
                 Odpoved(DialogResult.OK))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID)))
    End Sub

    Private Shared Sub Text(Editor As Form, Pole As String, Hodnota As String)
        Find(Of Control)(Editor, Pole).Text = Hodnota
        Application.DoEvents()
    End Sub

    Private Shared Function Text(Editor As Form, Pole As String) As String
        Return Find(Of Control)(Editor, Pole).Text
    End Function

    Private Shared Sub Mnozstvi(Editor As Form, Hodnota As Double)
        Find(Of Ixleza.Controls.INumericEditor)(Editor, "nmeMnozstvi").Value = Hodnota
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PRIJATE_DOKL_SEZNAM_InvoiceItemEditedInItsEditorAndSaved()
        Dim IDPolozka As Integer
        Dim ID = DokladSPolozkou(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, "FA-POL-1", IDPolozka)
        PolozkaVEditoru(ID, IDPolozka, Sub(Editor)
                                                       Mnozstvi(Editor, 5)
                                                       Klik(Find(Of Control)(Editor, "BtnOK"))
                                                   End Sub)
        Assert.Equal(5.0, CDbl(Value("SELECT Mnozstvi_Prijem FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
        ' Saved as a goods item of the invoice, reserving the product's group.
        Assert.Equal(ID, CInt(Value("SELECT ID_Doklad FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
        Assert.Equal(IDSkupina, CInt(Value("SELECT ID_Skupina FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub PRIJ_DOD_LIST_DeliveryNoteItemSavedWithTheNote()
        Dim IDPolozka As Integer
        Dim ID = DokladSPolozkou(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, "DL-POL-1", IDPolozka)
        PolozkaVEditoru(ID, IDPolozka, Sub(Editor)
                                           Mnozstvi(Editor, 3)
                                           Klik(Find(Of Control)(Editor, "BtnOK"))
                                       End Sub)
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi_Prijem FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
        ' A delivery note's item is tied to the note as its delivery note.
        Assert.Equal(ID, CInt(Value("SELECT ID_DodaciList FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub ItemWithoutQuantityIsNotSaved()
        Dim IDPolozka As Integer
        Dim ID = DokladSPolozkou(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, "FA-POL-2", IDPolozka)
        Dim Texty = PolozkaVEditoru(ID, IDPolozka, Sub(Editor)
                                                       Mnozstvi(Editor, 0)
                                                       ' The message is answered; the editor is then left with Storno.
                                                       Klik(Find(Of Control)(Editor, "BtnOK"))
                                                       If Editor.Visible Then Klik(Find(Of Control)(Editor, "BtnStorno"))
                                                   End Sub,
                                    Odpoved(DialogResult.OK))
        Assert.Contains("Musíte naskenovat množství", String.Join(" ", Texty))
        Assert.Equal(2.0, CDbl(Value("SELECT Mnozstvi_Prijem FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub
    <Fact>
    Public Sub ServiceItemAddedAndReopenedInItsEditor()
        Dim IDPolozka = PridanaAZnovuOtevrena(Of Polozka_Sluzba)(2, Sub(Editor)
                                                                        Text(Editor, "CboSluzba", "Montáž 009")
                                                                        Mnozstvi(Editor, 3)
                                                                    End Sub,
                                                                 Sub(Editor) Assert.Equal("Montáž 009", Text(Editor, "CboSluzba")))
        Assert.Equal("Montáž 009", CStr(Value("SELECT Cizi_Nazev FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi_Prijem FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub ServiceWithoutNameIsRefused()
        Odmitnuta(2, Sub(Editor) Mnozstvi(Editor, 1))
    End Sub

    <Fact>
    Public Sub OtherItemAddedAndReopenedInItsEditor()
        Dim IDPolozka = PridanaAZnovuOtevrena(Of Polozka_Ostatni)(7, Sub(Editor)
                                                                         Text(Editor, "CboSluzba", "Poplatek 009")
                                                                         Mnozstvi(Editor, 1)
                                                                     End Sub,
                                                                  Sub(Editor) Assert.Equal("Poplatek 009", Text(Editor, "CboSluzba")))
        Assert.Equal("Poplatek 009", CStr(Value("SELECT Cizi_Nazev FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub OtherItemWithoutQuantityIsRefused()
        Odmitnuta(7, Sub(Editor) Text(Editor, "CboSluzba", "Poplatek 009"))
    End Sub

    <Fact>
    Public Sub DiscountItemAddedAndReopenedInItsEditor()
        Dim IDPolozka = PridanaAZnovuOtevrena(Of Polozka_Sleva)(15, Sub(Editor)
                                                                        Text(Editor, "CboSluzba", "Sleva 009")
                                                                        Mnozstvi(Editor, 1)
                                                                    End Sub,
                                                                 Sub(Editor) Assert.Equal("Sleva 009", Text(Editor, "CboSluzba")))
        Assert.Equal("Sleva 009", CStr(Value("SELECT Cizi_Nazev FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub DiscountWithoutNameIsRefused()
        Odmitnuta(15, Sub(Editor) Mnozstvi(Editor, 1))
    End Sub

    <Fact>
    Public Sub DepositItemAddedAndReopenedInItsEditor()
        Dim IDPolozka = PridanaAZnovuOtevrena(Of Polozka_Zaloha)(4, Sub(Editor)
                                                                        Text(Editor, "TxtZaloha", "Záloha 009")
                                                                        Mnozstvi(Editor, 1)
                                                                    End Sub,
                                                                 Sub(Editor) Assert.Equal("Záloha 009", Text(Editor, "TxtZaloha")))
        Assert.Equal("Záloha 009", CStr(Value("SELECT Cizi_Nazev FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub DepositWithoutQuantityIsRefused()
        Odmitnuta(4, Sub(Editor) Text(Editor, "TxtZaloha", "Záloha 009"))
    End Sub

    <Fact>
    Public Sub CorrectionItemAddedAndReopenedInItsEditor()
        Dim IDPolozka = PridanaAZnovuOtevrena(Of Polozka_Korekce)(999, Sub(Editor) Find(Of Ixleza.Controls.INumericEditor)(Editor, "nm_Zaklad").Value = 5,
                                                                     Sub(Editor) Assert.Equal(5.0, CDbl(Find(Of Ixleza.Controls.INumericEditor)(Editor, "nm_Zaklad").Value)))
        Assert.Equal(5.0, CDbl(Value("SELECT Cena_Celkem_PoSleve FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub

    <Fact>
    Public Sub CorrectionLeftWithStornoIsNotAdded()
        ' The correction editor checks nothing; a new correction left with Storno is removed.
        Dim ID = Doklad(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, "FA-KOR-STORNO")
        VSeznamu(ID, Sub(Seznam) Pridej(Seznam, 999),
                 Sub(Editor)
                     Find(Of Ixleza.Controls.INumericEditor)(Editor, "nm_Zaklad").Value = 5
                     Klik(Find(Of Control)(Editor, "BtnStorno"))
                 End Sub)
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID)))
    End Sub

    ' Polozka_Zbozi.Ulozeni.

    <Fact>
    Public Sub ReturnedGoodsItemSavedWithANegativePurchasePrice()
        Dim IDPolozka As Integer
        Dim ID = DokladSPolozkou(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, "FA-POL-VRAT", IDPolozka)
        PolozkaVEditoru(ID, IDPolozka, Sub(Editor)
                                           Find(Of RadioButton)(Editor, "optMinusem").Checked = True
                                           Klik(Find(Of Control)(Editor, "BtnOK"))
                                       End Sub)
        ' Entered as a return, the purchase price is negative as the other amounts.
        Assert.Equal(-200.0, CDbl(Value("SELECT Cena_Celkem FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
        Assert.Equal(-100.0, CDbl(Value("SELECT Cena_MJ_Nakupni FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
    End Sub
End Class
