Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem

''' <summary>
''' 009's goods item editor (Polozka_Zbozi) as the received documents open it: a received invoice
''' and a supplier's delivery note opened through PCLDoklady, their items tab, an item
''' double-clicked in the item list (AX_Prijem_Polozky), changed in the editor and saved; an item
''' without quantity is not saved.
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

    ''' <summary>A received document of kind Druh with one goods item: 2 pieces at 100.</summary>
    Private Function DokladSPolozkou(Druh As Core.NETCore.Doklady.Vydane.Enums.Druhy, Cislo As String, ByRef IDPolozka As Integer) As Integer
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Druh, IDDodavatel, IDDodavatel, 1, Cislo, Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        IDPolozka = CInt(Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_MJednotka, ID_DPH, Mnozstvi_Prijem, Cena_MJ, Cena_MJ_Cizi, Cena_MJ_PoSleve, Cena_Celkem, Cena_Celkem_PoSleve, Cizi_Kod) " &
                               "VALUES (" & ID & ", 1, @ID, (SELECT min(ID) FROM a_Ciselnik WHERE CiselnikID=20), (SELECT min(ID) FROM GLOBAL_DPH_Sazby), 2, 100, 100, 100, 200, 200, N'DOD-1') SELECT SCOPE_IDENTITY()", IDProdukt))
        Return ID
    End Function

    ''' <summary>
    ''' Opens the document as PCLDoklady does, goes to its items tab, double-clicks the item's row
    ''' and lets Editor act in the goods item editor; then closes the document with Storno.
    ''' </summary>
    Private Function PolozkaVEditoru(ID As Integer, IDPolozka As Integer, Editor As Action(Of Form), ParamArray Dalsi() As Action(Of Form)) As List(Of String)
        Dim Kroky As New List(Of Action(Of Form)) From {
            Sub(Okno)
                Dim Taby = Okno.Controls.Find("tbMain", True).Concat(Okno.Controls.Find("TbcMain", True)).OfType(Of Infragistics.Win.UltraWinTabControl.UltraTabControl).First()
                Taby.SelectedTab = Taby.Tabs("Items")
                Application.DoEvents()
                Dim Grd = Find(Of UltraGrid)(Find(Of AX_Prijem_Polozky)(Okno, "AX_Prijem_Polozky1"), "Grd")
                Cekej(Function() Grd.Rows.Cast(Of UltraGridRow).Any(Function(x) CInt(x.Cells("ID").Value) = IDPolozka))
                Dim Radek = Grd.Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = IDPolozka)
                Grd.Selected.Rows.Clear()
                Radek.Selected = True
                Grd.ActiveRow = Radek
                GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Grd, {New DataGridViewCellEventArgs(0, Radek.Index)})
                Klik(Find(Of Control)(Okno, "BtnStorno"))
            End Sub,
            Editor}
        Kroky.AddRange(Dalsi)
        Return Dialogy(Sub() Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(ID), Kroky.ToArray())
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
End Class
