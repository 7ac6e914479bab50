' Tests for the Produkty group card, opened through the program's card holders rather than by
' building the form. Each action that opens windows runs inside Okna. Okna hands each new window,
' in the order it appears, to the next step, and steps may call Okna again for the windows they
' open. Cards, suppliers and names are seeded with "T022" prefixes. Checks read back the saved
' rows. Dispose deletes prices, descriptions, replacements and child products before the cards and
' the supplier they refer to.
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 022 Produkty's group card (Karta_Skupiny) as the program opens it through PCLSkupiny, the
''' holder that MapClasses hands to Core.NETCore.Produkty.Skupina: a new group is made and saved,
''' a product of a supplier is put in it from the card's product list, the card is reopened and
''' edited.
''' </summary>
<Collection("Start")>
Public Class ProduktySkupinyTests
    Implements IDisposable

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The holders of product and group cards, as the program's MapClasses sets them.
        Core.NETCore.Produkty.Produkt.SetNew(IxleZa.Produkty.PCLProdukty.GetNew)
        ' Skupina.GetNew below returns what PCLSkupiny.GetNew supplies, so Add and Open open this
        ' program's group card.
        Core.NETCore.Produkty.Skupina.SetNew(IxleZa.Produkty.PCLSkupiny.GetNew)
        Core.NETCore.Produkty.UI.SetNew(IxleZa.Produkty.PCLUI.GetNew)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nase matches IDs of cards coded "T022%", and Produkty the IDs of cards whose parent is
        ' one of those; both are appended to the deletes below.
        Const Nase = " IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022%')"
        Const Produkty = " IN (SELECT ID FROM SKLAD_Produkty WHERE ID_Parent" & Nase & ")"
        Value("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt" & Produkty & " OR ID_Produkt" & Nase)
        Value("DELETE FROM SKLAD_Produkty_HTMLDesc_Images WHERE IDProdukt" & Nase)
        Value("DELETE FROM SKLAD_Produkty_HTMLDesc WHERE IDProdukt" & Nase)
        Value("DELETE FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt" & Nase & " OR ID_Nahrada" & Nase)
        ' Products under the test groups go first, because they carry the supplier and are not
        ' coded "T022".
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Parent" & Nase)
        Const Dodavatel = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy='T022S Dodavatel')"
        Value("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt" & Dodavatel)
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy='T022S Dodavatel'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022%'")
        Value("DELETE FROM SKLAD_CIS_Nazvy WHERE Nazev LIKE 'T022%'")
    End Sub

    ''' <summary>
    ''' Runs Action and acts on each window it opens (modal or not), in turn, with the next of
    ''' Kroky; fails unless every step found its window.
    ''' </summary>
    Private Shared Sub Okna(Action As Action, ParamArray Kroky() As Action(Of Form))
        ' Forms already open before Action are never treated as its windows.
        Dim Pred = Application.OpenForms.Cast(Of Form).ToList
        Dim Hotove As New List(Of Form)
        Dim Krok = Sub()
                       If Hotove.Count >= Kroky.Length Then Return
                       ' Takes the newest visible form that is neither old nor already handled, so
                       ' a window is given at most one step.
                       Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso Not Pred.Contains(f) AndAlso Not Hotove.Contains(f))
                       If Dlg Is Nothing Then Return
                       Hotove.Add(Dlg)
                       Dim S = Kroky(Hotove.Count - 1)
                       ' BeginInvoke runs the step after the tick returns, so it cannot block the
                       ' timer, and a modal window's own message loop carries it out.
                       Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                   End Sub
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub() Krok()
            Tick.Start()
            ' Action may block in ShowDialog; the timer still ticks inside that modal loop, which
            ' is how its window gets its step.
            Action()
            Dim Konec = Now.AddSeconds(20)
            ' Pumps events until every step has a window and all those windows are hidden, or 20
            ' seconds pass. A step must therefore close its window.
            While (Hotove.Count < Kroky.Length OrElse Hotove.Any(Function(f) f.Visible)) AndAlso Now < Konec
                Application.DoEvents()
            End While
            Tick.Stop()
        End Using
        Assert.Equal(Kroky.Length, Hotove.Count)
    End Sub

    ''' <summary>
    ''' Walks the whole control tree and collects the items of every ToolStrip found, nested ones
    ''' included.
    ''' </summary>
    Private Shared Function Tlacitka(c As Control) As IEnumerable(Of ToolStripItem)
        Dim Vse As New List(Of ToolStripItem)
        For Each x As Control In c.Controls
            If TypeOf x Is ToolStrip Then Vse.AddRange(Polozky(DirectCast(x, ToolStrip).Items))
            Vse.AddRange(Tlacitka(x))
        Next
        Return Vse
    End Function

    Private Shared Function Polozky(Items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        ' Lists each item followed by everything in its drop-down, recursively, so menu entries
        ' can be found by their text.
        Return Items.Cast(Of ToolStripItem).SelectMany(Function(i) If(TypeOf i Is ToolStripDropDownItem, {i}.Concat(Polozky(DirectCast(i, ToolStripDropDownItem).DropDownItems)), {i}))
    End Function

    Private Shared Sub OK(F As Form)
        Find(Of Button)(F, "BtnOK").PerformClick()
    End Sub

    ''' <summary>
    ''' SKLAD_SEZNAM_CISEL: a new group card (PCLSkupiny.Add, group type, no wizard) gets its code,
    ''' brand and a name picked from the names list, and is saved; reopened (PCLSkupiny.Open), a
    ''' supplier's product is added from its product list (supplier picker, frmAddProdukt, product
    ''' card), and the group's additional name is changed and saved.
    ''' </summary>
    <Fact>
    Public Sub KartaSkupiny_NewGroupSavedProductAddedReopenedEdited()
        Dim Nazev = CInt(Value("INSERT INTO SKLAD_CIS_Nazvy (Nazev) VALUES ('T022 Nazev skupiny'); SELECT SCOPE_IDENTITY()"))
        ' A supplier contact of type 0 flagged as a goods supplier, so the supplier picker can
        ' find it by name.
        Dim D = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES ('T022S Dodavatel', 0, 1, 1, 'T2S'); SELECT SCOPE_IDENTITY()"))
        Okna(Sub() Core.NETCore.Produkty.Skupina.GetNew.Add(Core.NETCore.Produkty.Enums.TypKarty.Skupina, False),
             Sub(K)
                 Find(Of Control)(K, "TxtKodZbozi").Text = "T022S"
                 Find(Of Control)(K, "txtTecDocBrand").Text = "TB022"
                 ' The VAT rate, weight and excise fields are filled as well, alongside code,
                 ' brand and name, before OK.
                 Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(K, "Cbo_SazbaDPH").SelectedIndex = 0
                 Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(K, "nm_Vaha").Value = 0.5
                 Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(K, "nmSpotrebniDan").Value = 0
                 Dim Txt = Find(Of Ixleza.Controls.ITextEditor)(K, "TxtNazev")
                 ' The name field's "Get" button opens the names list; the inner Okna answers it
                 ' before the card's own OK below.
                 Okna(Sub() Txt.OnEditorButtonClick(Txt.ButtonsRight("Get")),
                      Sub(V)
                          Dim Grd = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(V, "Grd")
                          Grd.ActiveRow = Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Nazev)
                          OK(V)
                      End Sub)
                 OK(K)
             End Sub)
        Dim G = CInt(Value("SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi='T022S' AND TecDoc_BrandName='TB022'"))
        ' Expects name, type and level joined by "|": with a name ID of 40 the row reads "40|1|1".
        Assert.Equal(Nazev & "|1|1", CStr(Value("SELECT CAST(ID_Nazev AS varchar) + '|' + CAST(ID_Typ AS varchar) + '|' + CAST(ID_Level AS varchar) FROM SKLAD_Produkty WHERE ID=" & G)))
        Okna(Sub() Core.NETCore.Produkty.Skupina.GetNew.Open(G),
             Sub(K)
                 ' Clicking "Nová" in the product list opens three windows in turn: supplier
                 ' picker, add-product form, then the product card, answered by the three steps in
                 ' that order.
                 Okna(Sub() Tlacitka(Find(Of Control)(K, "ctlProdukty")).First(Function(i) i.Text = "Nová").PerformClick(),
                      Sub(S)
                          Find(Of Control)(S, "txtFind").Text = "T022S Dodavatel"
                          OK(S)
                      End Sub,
                      Sub(F)
                          Find(Of Control)(F, "TxtCiziKod").Text = "T022SOBJ"
                          OK(F)
                      End Sub,
                      AddressOf OK)
                 Find(Of Control)(K, "txtNazev2").Text = "T022 Dodatek"
                 OK(K)
             End Sub)
        ' The single product created under the group is expected to carry the test supplier's ID.
        Assert.Equal(D, CInt(Value("SELECT ID_Dodavatel FROM SKLAD_Produkty WHERE ID_Parent=" & G)))
        Assert.Equal("T022 Dodatek", CStr(Value("SELECT Nazev_2 FROM SKLAD_Produkty WHERE ID=" & G)))
    End Sub

    ''' <summary>
    ''' The card's replacements tab: a replacement group that no supplier's product stands under
    ''' offers its group card, and no product card.
    ''' </summary>
    <Fact>
    Public Sub Nahrady_GroupWithoutProductOffersItsGroupCard()
        ' Both cards are groups at level 1 and type 1 with no products under them; N is stored as
        ' G's replacement.
        Dim G = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Typ) VALUES ('T022R', 1, 1); SELECT SCOPE_IDENTITY()"))
        Dim N = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Typ) VALUES ('T022RN', 1, 1); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_Produkty_Nahrady (ID_Produkt, ID_Nahrada, Poznamka) VALUES (" & G & ", " & N & ", '')")
        ' The defaults are the opposite of the expected results, so the asserts fail if the step
        ' never ran.
        Dim Skupiny As Boolean = False, Produktu As Boolean = True
        Okna(Sub() Core.NETCore.Produkty.Skupina.GetNew.Open(G),
             Sub(K)
                 Find(Of Ixleza.Controls.ITabControl)(K, "tbMain").Tabs("Replacement").Selected = True
                 Dim Nahrady = Find(Of IxleZa.Produkty.ctlReplacing)(K, "CtlReplacing1")
                 Dim Seznam = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(Nahrady, "lstReplacing")
                 Dim Konec = Now.AddSeconds(20)
                 Dim Radek = Function() Seznam.Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).FirstOrDefault(Function(i) CInt(i.SubItems("IDSkupina").Value) = N)
                 ' Pumps events for up to 20 seconds until the replacement's item appears in the
                 ' list.
                 While Radek() Is Nothing AndAlso Now < Konec
                     Application.DoEvents()
                 End While
                 Radek().Selected = True
                 ' Lets the selection change update the toolbar before its enabled states are
                 ' read.
                 Application.DoEvents()
                 ' The control's toolbar manager is read through a non-public property by
                 ' reflection.
                 Dim Bar = CType(GetType(IxleZa.Produkty.ctlReplacing).GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Nahrady), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                 Skupiny = Bar.Tools("KartaSkupiny").SharedProps.Enabled
                 Produktu = Bar.Tools("KartaProduktu").SharedProps.Enabled
                 ' Closing the card ends Okna's wait, which lasts until every handled window is
                 ' hidden.
                 K.Close()
             End Sub)
        Assert.True(Skupiny)
        Assert.False(Produktu)
    End Sub

    ''' <summary>
    ''' The group's HTML description: a stored picture whose file name holds a space is written out
    ''' on opening and stays stored when the description is saved.
    ''' </summary>
    <Fact>
    Public Sub HTMLPopis_PictureWithSpaceInNameKeptOnSave()
        Dim G = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T022H', 1); SELECT SCOPE_IDENTITY()"))
        ' The space in the file name is written as %20 in the URL stored in both the description
        ' and the picture row.
        Const Url = "file:///T022/T022%20obr.png"
        Value("INSERT INTO SKLAD_Produkty_HTMLDesc (IDProdukt, HTMLDesc) VALUES (@ID, '<img src=""" & Url & """>')", G)
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlClient.SqlCommand("INSERT INTO SKLAD_Produkty_HTMLDesc_Images (IDProdukt, FileNameURL, FileLenght, FileData) VALUES (@ID, @Url, 3, @Data)", cn)
            cm.Parameters.AddWithValue("@ID", G)
            cm.Parameters.AddWithValue("@Url", Url)
            ' Three bytes of data, matching the FileLenght of 3 inserted with them.
            cm.Parameters.AddWithValue("@Data", New Byte() {1, 2, 3})
            cm.ExecuteNonQuery()
        End Using
        Okna(Sub()
                 Using F As New IxleZa.Produkty.frmHTMLPopis(G)
                     ' ShowDialog blocks here; Okna's timer hands the dialog its step, and setting
                     ' DialogResult to OK closes it.
                     F.ShowDialog()
                 End Using
             End Sub, Sub(F) F.DialogResult = DialogResult.OK)
        ' The stored FileName is expected with a real space, unlike the %20 in the URL, and the
        ' length stays 3.
        Assert.Equal("T022 obr.png|3", CStr(Value("SELECT FileName + '|' + CAST(FileLenght AS varchar) FROM SKLAD_Produkty_HTMLDesc_Images WHERE IDProdukt=" & G)))
    End Sub
End Class
