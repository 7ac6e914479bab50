Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' 040 Poptavky on the SQL Server stand-in: enquiries from customers (POPTAVKY_ODBERATEL) and to
''' suppliers (POPTAVKY_DODAVATEL) added through their lists' Add tool and card for two partners,
''' listed; an item without its text is refused by the item dialog.
''' </summary>
<Collection("Start")>
Public Class PoptavkyTests
    Implements IDisposable

    Private ReadOnly Partneri As New List(Of Integer)

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        For Each Nazev In {"Test 040 Alfa", "Test 040 Beta"}
            ' No goods recipient of its own: the partner itself receives.
            Partneri.Add(CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, Ulice, Mesto, PSC, ICO) VALUES (N'" & Nazev & "', 0, N'Hlavní 1', N'Brno', N'60200', N'04004004'); SELECT SCOPE_IDENTITY()")))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        For Each ID In Partneri
            Value("DELETE FROM POPTAVKY_Polozky WHERE ID_Poptavka IN (SELECT ID FROM POPTAVKY WHERE ID_Kontakt=@ID)", ID)
            Value("DELETE FROM POPTAVKY WHERE ID_Kontakt=@ID", ID)
            Value("DELETE FROM PRIPADY WHERE ID_Kontakt=@ID", ID)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", ID)
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Poptavky.Odberatele.FrmPoptavky).Assembly Then f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs Act on the first shown form of the type named Typ (a modal dialog) while Action runs;
    ''' a dialog that Act leaves open is cancelled after two seconds and the test fails.
    ''' </summary>
    Private Shared Sub OnDialog(Typ As String, Act As Action(Of Form), Action As Action)
        Dim Dialog As Form = Nothing, Chyba As Exception = Nothing, Ticks As Integer
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Zprava = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType.Name = "MessageBoxForm")
                                      If Zprava IsNot Nothing Then
                                          ' An unexpected message ends the test with its text.
                                          Dim Text = String.Join(" ", Zprava.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(p) p.FieldType Is GetType(String)).Select(Function(p) p.GetValue(Zprava)))
                                          If Chyba Is Nothing Then Chyba = New Exception(Text)
                                          Zprava.DialogResult = DialogResult.OK
                                      ElseIf Dialog Is Nothing Then
                                          Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType.FullName = Typ)
                                          If Dialog Is Nothing Then Return
                                          Try
                                              Act(Dialog)
                                          Catch ex As Exception
                                              Chyba = ex
                                          End Try
                                      ElseIf Dialog.Visible Then
                                          Ticks += 1
                                          If Ticks = 20 Then
                                              If Chyba Is Nothing Then Chyba = New Exception(Typ & " stayed open")
                                              Dialog.DialogResult = DialogResult.Cancel
                                          End If
                                      End If
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.NotNull(Dialog)
        If Chyba IsNot Nothing Then Throw Chyba
    End Sub

    ''' <summary>Answers the message box that Action shows (a modal form other than Owner) with OK.</summary>
    Private Shared Sub Answering(Owner As Form, Action As Action)
        Dim Answered As Boolean
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x IsNot Owner AndAlso x.Modal AndAlso x.Visible)
                                      If f Is Nothing Then Return
                                      Answered = True
                                      f.DialogResult = DialogResult.OK
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.True(Answered)
    End Sub

    ''' <summary>Clicks the tool Key of the list's toolbar, as a click on the toolbar does.</summary>
    Private Shared Sub ClickTool(Seznam As Control, Key As String)
        Dim Bar = DirectCast(Seznam.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Seznam), UltraToolbarsManager)
        GetType(UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>The names in the list's Odberatel column.</summary>
    Private Shared Function Nazvy(Grid As UltraGrid) As List(Of String)
        Return Grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Odberatel").Value & "")).ToList
    End Function

    <Fact>
    Public Sub PoptavkyOdberatelu()
        ' POPTAVKY_ODBERATEL: one enquiry for each customer, picked on the card and saved with OK.
        Dim F As New IxleZa.Poptavky.Odberatele.FrmPoptavky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Poptavky.Odberatele.Poptavky)(F, "Poptavky1")
        For Each ID In Partneri
            OnDialog("IxleZa.Poptavky.Odberatele.Poptavka", Sub(Karta)
                                                                 Find(Of Ixleza.Partneri.ctlPartner)(Karta, "AX_Zakaznik1").IDKontakt = ID
                                                                 Find(Of Button)(Karta, "BtnOK").PerformClick()
                                                             End Sub, Sub() ClickTool(Seznam, "Add"))
        Next
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Assert.Contains("Test 040 Alfa", Nazvy(Grid))
        Assert.Contains("Test 040 Beta", Nazvy(Grid))
        ' The customer's address is copied into the enquiry, under a number of its own.
        Assert.Equal("Brno", CStr(Value("SELECT Adresa_ODB_Mesto FROM POPTAVKY WHERE ID_Typ=2 AND ID_Kontakt=@ID", Partneri(0))))
        Assert.Equal(2, CInt(Value("SELECT COUNT(DISTINCT Cislo) FROM POPTAVKY WHERE ID_Typ=2 AND ID_Kontakt IN (" & String.Join(",", Partneri) & ")")))
    End Sub

    ''' <summary>
    ''' POPTAVKY_ODBERATEL: a customer's enquiry saved with OK, then opened with Edit and saved again
    ''' unchanged, keeps its customer and business case: the card loads the customer by ID with the
    ''' recipient it has when picked (the customer itself, having no goods recipient of its own).
    ''' </summary>
    <Fact>
    Public Sub PoptavkaOdberateleUlozenaZnovuDrziZakaznika()
        Dim F As New IxleZa.Poptavky.Odberatele.FrmPoptavky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Poptavky.Odberatele.Poptavky)(F, "Poptavky1")
        OnDialog("IxleZa.Poptavky.Odberatele.Poptavka", Sub(Karta)
                                                             Find(Of Ixleza.Partneri.ctlPartner)(Karta, "AX_Zakaznik1").IDKontakt = Partneri(0)
                                                             Find(Of Button)(Karta, "BtnOK").PerformClick()
                                                         End Sub, Sub() ClickTool(Seznam, "Add"))
        Dim ID = CInt(Value("SELECT max(ID) FROM POPTAVKY WHERE ID_Typ=2 AND ID_Kontakt=@ID", Partneri(0)))
        Dim IDPripad = CInt(Value("INSERT INTO PRIPADY (Cislo, ID_Kontakt) VALUES (N'OP 040', @ID); SELECT SCOPE_IDENTITY()", Partneri(0)))
        Value("UPDATE POPTAVKY SET ID_Pripad=" & IDPripad & " WHERE ID=@ID", ID)
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Grid.Selected.Rows.Clear()
        Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
        OnDialog("IxleZa.Poptavky.Odberatele.Poptavka", Sub(Karta) Find(Of Button)(Karta, "BtnOK").PerformClick(), Sub() ClickTool(Seznam, "Edit"))
        Assert.Equal(Partneri(0), CInt(Value("SELECT ID_Kontakt FROM POPTAVKY WHERE ID=@ID", ID)))
        Assert.Equal(IDPripad, CInt(Value("SELECT ID_Pripad FROM POPTAVKY WHERE ID=@ID", ID)))
        Assert.Contains("Test 040 Alfa", Nazvy(Grid))
    End Sub

    <Fact>
    Public Sub PoptavkyDodavatelum()
        ' POPTAVKY_DODAVATEL: one enquiry to each supplier.
        Dim F As New IxleZa.Poptavky.Dodavatele.FrmPoptavky
        F.Show()
        Dim Seznam = Find(Of IxleZa.Poptavky.Dodavatele.Poptavky)(F, "Poptavky1")
        For Each ID In Partneri
            OnDialog("IxleZa.Poptavky.Dodavatele.Poptavka", Sub(Karta)
                                                                 Find(Of Ixleza.Partneri.ctlPartner)(Karta, "AX_Zakaznik1").IDKontakt = ID
                                                                 Find(Of Button)(Karta, "BtnOK").PerformClick()
                                                             End Sub, Sub() ClickTool(Seznam, "Add"))
        Next
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Assert.Contains("Test 040 Alfa", Nazvy(Grid))
        Assert.Contains("Test 040 Beta", Nazvy(Grid))
        Assert.Equal("04004004", CStr(Value("SELECT Adresa_DOD_ICO FROM POPTAVKY WHERE ID_Typ=1 AND ID_Kontakt=@ID", Partneri(1))))
    End Sub

    <Fact>
    Public Sub PolozkaBezTextuSeNeulozi()
        ' The item dialog refuses an item with no text: it stays open and nothing is written.
        Dim IDPoptavka = CInt(Value("INSERT INTO POPTAVKY (ID_Typ, ID_Kontakt) VALUES (2, @ID); SELECT SCOPE_IDENTITY()", Partneri(0)))
        Dim IDPolozka = CInt(Value("INSERT INTO POPTAVKY_Polozky (ID_Poptavka) VALUES (@ID); SELECT SCOPE_IDENTITY()", IDPoptavka))
        Using D As New IxleZa.Poptavky.Odberatele.Add_Polozka_text(IDPolozka, IDPoptavka, Partneri(0), -1, True, False, "")
            D.Show()
            Find(Of Control)(D, "TxtPolozka").Text = ""
            Answering(D, Sub() Find(Of Button)(D, "BtnOK").PerformClick())
            Assert.True(D.Visible)
            Assert.True(IsDBNull(Value("SELECT ID_Typ FROM POPTAVKY_Polozky WHERE ID=@ID", IDPolozka)))
            ' With its text the item is saved as a text item.
            Find(Of Control)(D, "TxtPolozka").Text = "Ložisko 6204"
            Find(Of Button)(D, "BtnOK").PerformClick()
            Assert.Equal(CInt(Core.Poptavky.Enums.TypPolozky.Text), CInt(Value("SELECT ID_Typ FROM POPTAVKY_Polozky WHERE ID=@ID", IDPolozka)))
        End Using
    End Sub
End Class
