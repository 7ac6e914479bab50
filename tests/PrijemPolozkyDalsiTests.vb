Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem

''' <summary>
''' 009's asset, consumption, voucher, AST surcharge and serial-number goods item editors as the
''' received invoice's item list (AX_Prijem_Polozky) opens them: an item added through the list's
''' menu (Přidat), saved in its editor with its own item type and opened again in the same editor
''' by a double-click; an item with a mistake the editor checks for is refused and, cancelled, not kept.
''' </summary>
<Collection("Start")>
Public Class PrijemPolozkyDalsiTests
    Implements IDisposable

    Private ReadOnly IDDodavatel As Integer
    Private ReadOnly IDSkupina As Integer
    Private ReadOnly IDProdukt As Integer
    Private ReadOnly IDDoklad As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.NETCore.Doklady.Prijate.Doklad.SetNew(PCLDoklady.GetNew)
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, JeDodavatel_Zkratka, ID_Stat) VALUES (N'Dalsi polozky dodavatel', N'PLX', (SELECT ID FROM a_Ciselnik WHERE CiselnikID=5 AND Val_2=N'CZ')) SELECT SCOPE_IDENTITY()"))
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'POLX-009') SELECT SCOPE_IDENTITY()"))
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'POLX-009', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        IDDoklad = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaBezneUhrazena, IDDodavatel, IDDodavatel, 1, "FA-POLX", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM MAJETEK WHERE ID_Doklad=@ID", IDDoklad)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", IDDoklad)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", IDDodavatel)
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID", IDDodavatel)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", IDSkupina)
        Value("DELETE FROM SYSTEM_KONTAKTY WHERE ID=@ID", IDDodavatel)
    End Sub

    ''' <summary>
    ''' Opens the invoice as PCLDoklady does, goes to its items tab and adds an item of the kind
    ''' Druh through the item list's menu; Kroky act, in turn, in the editor and the windows it
    ''' shows. With Znovu the item's row is then double-clicked and Kroky's last acts in the editor
    ''' it opens. The invoice is closed with Storno.
    ''' </summary>
    Private Function Pridat(Druh As String, Znovu As Boolean, ParamArray Kroky() As Action(Of Form)) As List(Of String)
        Dim Okno As Action(Of Form) =
            Sub(Doklad)
                Dim Taby = Doklad.Controls.Find("tbMain", True).Concat(Doklad.Controls.Find("TbcMain", True)).OfType(Of Infragistics.Win.UltraWinTabControl.UltraTabControl).First()
                Taby.SelectedTab = Taby.Tabs("Items")
                Application.DoEvents()
                Dim Grd = Find(Of UltraGrid)(Find(Of AX_Prijem_Polozky)(Doklad, "AX_Prijem_Polozky1"), "Grd")
                Grd.ContextMenuStrip.Items.Cast(Of ToolStripItem).Single(Function(x) x.Text = Druh).PerformClick()
                Application.DoEvents()
                If Znovu Then
                    Cekej(Function() Grd.Rows.Count = 1)
                    Dim Radek = Grd.Rows(0)
                    Radek.Selected = True
                    Grd.ActiveRow = Radek
                    GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Grd, {New DataGridViewCellEventArgs(0, Radek.Index)})
                End If
                Klik(Find(Of Control)(Doklad, "BtnStorno"))
            End Sub
        Return Dialogy(Sub() Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(IDDoklad), {Okno}.Concat(Kroky).ToArray())
    End Function

    ''' <summary>The one item of the invoice: its column Sloupec.</summary>
    Private Function Polozka(Sloupec As String) As Object
        Return Value("SELECT " & Sloupec & " FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", IDDoklad)
    End Function

    Private Shared Sub Nastav(Editor As Form, Nazev As String, Hodnota As Object)
        Dim c = Editor.Controls.Find(Nazev, True).First()
        If TypeOf c Is Ixleza.Controls.INumericEditor Then
            CType(c, Ixleza.Controls.INumericEditor).Value = Hodnota
        Else
            c.Text = CStr(Hodnota)
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Chooses the first unit of measure in the editor's unit list.</summary>
    Private Shared Sub Jednotka(Editor As Form)
        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Editor, "cboMJednotky").SelectedIndex = 0
        Application.DoEvents()
    End Sub

    Private Shared Sub OK(Editor As Form)
        Klik(Find(Of Control)(Editor, "BtnOK"))
    End Sub

    ''' <summary>The reopened editor: it is of type T and shows Text in its control Nazev; left with Storno.</summary>
    Private Shared Function Znovu(Of T As Form)(Nazev As String, Text As String) As Action(Of Form)
        Return Sub(Editor)
                   Assert.IsType(Of T)(Editor)
                   Assert.Equal(Text, Editor.Controls.Find(Nazev, True).First().Text)
                   Klik(Find(Of Control)(Editor, "BtnStorno"))
               End Sub
    End Function

    ''' <summary>A refused save: the editor's message is answered, then the new item is cancelled; no item is saved.</summary>
    Private Function Odmitnuto(Druh As String, Vyplnit As Action(Of Form)) As String
        Dim Texty = Pridat(Druh, False,
                           Sub(Editor)
                               Vyplnit(Editor)
                               OK(Editor)
                               If Editor.Visible Then Klik(Find(Of Control)(Editor, "BtnStorno"))
                           End Sub,
                           Odpoved(DialogResult.OK))
        ' Every editor's save writes the counter price (Cena_MJ_Pult).
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND Cena_MJ_Pult IS NOT NULL", IDDoklad)))
        Return String.Join(" ", Texty)
    End Function

    <Fact>
    Public Sub AssetItemAddedWithItsCardAndReopened()
        Pridat("Majetek", True,
               Sub(Editor)
                   Nastav(Editor, "CboMajetek", "Stůl kancelářský")
                   Nastav(Editor, "nmeMnozstvi", 2)
                   OK(Editor)
               End Sub,
               Odpoved(DialogResult.Yes),
               Znovu(Of Polozka_Majetek)("CboMajetek", "Stůl kancelářský"))
        Assert.Equal(3, CInt(Polozka("ID_Typ")))
        Assert.Equal(2.0, CDbl(Polozka("Mnozstvi_Prijem")))
        ' One asset card a unit, tied to the item.
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM MAJETEK WHERE ID_Doklad=@ID AND Popis=N'Stůl kancelářský'", IDDoklad)))
    End Sub

    <Fact>
    Public Sub AssetItemWithoutNameIsRefused()
        Odmitnuto("Majetek", Sub(Editor) Nastav(Editor, "nmeMnozstvi", 1))
    End Sub

    <Fact>
    Public Sub ConsumptionItemAddedAndReopened()
        Pridat("Spotřeba", True,
               Sub(Editor)
                   Nastav(Editor, "CboSluzba", "Kancelářský papír")
                   Nastav(Editor, "nmeMnozstvi", 5)
                   Jednotka(Editor)
                   OK(Editor)
               End Sub,
               Znovu(Of Polozka_Spotreba)("CboSluzba", "Kancelářský papír"))
        Assert.Equal(4, CInt(Polozka("ID_Typ")))
        ' Consumption leaves the stock: told apart from a deposit item of the same type by it.
        Assert.Equal(2, CInt(Polozka("ID_DruhPohybu")))
        Assert.Equal(5.0, CDbl(Polozka("Mnozstvi_Prijem")))
    End Sub

    <Fact>
    Public Sub ConsumptionItemWithoutQuantityIsRefused()
        Odmitnuto("Spotřeba", Sub(Editor)
                                  Nastav(Editor, "CboSluzba", "Papír")
                                  Nastav(Editor, "nmeMnozstvi", 0)
                              End Sub)
    End Sub

    <Fact>
    Public Sub VoucherItemAddedAndReopened()
        Pridat("Cenina", True,
               Sub(Editor)
                   Nastav(Editor, "CboSluzba", "Dálniční známka")
                   Nastav(Editor, "nmeMnozstvi", 1)
                   Jednotka(Editor)
                   OK(Editor)
               End Sub,
               Znovu(Of Polozka_Cenina)("CboSluzba", "Dálniční známka"))
        Assert.Equal(12, CInt(Polozka("ID_Typ")))
        Assert.Equal("Dálniční známka", CStr(Polozka("Cizi_Nazev")))
    End Sub

    <Fact>
    Public Sub VoucherItemWithoutNameIsRefused()
        Odmitnuto("Cenina", Sub(Editor) Nastav(Editor, "nmeMnozstvi", 1))
    End Sub

    <Fact>
    Public Sub SurchargeItemAddedForAProductAndReopened()
        Pridat("Příplatek AST", True,
               Sub(Editor)
                   Find(Of Core.ctlProductGroup)(Editor, "CtlProductGroup1").IDSkupina = IDSkupina
                   Nastav(Editor, "nmeMnozstvi", 3)
                   Jednotka(Editor)
                   OK(Editor)
               End Sub,
               Sub(Editor)
                   Assert.IsType(Of Polozka_ASTPriplatek)(Editor)
                   Assert.Equal(3.0, CDbl(Find(Of Ixleza.Controls.INumericEditor)(Editor, "nmeMnozstvi").Value))
                   Klik(Find(Of Control)(Editor, "BtnStorno"))
               End Sub)
        Assert.Equal(10, CInt(Polozka("ID_Typ")))
        Assert.Equal(IDProdukt, CInt(Polozka("ID_Produkt")))
    End Sub

    <Fact>
    Public Sub SurchargeItemWithoutProductIsRefused()
        Odmitnuto("Příplatek AST", Sub(Editor) Nastav(Editor, "nmeMnozstvi", 1))
    End Sub

    <Fact>
    Public Sub SerialNumberGoodsItemAddedAndReopenedInItsEditor()
        Value("UPDATE SKLAD_Produkty SET EvidovatSerioveCisla=1 WHERE ID=@ID", IDProdukt)
        Pridat("Zboží se sériovými čísly", True,
               Sub(Editor)
                   Find(Of Core.ctlProductGroup)(Editor, "CtlProductGroup1").IDSkupina = IDSkupina
                   Nastav(Editor, "nmeMnozstvi", 1)
                   Jednotka(Editor)
                   OK(Editor)
               End Sub,
               Sub(Editor)
                   Assert.IsType(Of Polozka_ZboziSN)(Editor)
                   Klik(Find(Of Control)(Editor, "BtnStorno"))
               End Sub)
        Assert.Equal(1, CInt(Polozka("ID_Typ")))
        Assert.Equal(IDProdukt, CInt(Polozka("ID_Produkt")))
    End Sub

    <Fact>
    Public Sub SerialNumberGoodsItemWithoutQuantityIsRefused()
        Odmitnuto("Zboží se sériovými čísly", Sub(Editor)
                                                  Find(Of Core.ctlProductGroup)(Editor, "CtlProductGroup1").IDSkupina = IDSkupina
                                                  Nastav(Editor, "nmeMnozstvi", 0)
                                              End Sub)
    End Sub

    ' Polozka_Cenina.Ulozeni/.Prepocty, Nastaveni_Tiskopisu.

    <Fact>
    Public Sub VoucherPricedInTheHomeCurrencyIsConvertedAtTheInvoiceRate()
        Value("UPDATE DOKLADY SET Kurz=25 WHERE ID=@ID", IDDoklad)
        Dim Sazba As Double = -1
        Pridat("Cenina", False,
               Sub(Editor)
                   Nastav(Editor, "CboSluzba", "Dálniční známka")
                   Nastav(Editor, "nmeMnozstvi", 1)
                   Jednotka(Editor)
                   ' The home unit price, typed and left as a user does.
                   Dim Cena = Editor.Controls.Find("nm_Cena_MJ", True).First()
                   Nastav(Editor, "nm_Cena_MJ", 250)
                   GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Cena, {EventArgs.Empty})
                   Sazba = CDbl(Find(Of Ixleza.Controls.INumericEditor)(Editor, "nmDPHProcenta").Value)
                   OK(Editor)
               End Sub)
        ' 250 at the rate 25 is 10 in the invoice's currency; a normal line's purchase price is positive.
        Assert.Equal(250.0, CDbl(Polozka("Cena_MJ")))
        Assert.Equal(10.0, CDbl(Polozka("Cena_MJ_Cizi")))
        Assert.Equal(250.0, CDbl(Polozka("Cena_MJ_Nakupni")))
        ' The VAT follows the new price.
        Assert.Equal(250 * Sazba / 100, CDbl(Polozka("Cena_Celkem_DPH")), 2)
    End Sub

    <Fact>
    Public Sub LabelSettingsSavedWithTheChosenTemplate()
        ' The acceptance's label print (Prijem_Prejimka.SetReport) opens it with the default setting.
        Dim IDStitek = CInt(Value("SELECT min(ID) FROM PRINT_Report WHERE ID_Skupina=202"))
        Using Okno As New Nastaveni_Tiskopisu(New Core.NETCore.Produkty.Print.NastaveniSkladovyStitek)
            Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(Okno, "chkTisk1ksStitku").Checked = True
            Klik(Find(Of Control)(Okno, "btnSave"))
            Assert.Equal(IDStitek, Okno.NastaveniStitek.IDLabel)
            Assert.True(Okno.NastaveniStitek.Tisknout1ksStitku)
        End Using
    End Sub

    ' Polozka_Zaloha.

    <Fact>
    Public Sub DepositPricedInTheHomeCurrencyIsConvertedAtTheInvoiceRate()
        Value("UPDATE DOKLADY SET Kurz=25 WHERE ID=@ID", IDDoklad)
        Pridat("Záloha", False,
               Sub(Editor)
                   Nastav(Editor, "TxtZaloha", "Záloha 009")
                   Nastav(Editor, "nmeMnozstvi", 1)
                   Jednotka(Editor)
                   Dim Cena = Editor.Controls.Find("nm_Cena_MJ", True).First()
                   Nastav(Editor, "nm_Cena_MJ", 250)
                   GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Cena, {EventArgs.Empty})
                   OK(Editor)
               End Sub)
        ' 250 at the rate 25 is 10 in the invoice's currency.
        Assert.Equal(250.0, CDbl(Polozka("Cena_MJ")))
        Assert.Equal(10.0, CDbl(Polozka("Cena_MJ_Cizi")))
    End Sub
End Class
