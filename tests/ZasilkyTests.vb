' Drives the supplier-shipment list and its dialogs through the UI and checks the results with
' SQL. Each test opens Seznam_Zasilky_Udodavatele, presses a toolbar tool by reflection, and
' answers the modal dialogs that the tool opens from a timer. The constructor sets up a logged-in
' user, a session, the connection and Czech messages, and inserts two partner contacts. Dispose
' closes leftover forms and deletes the rows the tests add, keyed on those partners, the "Test
' 002" notes and product code P002-A. In Driving, the action blocks inside the dialogs while the
' timer passes the topmost modal form and its tick count to a callback. The callback fills fields
' and returns the button to press, so tests branch on dialog type and count to step through nested
' dialogs.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Zasilky

''' <summary>
''' 002 Zasilky on the SQL Server stand-in: the list of shipments to suppliers
''' (Seznam_Zasilky_Udodavatele with its Zasilky_Dodavatel list; no menu key or document part in
''' the build opens it) and the shipment dialog its toolbar opens for a new shipment and an
''' existing one (SupplierShipmentManager.Add and Open).
''' </summary>
<Collection("Start")>
Public Class ZasilkyTests
    Implements IDisposable

    ''' <summary>
    ''' IDs of the two contacts inserted by the constructor; they scope most queries and the cleanup
    ''' in Dispose.
    ''' </summary>
    Private ReadOnly PartnerA, PartnerB As Integer
    ''' <summary>
    ''' The field initialiser runs before the constructor switches to cs, so this holds the language
    ''' in force beforehand, and Dispose restores it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        ' xUnit builds a new instance for each test, so this setup runs before every test. The
        ' session's centre and user (1, 1) are the values the first test expects on saved
        ' shipments.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        ' 002's messages are held per language (cs, pl, ...).
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' SCOPE_IDENTITY returns the new contact's ID as a numeric value, which CInt narrows to
        ' Integer.
        PartnerA = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Test 002 Alfa', 0); SELECT SCOPE_IDENTITY()"))
        PartnerB = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Test 002 Beta', 0); SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' The open forms are copied to a list first, because disposing a form removes it from
        ' Application.OpenForms while the loop walks it.
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(Seznam_Zasilky_Udodavatele).Assembly Then f.Dispose()
        Next
        ' Child rows go first: items before their shipments, shipments and cross codes before the
        ' contacts and product they point at.
        Value("DELETE FROM ZASILKY_DODAVATEL_Polozky WHERE ID_Zasilka IN (SELECT ID FROM ZASILKY_DODAVATEL WHERE ID_Kontakt IN (" & PartnerA & "," & PartnerB & "))")
        ' The note pattern also catches the shipment saved without a supplier, which no partner ID
        ' would match.
        Value("DELETE FROM ZASILKY_DODAVATEL WHERE ID_Kontakt IN (" & PartnerA & "," & PartnerB & ") OR Poznamka LIKE N'Test 002%'")
        Value("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt IN (" & PartnerA & "," & PartnerB & ")")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'P002-A'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID IN (" & PartnerA & "," & PartnerB & ")")
    End Sub

    Private Shared Sub ClickTool(Owner As Control, Key As String)
        ' The toolbar manager is a non-public instance property on the owning control. If a
        ' control lacks it, GetProperty returns Nothing and the cast call fails.
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        ' Calls the manager's protected OnToolClick with the keyed tool, as a real click would.
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        ' Lets messages queued by the click run before the caller continues.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs Action (which opens modal windows) while a timer hands the top modal window to Handle
    ''' with the number of times it has been handed (1 the first time); Handle returns a button to
    ''' click once the timer is done, or Nothing.
    ''' </summary>
    Private Shared Sub Driving(Handle As Func(Of Form, Integer, Button), Action As Action)
        ' Tick counts are kept per form instance, so a reopened dialog of the same type starts
        ' again at 1.
        Dim Seen As New Dictionary(Of Form, Integer)
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' The last visible modal form in OpenForms is taken as the
                                      ' top one. Ticks with no modal form open do nothing.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f Is Nothing Then Exit Sub
                                      ' A form's first tick gives n = 1, its next gives 2, and so
                                      ' on. Tests use this to act once and then wait.
                                      Seen(f) = If(Seen.ContainsKey(f), Seen(f), 0) + 1
                                      Dim b = Handle(f, Seen(f))
                                      ' The click is posted to the form's message queue rather
                                      ' than made here, so the Tick handler returns before the
                                      ' click can open another modal loop.
                                      If b IsNot Nothing Then f.BeginInvoke(New Action(AddressOf b.PerformClick))
                                  End Sub
            Tick.Start()
            ' Blocks while the tool's dialogs are shown; the timer keeps ticking inside their
            ' loops. If a callback never returns a button, the dialog stays open and this call
            ' does not return.
            Action()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>Fills the shipment dialog: the supplier (none for 0), its number, the note; returns its OK button.</summary>
    Private Shared Function Vyplnit(D As Form, IDPartner As Integer, CisloDod As String, Poznamka As String) As Button
        ' With 0 the supplier control is left alone, which lets the edit case keep the saved
        ' supplier.
        If IDPartner > 0 Then Find(Of Ixleza.Partneri.ctlPartner)(D, "AX_Zakaznik1").IDKontakt = IDPartner
        Find(Of Control)(D, "TxtCisloDodavatele").Text = CisloDod
        Find(Of Control)(D, "TytPoznamka").Text = Poznamka
        Return Find(Of Button)(D, "BtnOK")
    End Function

    Private Shared Function Zasilka(Poznamka As String) As Integer
        ' Takes the newest shipment carrying this note, or 0 if there is none; tests pass notes
        ' unique to themselves.
        Return CInt(Value("SELECT isnull(MAX(ID),0) FROM ZASILKY_DODAVATEL WHERE Poznamka=N'" & Poznamka & "'"))
    End Function

    Private Shared Function Row(Grd As UltraGrid, ID As Integer) As UltraGridRow
        ' Returns Nothing if the ID is not among the loaded rows, so new shipments need a reload
        ' (Nacist) before lookup.
        Return Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    <Fact>
    Public Sub ZasilkyDodavatelum_ListNewAndEdit()
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")

            ' On its first tick the dialog is filled and OK is returned; later ticks return
            ' Nothing while the dialog closes.
            Driving(Function(d, n) If(n = 1, Vyplnit(d, PartnerA, "DOD-1", "Test 002 první"), Nothing), Sub() ClickTool(Seznam, "Add"))
            Driving(Function(d, n) If(n = 1, Vyplnit(d, PartnerB, "DOD-2", "Test 002 druhá"), Nothing), Sub() ClickTool(Seznam, "Add"))
            Dim Prvni = Zasilka("Test 002 první"), Druha = Zasilka("Test 002 druhá")
            ' Saved as valid shipments of the session's centre and user, each with its number.
            Assert.Equal("DOD-1", CStr(Value("SELECT Cislo_Dod FROM ZASILKY_DODAVATEL WHERE ID=@ID AND Valid=1 AND ID_Stredisko=1 AND ID_Uzivatel=1 AND ID_Kontakt=" & PartnerA & " AND Cislo<>''", Prvni)))
            Assert.Equal("DOD-2", CStr(Value("SELECT Cislo_Dod FROM ZASILKY_DODAVATEL WHERE ID=@ID AND ID_Kontakt=" & PartnerB, Druha)))

            ' Reloads the grid so the two shipments added above appear as rows.
            Seznam.Nacist()
            Assert.Equal("Test 002 Alfa", CStr(Row(Grd, Prvni).Cells("Nazev_Firmy").Value).Trim)
            Assert.Equal("NE", CStr(Row(Grd, Druha).Cells("Odeslano_Dod").Value))

            ' Edit: the first shipment opens with its supplier's number and saves the new one.
            Grd.Selected.Rows.Clear()
            ' Edit acts on the selected row, hence the cleared selection before this.
            Row(Grd, Prvni).Selected = True
            Dim Puvodni As String = Nothing
            Driving(Function(d, n)
                        If n > 1 Then Return Nothing
                        ' Reads the supplier number the dialog opened with, before Vyplnit
                        ' overwrites it.
                        Puvodni = Find(Of Control)(d, "TxtCisloDodavatele").Text
                        Return Vyplnit(d, 0, "DOD-1b", "Test 002 první")
                    End Function, Sub() ClickTool(Seznam, "Edit"))
            Assert.Equal("DOD-1", Puvodni)
            Assert.Equal("DOD-1b", CStr(Value("SELECT Cislo_Dod FROM ZASILKY_DODAVATEL WHERE ID=@ID AND ID_Kontakt=" & PartnerA, Prvni)))
        End Using
    End Sub

    <Fact>
    Public Sub NewShipment_WithoutSupplier_IsRefusedAndCancelRemovesIt()
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim Zpravy, ID As Integer
            ' Expected sequence: the dialog at n = 1 is filled and OK pressed; the message box (n
            ' = 1) is answered; the dialog is handed again at n = 2 (nothing) and n = 3 (Storno,
            ' since Zpravy is 1).
            Driving(Function(d, n)
                        If TypeOf d IsNot Add_Zasilka_Dodavatel Then
                            ' The check's message: answered, the dialog stays open.
                            If n = 1 Then Zpravy += 1 : d.DialogResult = DialogResult.OK
                            Return Nothing
                        End If
                        If n = 1 Then
                            ' The newest ID is taken while the dialog is first shown, so the test
                            ' expects the new shipment row to exist already; the final count then
                            ' shows that Storno removed it.
                            ID = CInt(Value("SELECT MAX(ID) FROM ZASILKY_DODAVATEL"))
                            Return Vyplnit(d, 0, "DOD-3", "Test 002 bez dodavatele")
                        End If
                        ' Storno once the message has been answered.
                        Return If(Zpravy = 1 AndAlso n = 3, Find(Of Button)(d, "BtnStorno"), Nothing)
                    End Function, Sub() ClickTool(Seznam, "Add"))
            ' Exactly one message: the check fired once and the dialog stayed open after it.
            Assert.Equal(1, Zpravy)
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM ZASILKY_DODAVATEL WHERE ID=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub ShipmentItem_TakesTheSuppliersCodeOfTheProduct()
        ' Product P002-A gets a supplier code for PartnerA through SYSTEM_Kontakty_Cross, which
        ' the item should copy.
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_MJ_Zakladni, ID_Parent) VALUES (N'P002-A', 3, -1); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev) VALUES (" & PartnerA & ", @ID, N'ALFA-77', N'Ložisko Alfa')", Produkt)
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim Polozka As Boolean, Zpravy As Integer
            Driving(Function(d, n)
                        If TypeOf d Is Add_Zasilka_Dodavatel Then
                            ' The shipment to supplier A: an item is added from its items' toolbar, then OK.
                            If n = 1 Then
                                Vyplnit(d, PartnerA, "DOD-4", "Test 002 s položkou")
                                Dim Polozky = Find(Of Zasilky_Dodavatel_Polozky_Zbozi)(d, "Zasilky_Dodavatel_Polozky_Zbozi1")
                                ' Posted so that the item dialog opens after this callback
                                ' returns, instead of inside the Tick handler.
                                d.BeginInvoke(New Action(Sub() ClickTool(Polozky, "Add")))
                            End If
                            ' The item dialog takes the shipment's second tick, so OK is pressed
                            ' on its third tick, once the item has been confirmed.
                            Return If(Polozka AndAlso n = 3, Find(Of Button)(d, "BtnOK"), Nothing)
                        ElseIf TypeOf d Is Add_ZASILKY_DODAVATEL_Polozka Then
                            If n > 1 Then Return Nothing
                            ' The product found by its code (Enter), as the item's product picker does.
                            Dim Kod = Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(d, "Polozka_Produkt1").txt_KodZbozi
                            Kod.Text = "P002-A"
                            ' The protected OnKeyDown is invoked directly so the code box handles
                            ' Enter, as typing would.
                            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Kod, {New KeyEventArgs(Keys.Enter)})
                            Polozka = True
                            Return Find(Of Button)(d, "BtnOK")
                        End If
                        ' Any other modal form counts as a message; the assertion below expects
                        ' none.
                        If n = 1 Then Zpravy += 1 : d.DialogResult = DialogResult.OK
                        Return Nothing
                    End Function, Sub() ClickTool(Seznam, "Add"))
            Assert.Equal(0, Zpravy)
            Dim ID = Zasilka("Test 002 s položkou")
            Assert.Equal("ALFA-77", CStr(Value("SELECT Cizi_Kod FROM ZASILKY_DODAVATEL_Polozky WHERE ID_Zasilka=@ID AND ID_Produkt=" & Produkt, ID)))
        End Using
    End Sub

    <Fact>
    Public Sub ShipmentItem_EditedAndConfirmed_KeepsItsReasonAndSavesItsQuantity()
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_MJ_Zakladni, ID_Parent) VALUES (N'P002-A', 3, -1); SELECT SCOPE_IDENTITY()"))
        ' A shipment inserted directly with DOD-9, so the test starts from a saved row with one
        ' item.
        Dim Zasilka = CInt(Value("INSERT INTO ZASILKY_DODAVATEL (ID_Kontakt, Datum, Cislo_Dod, Valid) VALUES (" & PartnerA & ", getdate(), N'DOD-9', 1); SELECT SCOPE_IDENTITY()"))
        ' Returned without a reason (reason 6, the row a user can pick), 3 pieces.
        Dim ID = CInt(Value("INSERT INTO ZASILKY_DODAVATEL_Polozky (ID_Zasilka, ID_Produkt, Cizi_Kod, Cizi_Nazev, ID_Duvod, Mnozstvi, MJ) VALUES (" & Zasilka & ", @ID, N'ALFA-77', N'Ložisko Alfa', 6, 3, N'ks'); SELECT SCOPE_IDENTITY()", Produkt))
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
            Grd.Selected.Rows.Clear()
            Row(Grd, Zasilka).Selected = True
            Dim Polozka, Zavreno As Boolean, Zobrazeno As Object = Nothing
            Driving(Function(d, n)
                        If TypeOf d Is Add_Zasilka_Dodavatel Then
                            ' The item is opened from the shipment's items toolbar, then the shipment is closed.
                            If n = 1 Then
                                Dim Polozky = Find(Of Zasilky_Dodavatel_Polozky_Zbozi)(d, "Zasilky_Dodavatel_Polozky_Zbozi1")
                                ' The item row is selected in the shipment's own items grid before
                                ' its Edit tool is posted.
                                Row(Find(Of UltraGrid)(Polozky, "Grd"), ID).Selected = True
                                d.BeginInvoke(New Action(Sub() ClickTool(Polozky, "Edit")))
                            End If
                            ' Zavreno ensures Storno is returned once only, on the first tick
                            ' after the item dialog has closed.
                            If Polozka AndAlso Not Zavreno Then Zavreno = True : Return Find(Of Button)(d, "BtnStorno")
                        ElseIf TypeOf d Is Add_ZASILKY_DODAVATEL_Polozka AndAlso n = 1 Then
                            ' Shown on its reason's row; the quantity changed to 5, OK.
                            Dim Mnozstvi = Find(Of Ixleza.Controls.INumericEditor)(d, "nm_Bezduvodne")
                            ' The quantity is recorded only when the no-reason option is checked;
                            ' otherwise Zobrazeno stays Nothing, CInt gives 0 and the assertion
                            ' for 3 fails.
                            If Find(Of RadioButton)(d, "Opt_Bezduvodne").Checked Then Zobrazeno = Mnozstvi.Value
                            Mnozstvi.Value = 5
                            Polozka = True
                            Return Find(Of Button)(d, "BtnOK")
                        End If
                        Return Nothing
                    End Function, Sub() ClickTool(Seznam, "Edit"))
            Assert.Equal(3, CInt(Zobrazeno))
            ' Reason 6 kept and quantity 5 stored on the same item row, even though the shipment
            ' itself was closed with Storno.
            Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM ZASILKY_DODAVATEL_Polozky WHERE ID=@ID AND ID_Duvod=6 AND Mnozstvi=5", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub NewShipment_MarkedSentWithThePassword_ListsAsSent()
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim Potvrzeno, Ulozeno As Boolean
            Driving(Function(d, n)
                        If TypeOf d Is Add_Zasilka_Dodavatel Then
                            ' The lock button opens FrmZamek; the shipment's OK follows only after
                            ' the password form has been answered.
                            If n = 1 Then Vyplnit(d, PartnerB, "DOD-5", "Test 002 odeslaná") : Return Find(Of Button)(d, "BtnZamek")
                            If Potvrzeno AndAlso Not Ulozeno Then Ulozeno = True : Return Find(Of Button)(d, "BtnOK")
                        ElseIf TypeOf d Is FrmZamek Then
                            ' Any modal form that is neither the shipment dialog nor FrmZamek
                            ' falls to the next branch, taken as the password confirmation.
                            If n = 1 Then Return Find(Of Button)(d, "BtnZamk")
                        ElseIf n = 1 Then
                            ' Core's password confirmation: the user's password, OK.
                            d.Controls.OfType(Of TextBox).First.Text = "admin"
                            Potvrzeno = True
                            Return d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK")
                        End If
                        Return Nothing
                    End Function, Sub() ClickTool(Seznam, "Add"))
            Dim ID = Zasilka("Test 002 odeslaná")
            ' Signed and sent by user 1, and still valid.
            Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM ZASILKY_DODAVATEL WHERE ID=@ID AND Podepsano=1 AND Odeslano=1 AND Podepsano_IDUzivatel=1 AND Valid=1", ID)))
            Seznam.Nacist()
            Assert.Equal("ANO", CStr(Find(Of UltraGrid)(Seznam, "Grd").Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID).Cells("Odeslano_Dod").Value))
        End Using
    End Sub

    <Fact>
    Public Sub NewShipment_PrintedTwiceThenClosed_KeepsItsRowNumberAndOpenFields()
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim ID As Integer, Cisla As New List(Of String), Otevrena As Boolean, Datum, DatumZaznamu As String, Zavreno As Boolean
            Driving(Function(d, n)
                        If TypeOf d Is TiskZasilkaDodavatel Then
                            ' The print dialog of the saved shipment: its number noted, the dialog closed.
                            If n > 1 Then Return Nothing
                            ' The print dialog carries the shipment ID in its Tag, which shows
                            ' that the shipment is saved by the time it prints.
                            ID = CInt(d.Tag)
                            Cisla.Add(CStr(Value("SELECT Cislo FROM ZASILKY_DODAVATEL WHERE ID=@ID", ID)))
                            ' The dialog's CancelButton closes it without printing further.
                            Return DirectCast(d.CancelButton, Button)
                        End If
                        If TypeOf d IsNot Add_Zasilka_Dodavatel Then Return Nothing
                        If n = 1 Then Vyplnit(d, PartnerA, "DOD-6", "Test 002 tištěná") : Return Find(Of Button)(d, "BtnPrint")
                        ' After the first print the shipment dialog is read once (Datum marks it
                        ' done), then a second print is requested.
                        If Cisla.Count = 1 AndAlso Datum Is Nothing Then
                            ' Saved, not sent: the fields stay open and the date is the creation date.
                            Otevrena = Find(Of Control)(d, "TxtCisloDodavatele").Enabled
                            Datum = Find(Of Control)(d, "LblDatum").Text
                            DatumZaznamu = Trim(Value("SELECT Datum FROM ZASILKY_DODAVATEL WHERE ID=@ID", ID) & "")
                            Return Find(Of Button)(d, "BtnPrint")
                        End If
                        ' After the second print has noted its number, Storno is returned a single
                        ' time.
                        If Cisla.Count = 2 AndAlso Not Zavreno Then Zavreno = True : Return Find(Of Button)(d, "BtnStorno")
                        Return Nothing
                    End Function, Sub() ClickTool(Seznam, "Add"))
            Assert.True(Otevrena)
            Assert.Equal(DatumZaznamu, Datum)
            ' One number for both prints, and the printed shipment stays after Zavřít.
            Assert.Equal(Cisla(0), Cisla(1))
            ' Storno after printing leaves the saved shipment valid rather than removing it.
            Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM ZASILKY_DODAVATEL WHERE ID=@ID AND Valid=1", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClick_OpensTheShipmentUnderThePointer()
        Dim Vybrana = CInt(Value("INSERT INTO ZASILKY_DODAVATEL (ID_Kontakt, Datum, Cislo_Dod, Valid) VALUES (" & PartnerA & ", getdate(), N'DOD-7', 1); SELECT SCOPE_IDENTITY()"))
        Dim Jina = CInt(Value("INSERT INTO ZASILKY_DODAVATEL (ID_Kontakt, Datum, Cislo_Dod, Valid) VALUES (" & PartnerB & ", getdate(), N'DOD-8', 1); SELECT SCOPE_IDENTITY()"))
        Using F As New Seznam_Zasilky_Udodavatele
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Zasilky_Dodavatel)(F, "Zasilky_Dodavatel1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
            Grd.Selected.Rows.Clear()
            Row(Grd, Vybrana).Selected = True
            ' The pointer on a cell of the other row; a cell click here selects no row.
            Dim Tabulka As DataGridView = Grd
            ' The other row is scrolled to the top, so its cell rectangle below lies within the
            ' visible area.
            Tabulka.FirstDisplayedScrollingRowIndex = Row(Grd, Jina).Index
            Dim Sloupec = Tabulka.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible AndAlso c.DataPropertyName = "Cislo_Dod")
            Dim Bunka = Tabulka.GetCellDisplayRectangle(Sloupec.Index, Row(Grd, Jina).Index, False)
            ' A pointer move 2 pixels inside the other row's Cislo_Dod cell. No click is sent, so
            ' the selection stays on Vybrana.
            GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grd, {New MouseEventArgs(MouseButtons.None, 0, Bunka.X + 2, Bunka.Y + 2, 0)})
            Dim Otevrena As String = Nothing
            Driving(Function(d, n)
                        If n > 1 OrElse TypeOf d IsNot Add_Zasilka_Dodavatel Then Return Nothing
                        Otevrena = Find(Of Control)(d, "TxtCisloDodavatele").Text
                        Return Find(Of Button)(d, "BtnStorno")
                    End Function, Sub() GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grd, {EventArgs.Empty}))
            ' The dialog opened on DOD-8, the row under the pointer, not on DOD-7, the selected
            ' one.
            Assert.Equal("DOD-8", Otevrena)
        End Using
    End Sub
End Class
