Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 052 Vydej, the delivery-note editor on the SQL Server stand-in: VYDEJKY's Add through
''' PCLVydejky (the partner list, Core Warehouse.Vydejka.Create, the editor Vydejka), items added
''' in the editor's item list (ctlPolozkyVydejky and its goods dialog Forms.Vydejky.Add_Polozka_Zbozi)
''' and written to stock on OK, the note reopened through PCLVydejky.Open and an item edited.
''' </summary>
<Collection("Start")>
Public Class VydejkaEditorTests
    Implements IDisposable

    Private ReadOnly Partner As Integer
    Private ReadOnly Doprava As Integer
    Private ReadOnly Karty As New List(Of Integer)
    ''' <summary>Messages shown while a test ran (message boxes, answered Yes, and other windows).</summary>
    Private ReadOnly Zpravy As New List(Of String)
    ''' <summary>What the goods dialog enters next: product code, quantity, unit price.</summary>
    Private ReadOnly Zbozi As New Queue(Of (String, Double, Double))
    ''' <summary>What is done in the editor when it opens.</summary>
    Private Editor As Action(Of Form)
    Private ZrusitSeznam As Boolean
    Private ReadOnly PredtimPartneri As Core.NETCore.Partneri.IxlezaInterface_Partner = Core.NETCore.Partneri.Partner.GetNew
    Private ReadOnly PredtimVydejky As Core.NETCore.Warehouse.IxlezaInterface_Vydejky = Core.NETCore.Warehouse.Vydejka.GetNew

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        ' As 020's MapClasses hands them in.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Core.NETCore.Warehouse.Vydejka.SetNew(IxleZa.Vydej.PCLVydejky.GetNew)
        Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena) VALUES (N'T052F odběratel', 0, 1) SELECT SCOPE_IDENTITY()"))
        ' The editor offers the configured transports; one is configured here.
        Doprava = CInt(Value("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy) VALUES (N'T052F osobní odběr') SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim Vydejky = "(SELECT ID FROM DOKLADY_Prijemky WHERE ID_Dodavatel=" & Partner & ")"
        Value("DELETE FROM DOKLADY_Polozky_Storno WHERE ID_Prijemka IN " & Vydejky)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka IN " & Vydejky)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", Partner)
        For Each K In Karty
            Value("DELETE FROM SKLAD_Produkty WHERE ID=(SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID)", K)
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", K)
        Next
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T052F-S'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        Value("DELETE FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", Doprava)
        Core.NETCore.Partneri.Partner.SetNew(PredtimPartneri)
        Core.NETCore.Warehouse.Vydejka.SetNew(PredtimVydejky)
    End Sub

    ''' <summary>A product with code Kod and its stock card in the session's warehouse with Stav pieces; gives the product.</summary>
    Private Function Produkt(Kod As String, Stav As Double) As Integer
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (2, N'" & Kod & "') SELECT SCOPE_IDENTITY()"))
        Karty.Add(CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, " & Stav & ", 40) SELECT SCOPE_IDENTITY()", ID)))
        Return ID
    End Function

    Friend Shared Sub ClickTool(Owner As Control, Key As String)
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs Action; each modal window it opens is handled once it is ready: the partner list, once its
    ''' grid (loaded in the background) holds the partner, picks the partner (or is cancelled), the
    ''' editor runs Editor, the goods dialog enters the next of Zbozi, a message box is noted and
    ''' answered Yes. An editor shown without a modal loop is handled afterwards. A step that fails, or
    ''' windows still open after two minutes, close the open windows and fail the test.
    ''' </summary>
    Private Sub Ridit(Action As Action)
        Dim Videno As New List(Of Form)
        Dim Chyba As Exception = Nothing
        Dim Konec = Now.AddMinutes(2)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Otevrene = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList
                                      If Chyba Is Nothing AndAlso Now > Konec Then Chyba = New TimeoutException("Still open after 2 minutes: " & String.Join(", ", Otevrene.Select(Function(x) x.GetType.Name)))
                                      If Chyba IsNot Nothing Then Otevrene.ForEach(Sub(x) x.DialogResult = DialogResult.Cancel) : Return
                                      Dim f = Otevrene.LastOrDefault(Function(x) Not Videno.Contains(x))
                                      If f Is Nothing OrElse Not Pripraveno(f) Then Return
                                      Videno.Add(f)
                                      f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              Krok(f)
                                                                          Catch ex As Exception
                                                                              Chyba = ex
                                                                          End Try
                                                                      End Sub))
                                  End Sub
            Tick.Start()
            Action()
            Dim Otevreny = Application.OpenForms.OfType(Of IxleZa.Vydej.Vydejka).FirstOrDefault(Function(x) x.Visible AndAlso Not Videno.Contains(x))
            If Otevreny IsNot Nothing Then Editor(Otevreny)
            Application.DoEvents()
            Tick.Stop()
        End Using
        If Chyba IsNot Nothing Then Throw New Exception("A window failed or stayed open", Chyba)
    End Sub

    ''' <summary>
    ''' The partner list is ready once its background load has filled the grid (Dialogove.Pripraven: a
    ''' step run earlier can run inside that load's DoEvents, where the rows never come), or at once
    ''' when it is to be cancelled; others at once.
    ''' </summary>
    Private Function Pripraveno(f As Form) As Boolean
        Return ZrusitSeznam OrElse Dialogove.Pripraven(f)
    End Function

    Private Sub Krok(f As Form)
        If TypeOf f Is Ixleza.Partneri.UI_Seznam Then
            If ZrusitSeznam Then f.DialogResult = DialogResult.Cancel : Return
            Dim Grd = Find(Of Core.IxleZaGrid)(f, "Grd")
            Grd.Selected.Rows.Clear()
            Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = Partner).Selected = True
            Find(Of Button)(f, "BtnOK").PerformClick()
        ElseIf TypeOf f Is IxleZa.Vydej.Vydejka Then
            Editor(f)
        ElseIf TypeOf f Is IxleZa.Vydej.Forms.Vydejky.Add_Polozka_Zbozi Then
            Dim Z = Zbozi.Dequeue
            Dim Skupina = Find(Of Core.ctlProductGroup)(f, "CtlProductGroup1")
            If Z.Item1 <> "" Then
                Skupina.GroupCode = Z.Item1
                Skupina.Hledat()
            End If
            Dim Ceny = Find(Of IxleZa.Vydej.ctlCeny)(f, "CtlCeny1")
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboSazbaDPH").Value = 1
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboMJednotky").Value = 3
            Ceny.Mnozstvi = Z.Item2
            Ceny.CenaMO = Z.Item3
            Find(Of Button)(f, "BtnOK").PerformClick()
        ElseIf TypeOf f Is IxleZa.Vydej.frmZmenaKurzuVydejka Then
            DirectCast(f, IxleZa.Vydej.frmZmenaKurzuVydejka).cboMenaNova.Value = 2
            Find(Of Ixleza.Controls.INumericEditor)(f, "nm_Kurz2").Value = 25
            Find(Of Button)(f, "BtnOK").PerformClick()
        ElseIf TypeOf f Is IxleZa.Vydej.frmCustomerConfirmation Then
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, "cboStav").Value = 2
            Find(Of Control)(f, "txtVyhrady").Text = "Chybí jeden kus"
            Find(Of Control)(f, "txtReseni").Text = "Doposláno"
            Kliknout(Find(Of Control)(f, "btnOK"))
        ElseIf f.Controls.OfType(Of ListBox).Any Then
            ' Core Produkty.UI.List_Produkty: its lines noted, the item's own product (preselected) kept.
            Dim Seznam = f.Controls.OfType(Of ListBox).Single
            Zpravy.Add(String.Join(", ", Seznam.Items.Cast(Of Object).Select(Function(i) Seznam.GetItemText(i))))
            f.DialogResult = DialogResult.OK
        ElseIf f.GetType.Name.Contains("MessageBox") Then
            Zpravy.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)) & String.Join("/", Environment.StackTrace.Split(CChar(vbLf)).Where(Function(l) l.Contains("IxleZa.Vydej") OrElse l.Contains("Core.")).Take(4)))
            f.DialogResult = DialogResult.Yes
        Else
            Zpravy.Add(f.GetType.Name & ": " & f.Text)
            f.Close()
        End If
    End Sub

    ''' <summary>Clicks an IFormButton as the mouse does (it raises Click from MouseClick).</summary>
    Private Shared Sub Kliknout(Tlacitko As Control)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Tlacitko, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Polozky(Editor As Form) As IxleZa.Vydej.ctlPolozkyVydejky
        Return Find(Of IxleZa.Vydej.ctlPolozkyVydejky)(Editor, "AX_Vydejka_Polozky1")
    End Function

    ''' <summary>
    ''' VYDEJKY's Add (PCLVydejky.Add): the partner picked from the list, two goods items added in the
    ''' editor and written to stock on OK (the editor asks first); reopened from the list
    ''' (PCLVydejky.Open), the first item's quantity is changed in its dialog.
    ''' </summary>
    <Fact>
    Public Sub VYDEJKY_Add_MakesANoteOfTwoItemsInTheEditorThenReopenedAndEdited()
        Dim P1 = Produkt("T052F-1", 10), P2 = Produkt("T052F-2", 10)
        Zbozi.Enqueue(("T052F-1", 2, 100))
        Zbozi.Enqueue(("T052F-2", 3, 50))
        Editor = Sub(f)
                     Polozky(f).Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)
                     Polozky(f).Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)
                     Find(Of Control)(f, "TxtPoznamka").Text = "Dodat ráno"
                     Find(Of Button)(f, "BtnOK").PerformClick()
                 End Sub
        Using F = New IxleZa.Vydej.frmVydejky
            F.Show()
            Application.DoEvents()
            Ridit(Sub() ClickTool(Find(Of IxleZa.Vydej.ctlVydejky)(F, "AX_Seznam_Vydejky1"), "Add"))
        End Using
        Dim ID = CInt(Value("SELECT max(ID) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", Partner))
        Assert.Single(Zpravy)
        Assert.Equal("Dodat ráno", CStr(Value("SELECT Poznamka FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
        ' Written to stock: each item on its product's stock card in the session's warehouse.
        Dim Radky = "SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID AND PrijmutoNaSklad=1 AND ID_SkladKarta=(SELECT min(ID) FROM SKLAD_Karty WHERE ID_Sklad=1 AND ID_Produkt=DOKLADY_Polozky.ID_Produkt) AND "
        Assert.Equal(1, CInt(Value(Radky & "ID_Produkt=" & P1 & " AND Mnozstvi_Vydej=2 AND Cena_MJ_PoSleve=100", ID)))
        Assert.Equal(1, CInt(Value(Radky & "ID_Produkt=" & P2 & " AND Mnozstvi_Vydej=3 AND Cena_MJ_PoSleve=50", ID)))
        Assert.Equal(350.0, Core.NETCore.Warehouse.Vydejka.Castka(ID))

        Zbozi.Enqueue(("", 4, 100))
        Editor = Sub(f)
                     Dim Grd = Polozky(f).Grd
                     Cekej(Function() Grd.Rows.Count = 2)
                     Grd.Selected.Rows.Clear()
                     Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID_Produkt").Value) = P1).Selected = True
                     ClickTool(Polozky(f), "Edit")
                     Find(Of Button)(f, "BtnOK").PerformClick()
                 End Sub
        Ridit(Sub() Core.NETCore.Warehouse.Vydejka.GetNew.Open(ID))
        Assert.Equal(1, CInt(Value(Radky & "ID_Produkt=" & P1 & " AND Mnozstvi_Vydej=4", ID)))
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)))
        Assert.Single(Zpravy)
    End Sub

    ''' <summary>
    ''' The item list's Zapsat (ctlPolozkyVydejky.ZapsatNaSklad) in a new note from VYDEJKY's Add issues
    ''' its item from the product's card (10 to 7); a second note asking more than the card then holds
    ''' is refused with the database's marker ##TR_2001## turned into the program's message, and the
    ''' card keeps its stock.
    ''' </summary>
    <Fact>
    Public Sub VYDEJKY_Zapsat_IssuesFromTheCardAndRefusesAShortage()
        Produkt("T052F-3", 10)
        Dim Stav = Function() CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karty.Last))
        Dim Tlacitko = "BtnOK"
        Editor = Sub(f)
                     Polozky(f).Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)
                     ClickTool(Polozky(f), "Zapsat")
                     Find(Of Button)(f, Tlacitko).PerformClick()
                 End Sub
        Using F = New IxleZa.Vydej.frmVydejky
            F.Show()
            Application.DoEvents()
            Zbozi.Enqueue(("T052F-3", 3, 150))
            Ridit(Sub() ClickTool(Find(Of IxleZa.Vydej.ctlVydejky)(F, "AX_Seznam_Vydejky1"), "Add"))
            Assert.Equal(7.0, Stav())
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID AND PrijmutoNaSklad=1 AND Mnozstvi_Vydej=3", Karty.Last)))
            Assert.DoesNotContain(Zpravy, Function(z) z.StartsWith("Pro vyskladnění"))

            Zbozi.Enqueue(("T052F-3", 8, 150))
            Tlacitko = "BtnStorno"
            Ridit(Sub() ClickTool(Find(Of IxleZa.Vydej.ctlVydejky)(F, "AX_Seznam_Vydejky1"), "Add"))
        End Using
        Assert.Single(Zpravy, Function(z) z.StartsWith("Pro vyskladnění není dostatečná zásoba."))
        Assert.Equal(7.0, Stav())
    End Sub

    ''' <summary>PCLVydejky.Add with the partner list cancelled makes no delivery note and gives -1.</summary>
    <Fact>
    Public Sub PCLVydejky_Add_WithoutAPartnerMakesNoNote()
        Dim Pocet = CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky"))
        ZrusitSeznam = True
        Dim R As Integer
        Ridit(Sub() R = Core.NETCore.Warehouse.Vydejka.GetNew.Add())
        Assert.Equal(-1, R)
        Assert.Equal(Pocet, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky")))
    End Sub

    ''' <summary>
    ''' The item list's tool service_ZmenitDodavatele on a goods item of a note (2 pieces issued from a
    ''' card of 10) lists the products of the item's group with their stock in the session's warehouse.
    ''' </summary>
    <Fact>
    Public Sub Editor_ZmenitDodavateleListsTheGroupsProductsWithTheirStock()
        Dim P1 = Produkt("T052F-6", 10), P2 = Produkt("T052F-7", 4)
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'T052F-S') SELECT SCOPE_IDENTITY()"))
        Value("UPDATE SKLAD_Produkty SET ID_Parent=@ID WHERE ID IN (" & P1 & ", " & P2 & ")", Skupina)
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim ID = Core.NETCore.Warehouse.Vydejka.Create(Session, Partner, Partner, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Assert.True(Core.NETCore.Warehouse.Vydejka.CreateItem(Session, ID, P1, Karty(0), 1, 2, "", 40, 60, 60, 1, 0, False, -1, True) > 0)
        Editor = Sub(f)
                     Dim Grd = Polozky(f).Grd
                     Cekej(Function() Grd.Rows.Count = 1)
                     Grd.Rows(0).Selected = True
                     ClickTool(Polozky(f), "service_ZmenitDodavatele")
                     Find(Of Button)(f, "BtnStorno").PerformClick()
                 End Sub
        Ridit(Sub() Core.NETCore.Warehouse.Vydejka.GetNew.Open(ID))
        Assert.Equal("T052F-6  (8), T052F-7  (4)", Zpravy.First)
    End Sub

    ''' <summary>An item of a product with a surcharge brings the surcharge's line onto the same note.</summary>
    <Fact>
    Public Sub CreateItem_AddsTheProductsSurchargeToTheNote()
        Dim P = Produkt("T052F-9", 10)
        Value("UPDATE SKLAD_Produkty SET Priplatek1=1, Priplatek1Castka=15, Priplatek1Popis=N'T052F poplatek' WHERE ID=@ID", P)
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim ID = Core.NETCore.Warehouse.Vydejka.Create(Session, Partner, Partner, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Assert.True(Core.NETCore.Warehouse.Vydejka.CreateItem(Session, ID, P, Karty(0), 1, 2, "", 40, 60, 60, 1, 0, False, -1, False) > 0)
        Assert.Equal(30.0, CDbl(Value("SELECT Cena_Celkem FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID AND Nazev_2=N'T052F poplatek'", ID)))
    End Sub

    ''' <summary>
    ''' The editor's rate button (frmZmenaKurzuVydejka) turns a note of 2 x 150 CZK into EUR at 25,
    ''' keeping the amounts in CZK; the editor then shows 300,00 CZK and 12,00 EUR.
    ''' </summary>
    <Fact>
    Public Sub Editor_ZmenitKurzShowsTheAmountInTheNotesCurrency()
        Dim P = Produkt("T052F-8", 10)
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim ID = Core.NETCore.Warehouse.Vydejka.Create(Session, Partner, Partner, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Assert.True(Core.NETCore.Warehouse.Vydejka.CreateItem(Session, ID, P, Karty(0), 1, 2, "", 40, 150, 150, 1, 0, False, -1, True) > 0)
        Dim Castky = ""
        Editor = Sub(f)
                     Find(Of Button)(f, "btnZmenitKurz").PerformClick()
                     Castky = String.Join(" ", {"lblCastka", "lblMena", "lblCastkaCizi", "lblMaCizi"}.Select(Function(n) Find(Of Control)(f, n).Text.Trim))
                     Find(Of Button)(f, "BtnStorno").PerformClick()
                 End Sub
        Ridit(Sub() Core.NETCore.Warehouse.Vydejka.GetNew.Open(ID))
        Assert.Equal("300,00 CZK 12,00 EUR", Castky)
    End Sub

    ''' <summary>A delivery note of the partner with one goods item not yet written to stock.</summary>
    Private Function Rozpracovana() As Integer
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim ID = Core.NETCore.Warehouse.Vydejka.Create(Session, Partner, Partner, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Value("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Doklad, Mnozstvi_Vydej, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, PrijmoutNaSklad, PrijmutoNaSklad) VALUES (@ID, 1, -1, 1, 10, 10, 1, 0)", ID)
        Return ID
    End Function

    ''' <summary>A rate change keeping the note's currency leaves a returned item (-2 pieces, VAT -42) a unit VAT of -21.</summary>
    <Fact>
    Public Sub PrepocetKurzem_KeepsAReturnedItemsUnitVATNegative()
        Dim ID = CInt(Value("INSERT INTO DOKLADY_Prijemky (ID_Dodavatel) VALUES (@ID) SELECT SCOPE_IDENTITY()", Partner))
        Value("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Doklad, Mnozstvi_Vydej, Cena_Celkem_DPH_Cizi) VALUES (@ID, -1, -2, -42)", ID)
        Assert.True(Core.NETCore.Warehouse.Vydejka.PrepocetPolozekKurzem(ID, Core.NETCore.Warehouse.Vydejka.ZpusbZmenyKurzu.NechatCastkyVCizi, 1))
        Assert.Equal(-21.0, CDbl(Value("SELECT Cena_MJ_DPH FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)))
    End Sub

    ''' <summary>Closing the editor with Storno drops the items not written to stock; the note stays.</summary>
    <Fact>
    Public Sub Editor_StornoDropsItemsNotWrittenToStock()
        Dim ID = Rozpracovana()
        Editor = Sub(f) Find(Of Button)(f, "BtnStorno").PerformClick()
        Ridit(Sub() Core.NETCore.Warehouse.Vydejka.GetNew.Open(ID))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
    End Sub

    ''' <summary>A cancelled note opens locked: OK and the item list are disabled.</summary>
    <Fact>
    Public Sub Editor_CancelledNoteOpensLocked()
        Dim ID = Rozpracovana()
        Value("UPDATE DOKLADY_Prijemky SET Je_Storno=1 WHERE ID=@ID", ID)
        Dim Zamceno As Boolean
        Editor = Sub(f)
                     Zamceno = Not Find(Of Button)(f, "BtnOK").Enabled AndAlso Not Polozky(f).Enabled
                     f.Close()
                 End Sub
        Ridit(Sub() Core.NETCore.Warehouse.Vydejka.GetNew.Open(ID))
        Assert.True(Zamceno)
    End Sub

    ''' <summary>
    ''' The customer's confirmation of a note (the editor's btnPotvrzeni, frmCustomerConfirmation)
    ''' keeps the status chosen, the reservations and their solution, dated.
    ''' </summary>
    <Fact>
    Public Sub Editor_CustomerConfirmationIsKeptWithTheNote()
        Dim ID = Core.NETCore.Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Partner, Partner, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Editor = Sub(f)
                     Kliknout(Find(Of Control)(f, "btnPotvrzeni"))
                     Find(Of Button)(f, "BtnStorno").PerformClick()
                 End Sub
        Ridit(Sub() Core.NETCore.Warehouse.Vydejka.GetNew.Open(ID))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID=@ID AND IDCustomerConfirmation=2 AND IDCustomerConfirmationNotes=N'Chybí jeden kus' AND IDCustomerConfirmationSolving=N'Doposláno' AND IDCustomerConfirmationDate IS NOT NULL", ID)))
        Assert.Empty(Zpravy)
    End Sub
End Class
