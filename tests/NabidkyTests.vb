Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' 036 Nabidky on the SQL Server stand-in: offers from suppliers (NABIDKY_DODAVATEL) added through
''' the list's Add tool and card with a goods and a text item, then edited; a cancelled new offer
''' leaves nothing; offers to customers (NABIDKY_ODBERATEL) as Core creates them, listed for their
''' customer and deleted from the list; a customer offer added through the list's Add tool and its
''' card with two text items, opened again, and not started without a customer.
''' </summary>
<Collection("Start")>
Public Class NabidkyTests
    Implements IDisposable

    Private ReadOnly Partneri As New List(Of Integer)
    Private ReadOnly IDProdukt As Integer

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' The ADODB connection the supplier offers work through, opened after login as the start does.
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        For Each Nazev In {"Test 036 Alfa", "Test 036 Beta"}
            Partneri.Add(CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, Ulice, Mesto, PSC, ICO) VALUES (N'" & Nazev & "', 0, N'Dlouhá 3', N'Olomouc', N'77900', N'03603603'); SELECT SCOPE_IDENTITY()")))
        Next
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi) VALUES (N'T036'); SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Nabidky.Nabidky).Assembly Then f.Dispose()
        Next
        For Each ID In Partneri
            Value("DELETE FROM SYSTEM_ChangeLog WHERE RecordType IN (36, 37) AND ID_Record IN (SELECT P.ID FROM NABIDKY_Polozky P JOIN NABIDKY N ON N.ID=P.ID_Nabidka WHERE N.ID_Odberatel=@ID)", ID)
            Value("DELETE FROM NABIDKY_Polozky WHERE ID_Nabidka IN (SELECT ID FROM NABIDKY WHERE ID_Kontakt=@ID OR ID_Odberatel=@ID)", ID)
            Value("DELETE FROM NABIDKY WHERE ID_Kontakt=@ID OR ID_Odberatel=@ID", ID)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", ID)
        Next
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", IDProdukt)
    End Sub

    ''' <summary>
    ''' Runs Action; each modal window that opens meanwhile (nested ones too) is handed once to Handle
    ''' by its type name. A message box fails the test with its text unless Handle expects it; a
    ''' window still open after ten seconds is cancelled and fails the test.
    ''' </summary>
    Private Shared Sub Dialogs(Action As Action, Handle As Action(Of Form))
        Dim Seen As New Dictionary(Of Form, Date), Chyba As Exception = Nothing
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList
                                          If Not Seen.ContainsKey(f) Then
                                              Seen(f) = Now
                                              f.BeginInvoke(New MethodInvoker(Sub()
                                                                                  Try
                                                                                      Handle(f)
                                                                                  Catch ex As Exception
                                                                                      If Chyba Is Nothing Then Chyba = ex
                                                                                      f.DialogResult = DialogResult.Cancel
                                                                                  End Try
                                                                              End Sub))
                                          ElseIf Now > Seen(f).AddSeconds(10) AndAlso Application.OpenForms.Cast(Of Form).Last(Function(x) x.Modal AndAlso x.Visible) Is f Then
                                              If Chyba Is Nothing Then Chyba = New Exception(f.GetType.Name & " stayed open")
                                              f.DialogResult = DialogResult.Cancel
                                          End If
                                      Next
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        If Chyba IsNot Nothing Then Throw Chyba
    End Sub

    ''' <summary>The text of a message box window.</summary>
    Private Shared Function Zprava(f As Form) As String
        Return String.Join(" ", f.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(p) p.FieldType Is GetType(String)).Select(Function(p) p.GetValue(f)))
    End Function

    ''' <summary>Clicks the tool Key of the control's toolbar, as a click on the toolbar does.</summary>
    Private Shared Sub ClickTool(Owner As Control, Key As String)
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), UltraToolbarsManager)
        GetType(UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the grid's row whose ID is ID.</summary>
    Private Shared Sub Vybrat(Grid As UltraGrid, ID As Integer)
        Dim Row = Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID)
        Grid.Selected.Rows.Clear()
        Grid.Selected.Rows.Add(Row)
    End Sub

    <Fact>
    Public Sub NabidkaOdDodavatele()
        ' NABIDKY_DODAVATEL: a new offer from the supplier with a goods item and a text item.
        Dim F As New IxleZa.Nabidky.Dodavatele.FrmNabidky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Nabidky.Nabidky)(F, "NABIDKY1")
        Dialogs(Sub() ClickTool(Seznam, "Add"),
                Sub(D)
                    Select Case D.GetType.Name
                        Case "Nabidka"
                            Find(Of Ixleza.Partneri.ctlPartner)(D, "AX_Zakaznik1").IDKontakt = Partneri(0)
                            Find(Of Control)(D, "txt_CisloDodavatele").Text = "N-77"
                            Dim Polozky = Find(Of IxleZa.Nabidky.Dodavatele.Nabidka_Polozky)(D, "Nabidka_Polozky1")
                            ClickTool(Polozky, "Add_Produkt")
                            ClickTool(Polozky, "Add_Text")
                            Assert.Equal(2, Polozky.Grd.Rows.Count)
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        Case "Add_Polozka_Zbozi"
                            Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(D, "Polozka_Produkt1").IDSkupina = IDProdukt
                            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(D, "cboMJednotky").Value = 3
                            Find(Of Ixleza.Controls.INumericEditor)(D, "nmeMnozstvi").Value = 4
                            Find(Of Ixleza.Controls.INumericEditor)(D, "nm_Cena_MJ").Value = 12.5
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        Case "Add_Polozka_text"
                            Find(Of Control)(D, "TxtPolozka").Text = "Montáž"
                            Find(Of Ixleza.Controls.INumericEditor)(D, "nm_Cena_MJ").Value = 800
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        Case Else
                            Throw New Exception(D.GetType.Name & ": " & Zprava(D))
                    End Select
                End Sub)
        Dim ID = CInt(Value("SELECT ID FROM NABIDKY WHERE ID_Kontakt=@ID", Partneri(0)))
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Assert.Contains(Grid.Rows.Cast(Of UltraGridRow), Function(r) CInt(r.Cells("ID").Value) = ID AndAlso CStr(r.Cells("Dodavatel").Value) = "Test 036 Alfa")
        ' Saved as a supplier offer under a number of the series, with the supplier's address copied in.
        Assert.Equal(1, CInt(Value("SELECT ID_Typ FROM NABIDKY WHERE ID=@ID", ID)))
        Dim Cislo = CStr(Value("SELECT Cislo FROM NABIDKY WHERE ID=@ID", ID))
        Assert.False(String.IsNullOrEmpty(Cislo))
        Assert.Equal("Olomouc", CStr(Value("SELECT Adresa_DOD_Mesto FROM NABIDKY WHERE ID=@ID", ID)))
        ' The goods item is named by its product, each item's total is quantity times unit price.
        Assert.Equal(50.0, CDbl(Value("SELECT Cena_Celkem FROM NABIDKY_Polozky WHERE ID_Nabidka=@ID AND ID_Typ=1", ID)))
        Assert.StartsWith("T036", CStr(Value("SELECT Popis FROM NABIDKY_Polozky WHERE ID_Nabidka=@ID AND ID_Typ=1", ID)))
        Assert.Equal(800.0, CDbl(Value("SELECT Cena_Celkem FROM NABIDKY_Polozky WHERE ID_Nabidka=@ID AND ID_Typ=2 AND Popis=N'Montáž'", ID)))

        ' Edit: the supplier's number changes, the offer keeps its own number.
        Vybrat(Grid, ID)
        Dialogs(Sub() ClickTool(Seznam, "Edit"),
                Sub(D)
                    Find(Of Control)(D, "txt_CisloDodavatele").Text = "N-78"
                    Find(Of Button)(D, "BtnOK").PerformClick()
                End Sub)
        Assert.Equal("N-78", CStr(Value("SELECT Cislo_2 FROM NABIDKY WHERE ID=@ID", ID)))
        Assert.Equal(Cislo, CStr(Value("SELECT Cislo FROM NABIDKY WHERE ID=@ID", ID)))
    End Sub

    <Fact>
    Public Sub ZrusenaNovaNabidkaNezustane()
        ' A new supplier offer whose card is cancelled leaves no offer and no item behind.
        Dim Pred = CInt(Value("SELECT COUNT(*) FROM NABIDKY"))
        Dim PredPolozky = CInt(Value("SELECT COUNT(*) FROM NABIDKY_Polozky"))
        Dim F As New IxleZa.Nabidky.Dodavatele.FrmNabidky
        F.Show()
        Dialogs(Sub() ClickTool(Find(Of IxleZa.Nabidky.Nabidky)(F, "NABIDKY1"), "Add"),
                Sub(D)
                    Select Case D.GetType.Name
                        Case "Nabidka"
                            Find(Of Ixleza.Partneri.ctlPartner)(D, "AX_Zakaznik1").IDKontakt = Partneri(1)
                            ClickTool(Find(Of IxleZa.Nabidky.Dodavatele.Nabidka_Polozky)(D, "Nabidka_Polozky1"), "Add_Text")
                            Find(Of Button)(D, "BtnStorno").PerformClick()
                        Case "Add_Polozka_text"
                            Find(Of Control)(D, "TxtPolozka").Text = "Doprava"
                            Find(Of Button)(D, "BtnOK").PerformClick()
                    End Select
                End Sub)
        Assert.Equal(Pred, CInt(Value("SELECT COUNT(*) FROM NABIDKY")))
        Assert.Equal(PredPolozky, CInt(Value("SELECT COUNT(*) FROM NABIDKY_Polozky")))
    End Sub

    <Fact>
    Public Sub NabidkyOdberatelum()
        ' NABIDKY_ODBERATEL: an offer created for each customer is listed; the list of one
        ' customer (as the partner card shows it) holds only that customer's; Delete removes one.
        Dim IDs = Partneri.Select(Function(p) Core.NETCore.Nabidky.Odberatele.Nabidka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, p, p, 1, 1, 1, Now)).ToList
        Dim F As New IxleZa.Nabidky.Odberatele.FrmNabidky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Nabidky.Odberatele.Nabidky)(F, "NABIDKY1")
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Dim Odberatele = Function() Grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Odberatel").Value & "")).ToList
        Assert.Contains("Test 036 Alfa", Odberatele())
        Assert.Contains("Test 036 Beta", Odberatele())

        Seznam.Nacist(Partneri(1))
        Assert.Equal({"Test 036 Beta"}, Odberatele())

        Vybrat(Grid, IDs(1))
        Dialogs(Sub() ClickTool(Seznam, "Delete"), Sub(D) D.DialogResult = DialogResult.Yes)
        Assert.Empty(Odberatele())
        Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM NABIDKY WHERE ID=@ID", IDs(1))))
        Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM NABIDKY WHERE ID=@ID", IDs(0))))
    End Sub
    <Fact>
    Public Sub NovaNabidkaOdberateli()
        ' NABIDKY_ODBERATEL Add, as MapClasses hands PCLNabidky to Core: the customer is chosen,
        ' the card opens, two text items go in, OK saves it with a number and the list shows it;
        ' opened again from the list, the card shows the customer and both items.
        Core.NETCore.Nabidky.Odberatele.Nabidka.SetNew(IxleZa.Nabidky.Odberatele.PCLNabidky.GetNew)
        Dim F As New IxleZa.Nabidky.Odberatele.FrmNabidky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Nabidky.Odberatele.Nabidky)(F, "NABIDKY1")
        Dim Texty = {"Doprava 036", "Montáž 036"}
        Dim Pocet = 0
        Dialogs(Sub() ClickTool(Seznam, "Add"),
                Sub(D)
                    Select Case D.GetType.Name
                        Case "frmAddNabidka"
                            Find(Of Ixleza.Partneri.ctlPartner)(D, "AX_Zakaznik1").IDKontakt = Partneri(0)
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        Case "NabidkaOdberatel"
                            Dim Polozky = Find(Of IxleZa.Nabidky.Odberatele.Nabidka_Polozky)(D, "Nabidka_Polozky1")
                            ClickTool(Polozky, "Add_Text")
                            ClickTool(Polozky, "Add_Text")
                            Assert.Equal(2, Find(Of UltraGrid)(Polozky, "Grd").Rows.Count)
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        Case "Add_Polozka_text"
                            Find(Of Control)(D, "TxtPolozka").Text = Texty(Pocet)
                            Pocet += 1
                            Find(Of Ixleza.Controls.INumericEditor)(D, "nm_MJ_PredSlevou_BezDPH").Value = 250
                            Find(Of Button)(D, "BtnOK").PerformClick()
                    End Select
                End Sub)
        Dim ID = CInt(Value("SELECT ID FROM NABIDKY WHERE ID_Odberatel=@ID", Partneri(0)))
        Assert.NotEqual("", CStr(Value("SELECT Cislo FROM NABIDKY WHERE ID=@ID", ID) & "").Trim)
        Assert.Equal(2, CInt(Value("SELECT COUNT(*) FROM NABIDKY_Polozky WHERE ID_Nabidka=@ID AND Nazev_2 IN (N'Doprava 036', N'Montáž 036')", ID)))
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Assert.Contains(ID, Grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("ID").Value)))

        Vybrat(Grid, ID)
        Dialogs(Sub() ClickTool(Seznam, "Edit"),
                Sub(D)
                    Assert.Equal("Test 036 Alfa", Find(Of Control)(Find(Of IxleZa.Vydej.ctlOdberatel)(D, "CtlOdberatel1"), "txtNazev").Text)
                    Assert.Equal(2, Find(Of UltraGrid)(Find(Of IxleZa.Nabidky.Odberatele.Nabidka_Polozky)(D, "Nabidka_Polozky1"), "Grd").Rows.Count)
                    Find(Of Button)(D, "BtnStorno").PerformClick()
                End Sub)
        Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM NABIDKY WHERE ID=@ID", ID)))
    End Sub

    <Fact>
    Public Sub NabidkaOdberateliVCiziMene()
        ' A customer offer in euros at 25.4: a text item added on its card prices at that rate.
        Core.NETCore.Nabidky.Odberatele.Nabidka.SetNew(IxleZa.Nabidky.Odberatele.PCLNabidky.GetNew)
        Dim ID = Core.NETCore.Nabidky.Odberatele.Nabidka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Partneri(1), Partneri(1), 1, 1, 1, Now)
        Value("UPDATE NABIDKY SET ID_Mena_Cizi=2, Kurz=25.4 WHERE ID=@ID", ID)
        Dim F As New IxleZa.Nabidky.Odberatele.FrmNabidky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Nabidky.Odberatele.Nabidky)(F, "NABIDKY1")
        Vybrat(Find(Of UltraGrid)(Seznam, "Grd"), ID)
        Dim Kurz As Double = 0
        Dialogs(Sub() ClickTool(Seznam, "Edit"),
                Sub(D)
                    Select Case D.GetType.Name
                        Case "NabidkaOdberatel"
                            ClickTool(Find(Of IxleZa.Nabidky.Odberatele.Nabidka_Polozky)(D, "Nabidka_Polozky1"), "Add_Text")
                            Find(Of Button)(D, "BtnStorno").PerformClick()
                        Case "Add_Polozka_text"
                            Kurz = Find(Of IxleZa.Vydej.ctlCeny)(D, "CtlCeny1").Kurz
                            Find(Of Control)(D, "TxtPolozka").Text = "Doprava 036"
                            Find(Of Ixleza.Controls.INumericEditor)(D, "nm_MJ_PredSlevou_BezDPH").Value = 10
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        Case Else
                            Throw New Exception(D.GetType.Name & ": " & Zprava(D))
                    End Select
                End Sub)
        Assert.Equal(25.4, Kurz)
    End Sub

    <Fact>
    Public Sub NabidkaOdberateliBezOdberatele()
        ' A customer offer is not started without a customer: OK with no partner warns; cancelling
        ' the dialog then leaves no offer.
        Core.NETCore.Nabidky.Odberatele.Nabidka.SetNew(IxleZa.Nabidky.Odberatele.PCLNabidky.GetNew)
        Dim Pred = CInt(Value("SELECT COUNT(*) FROM NABIDKY"))
        Dim Varovani = ""
        Dim Vysledek = 0
        Dialogs(Sub() Vysledek = Core.NETCore.Nabidky.Odberatele.Nabidka.GetNew.Add(),
                Sub(D)
                    If D.GetType.Name = "frmAddNabidka" Then
                        Find(Of Button)(D, "BtnOK").PerformClick()
                        Find(Of Button)(D, "BtnStorno").PerformClick()
                    Else
                        Varovani = Zprava(D)
                        D.Close()
                    End If
                End Sub)
        Assert.Contains("Vyberte partnera", Varovani)
        Assert.Equal(-1, Vysledek)
        Assert.Equal(Pred, CInt(Value("SELECT COUNT(*) FROM NABIDKY")))
    End Sub
End Class
