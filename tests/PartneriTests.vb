' Partner module windows are driven here as a user would drive them: shown directly or through the
' main window's RunModule, found by control name, with toolbar tools clicked through OnToolClick
' by reflection. Modal windows are met by timer helpers (Dialogs, Answering, Okna, Znovu) whose
' ticks run on the UI thread while the action under test is blocked. Data goes in and is checked
' through plain SQL, and every row is named with Test 046 or coded T046C, so Dispose can delete
' dependent rows before the partners themselves. Each test builds its own partners.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Partneri

''' <summary>
''' 046 Partneri's jobs through its own screens on the SQL Server stand-in: the partner list
''' (KONTAKTY_SEZNAM_ALL) with the card it opens for a new partner, an edit and delete; the partner
''' card's contacts, addresses and bank accounts, its order settings (Objednávky, with the order
''' profiles) and its settings windows (transport, supplier, e-shop, invoicing, EDI, prices and
''' individual prices); the licences (KONTAKTY_LICENCE), bonus points
''' (PREHLED_BONUSY), CRM meetings (KONTAKTY_CRM), supplier priority (SKLAD_PRIORITA_DODAV) and the
''' contact import (tool ImportKontakty).
''' </summary>
<Collection("Start")>
Public Class PartneriTests
    Implements IDisposable

    ' User setting: forms open inside the main window (020's MainForm shows them as its children).
    Private Const SetInsideMainWindow As Integer = 30000010

    ''' <summary>
    ''' Captured when the instance is built, before the constructor switches to Czech, so Dispose
    ''' restores the run's language.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The partner holder must be set before any test opens a card through Partner.GetNew.
        Core.NETCore.Partneri.Partner.SetNew(PCLInterface_Partneri.GetNew)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' The row is deleted before it is inserted, so user 1 ends up with exactly one value for
        ' the setting, even when an earlier run left one behind.
        Value("DELETE FROM GLOBAL_Setting_User WHERE SET_ID=" & SetInsideMainWindow & " AND SET_IDUser=1; INSERT INTO GLOBAL_Setting_User (SET_ID, SET_IDUser, SET_VALUE) VALUES (" & SetInsideMainWindow & ", 1, '1')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Value("DELETE FROM GLOBAL_Setting_User WHERE SET_ID=" & SetInsideMainWindow & " AND SET_IDUser=1")
        ' Appended to a table's partner column, this subquery limits a delete to the partners
        ' these tests made.
        Const Ours = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 046%')"
        ' Licence lines refer to licence tasks, so they are removed through those tasks before
        ' GLOBAL_Tasks itself is cleared in the list below.
        Value("DELETE FROM GLOBAL_Tasks_Licences WHERE ID_Licence IN (SELECT ID FROM GLOBAL_Tasks WHERE LIC_IDPartner" & Ours & ")")
        ' Profile settings are stored under IDPartner equal to the profile's ID negated. Selecting
        ' -ID therefore matches them, for example profile 7 under IDPartner -7.
        Const Profily = " IN (SELECT -ID FROM SYSTEM_Kontakty_Settings_Profiles WHERE ProfileName LIKE N'Test 046%')"
        Value("DELETE FROM SYSTEM_Kontakty_Settings WHERE IDPartner" & Profily & "; DELETE FROM SYSTEM_Kontakty_SettingsOrder WHERE IDPartner" & Profily)
        Value("DELETE FROM SYSTEM_Kontakty_Settings_Profiles WHERE ProfileName LIKE N'Test 046%'")
        ' Items, VAT rows and custom info of the test partners' documents go first; the documents
        ' themselves are the first entry of the next list.
        For Each t In {"DOKLADY_Polozky", "DOKLADY_DPH", "DOKLADY_CustomInfo"}
            Value("DELETE FROM " & t & " WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt" & Ours & ")")
        Next
        ' Each entry is a table and its partner column up to WHERE; Ours completes it into a full
        ' condition.
        For Each t In {"DOKLADY WHERE ID_Kontakt", "SYSTEM_Kontakty_SeznamKontaktu WHERE KontaktID", "SYSTEM_Kontakty_CislaUctu WHERE KontaktID", "SYSTEM_Kontakty_Settings WHERE IDPartner", "SYSTEM_Kontakty_SettingsOrder WHERE IDPartner", "GLOBAL_Tasks WHERE LIC_IDPartner",
                       "SYSTEM_Kontakty_BonusPoints WHERE ID_Partner", "SYSTEM_Kontakty_BonusPointsUsing WHERE ID_Partner", "SYSTEM_Kontakty_CRM_Session WHERE IDKontakt", "SYSTEM_Kontakty_Indivceny WHERE ID_Kontakt", "SYSTEM_Kontakty_EDISettings WHERE IDPartner",
                       "GLOBAL_CHL_SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik", "SYSTEM_Kontakty_Slevy WHERE ID_Dodavatel"}
            Value("DELETE FROM " & t & Ours)
        Next
        Value("DELETE FROM a_Ciselnik WHERE Val_1 LIKE N'Test 046%'")
        Value("DELETE FROM SYSTEM_KONTAKTY_Slozky WHERE Nazev LIKE N'Test 046%'")
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi='T046C')")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi='T046C'")
        Value("DELETE FROM SKLAD_CIS_Sortimenty WHERE Nazev LIKE N'Test 046%'; DELETE FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev LIKE N'Test 046%'")
        ' Rows whose ID_Centraly points at a test partner are branches, so they are deleted with
        ' their headquarters whatever their own name is.
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 046%' OR ID_Centraly IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 046%')")
        ' Windows from the partner assembly that a test left open are disposed. Later tests find
        ' their window with OpenForms(...).Last, so a leftover one could be picked instead. The
        ' list is copied first, because disposing changes OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(frmPartneri).Assembly).ToList
            f.Dispose()
        Next
    End Sub

    Private Shared Function Sql(Text As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection, cm As New Data.SqlClient.SqlCommand(Text, cn)
            For i = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@P" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A partner as its card makes it, with no supplier priority set.</summary>
    Private Shared Function NewPartner(Nazev As String, Optional Dodavatel As Integer = 0) As Integer
        ' Dodavatel is written into JeDodavatel as it is, so 1 makes a supplier. Every partner is
        ' a customer and a headquarters, and gets the country that Core reports.
        Return CInt(Sql("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Stat, Je_Provozovna, JeOdberatel, JeDodavatel) VALUES (@P0, @P1, 0, 1, @P2); SELECT SCOPE_IDENTITY()",
                            Nazev, Core.NETCore.WorldRegions.Country.CountryID, Dodavatel))
    End Function

    Private Shared Function Toolbar(Owner As Object, Name As String) As Ixleza.Controls.IToolbar
        ' The toolbar is read from a property of that name, public or not, because the forms keep
        ' their toolbars as non-public members.
        Return DirectCast(Owner.GetType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), Ixleza.Controls.IToolbar)
    End Function

    Private Shared Function Rows(Grid As UltraGrid, Column As String, Value As Object) As List(Of UltraGridRow)
        ' Both sides are compared as text, and an empty cell becomes "" through & "". An integer
        ' ID therefore matches a cell holding it, for example 42 against "42".
        Return Grid.Rows.Cast(Of UltraGridRow).Where(Function(r) Equals(CStr(r.Cells(Column).Value & ""), CStr(Value))).ToList
    End Function

    ''' <summary>
    ''' Runs Action; each modal window that opens meanwhile is handed once to Handle, once it is ready
    ''' (Pripraven); windows still open after two minutes are cancelled and the test fails.
    ''' </summary>
    Private Shared Sub Dialogs(Action As Action, Handle As Action(Of Form))
        ' Each window handed to Handle is stored with the time it was handed; that time starts its
        ' five second grace.
        Dim Seen As New Dictionary(Of Form, Date)
        Dim Till = Now.AddMinutes(2), Late = False
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' The last visible modal window in OpenForms is taken, so a
                                      ' message box raised over a dialog is met before the dialog.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f Is Nothing Then Return
                                      If Prosle(Till) Then Late = True : Return
                                      If Not Pripraven(f) Then Return
                                      If Not Seen.ContainsKey(f) Then
                                          Seen(f) = Now
                                          ' Handle is posted with BeginInvoke rather than called
                                          ' inside Tick, so it runs as a message on the window and
                                          ' may open further modal windows, which later ticks pick
                                          ' up.
                                          f.BeginInvoke(New MethodInvoker(Sub() Handle(f)))
                                      ElseIf Now > Seen(f).AddSeconds(5) Then
                                          ' A window that stays open (its check refused the input) is cancelled.
                                          f.DialogResult = DialogResult.Abort
                                      End If
                                  End Sub
            ' Action blocks while its modal windows are open; the timer's ticks are what answer
            ' them in the meantime.
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.False(Late, "Windows still open after 2 minutes")
    End Sub

    ''' <summary>Pumps messages until the grid shows a row whose Column holds Value (an async load).</summary>
    Private Shared Function WaitRow(Grid As UltraGrid, Column As String, Value As Object) As UltraGridRow
        ' The wait is capped at 10 seconds, with a message pump and a 50 ms sleep in each pass. It
        ' returns Nothing after that, which the callers dereference at once, so a load that never
        ' comes fails the test.
        Dim Till = Now.AddSeconds(10)
        Do While Now < Till
            Application.DoEvents()
            ' Cells are read by column key only once the first band has that column, because the
            ' grid may still be waiting for its data when the wait starts.
            If Grid.DisplayLayout.Bands.Count > 0 AndAlso Grid.DisplayLayout.Bands(0).Columns.Exists(Column) Then
                Dim r = Rows(Grid, Column, Value)
                If r.Count > 0 Then Return r(0)
            End If
            Threading.Thread.Sleep(50)
        Loop
        Return Nothing
    End Function

    Private Shared Sub ClickTool(Bar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, Key As String)
        ' OnToolClick is protected on UltraToolbarsManager, so it is called by reflection with the
        ' tool that has this key, as a click on it would raise. DoEvents then lets the work that
        ' the handler posted run.
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Answers the next message box with Answer while Action runs.</summary>
    Private Shared Sub Answering(Answer As DialogResult, Action As Action)
        ' Every tick sets DialogResult on the top visible modal window, which closes a modal
        ' window. So every modal window shown while Action runs gets Answer, not only the first.
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f IsNot Nothing Then f.DialogResult = Answer
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>The partner card that the list opened: name and DIČ typed, saved with OK.</summary>
    Private Shared Sub FillAndSaveCard(Nazev As String)
        ' The card that the list's Add or Edit has just opened is the last Karta_Sidlo in
        ' OpenForms.
        Dim Karta = Application.OpenForms.OfType(Of Karta_Sidlo).Last
        Find(Of Control)(Karta, "txtNazev").Text = Nazev
        Find(Of Control)(Karta, "TxtDIC_1").Text = "CZ04604604"
        ' The result is set before Close, so the card closes on its OK path and saves, rather than
        ' being cancelled.
        Karta.DialogResult = DialogResult.OK
        Karta.Close()
        Application.DoEvents()
    End Sub

    Private Shared Function Row(F As frmPartneri, Nazev As String) As UltraGridRow
        ' Names are trimmed before they are compared, and an empty cell counts as "".
        Return F.Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CStr(r.Cells("Nazev_Firmy").Value & "").Trim = Nazev)
    End Function

    <Fact>
    Public Sub SeznamAll_PartnerAddedFoundAndDeleted()
        ' Body runs inside Answering, so every question raised while it adds and edits the partner
        ' is answered Yes.
        Answering(DialogResult.Yes, AddressOf Body)
    End Sub
    Public Sub Body()
        Using F As New frmPartneri
            F.Show()
            Application.DoEvents()
            ' The list's toolbar is a non-public property, read by reflection as the Toolbar
            ' helper does.
            Dim Bar = DirectCast(GetType(frmPartneri).GetProperty("IToolbar1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), Ixleza.Controls.IToolbar)

            ClickTool(Bar, "Add")
            FillAndSaveCard("Test 046 Nový")
            ' Refresh reloads the list, so the new partner's row can be found by its name.
            ClickTool(Bar, "Refresh")
            Dim R = Row(F, "Test 046 Nový")
            Assert.NotNull(R)
            ' The ID is kept so that the database can be checked after the name changes.
            Dim ID = CInt(R.Cells("ID").Value)

            ' Edit from the list: the card opened for the selected row saves the changed name.
            F.Grd.Selected.Rows.Clear()
            R.Selected = True
            ClickTool(Bar, "Edit")
            FillAndSaveCard("Test 046 Změněný")
            Assert.Equal("Test 046 Změněný", Value("SELECT NazevFirmy FROM SYSTEM_Kontakty WHERE ID=@ID", ID))

            ClickTool(Bar, "Refresh")
            F.Grd.Selected.Rows.Clear()
            Row(F, "Test 046 Změněný").Selected = True
            ' Answering is started again around Delete, so its confirmation is answered Yes.
            Answering(DialogResult.Yes, Sub() ClickTool(Bar, "Delete"))
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM SYSTEM_Kontakty WHERE ID=@ID", ID)))
            ' After the delete the list must no longer show the row, and the database must no
            ' longer hold it.
            Assert.Null(Row(F, "Test 046 Změněný"))
        End Using
    End Sub

    <Fact>
    Public Sub SeznamAll_NewCardClosedWithStornoLeavesNoPartnerAndAsksNothing()
        ' The highest partner ID before the test. Any partner that the cancelled card saved would
        ' get a higher ID, which the final count would see.
        Dim Posledni = CInt(Value("SELECT isnull(max(ID), 0) FROM SYSTEM_Kontakty"))
        Dim Otazky As New List(Of String)
        Using F As New frmPartneri
            F.Show()
            Application.DoEvents()
            ClickTool(Toolbar(F, "IToolbar1"), "Add")
            Dim Karta = Application.OpenForms.OfType(Of Karta_Sidlo).Last
            ' Every window that appears while the card is cancelled is recorded and answered No;
            ' the test expects there are none.
            Dialogs(Sub() Klik(Find(Of Control)(Karta, "btnCancel")),
                    Sub(d)
                        Otazky.Add(d.Text)
                        d.DialogResult = DialogResult.No
                    End Sub)
        End Using
        Assert.Empty(Otazky)
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty WHERE ID > @ID", Posledni)))
    End Sub

    ''' <summary>
    ''' The partner list control (ctlPartneri) sets the owner of the selected partner (SetVlastnik)
    ''' for a user who is no supervisor but holds the right to change owners (345), as the partner
    ''' list window does.
    ''' </summary>
    <Fact>
    Public Sub SeznamPartneru_OwnerSetByAUserWithTheOwnerRight()
        ' The user is created with right 345 granted, so it holds the owner right without being an
        ' administrator.
        Dim P = NewPartner("Test 046 Vlastník")
        Dim Uzivatel = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Obchodník', N'Čtyřicetšest', 1); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO UZIVATELE_Opravneni_Pristupy (ID_Uzivatel, ID_Opravneni, Authorized) VALUES (@ID, 345, 1)", Uzivatel)
        ' The session runs as that user; the False argument is the one that is True for the
        ' administrator in the constructor.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(Uzivatel, 0, -1, "Obchodník", "", False, "", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Try
            Using F As New Ixleza.Controls.IForm, C As New ctlPartneri With {.Dock = DockStyle.Fill}
                F.Controls.Add(C)
                F.Show()
                ' The list loads asynchronously; WaitRow pumps messages until the partner's row
                ' appears, and only then is it selected.
                C.Nacist()
                C.Grd.Selected.Rows.Clear()
                WaitRow(C.Grd, "ID", P).Selected = True
                Dialogs(Sub() ClickTool(Toolbar(C, "IToolbar1"), "SetVlastnik"),
                        Sub(d)
                            Dim Seznam = d.Controls.OfType(Of ListBox).SingleOrDefault
                            ' If the owner dialog shows a list box, the user with key 1 is chosen;
                            ' OK is pressed either way.
                            If Seznam IsNot Nothing Then Seznam.SelectedItem = Seznam.Items.Cast(Of KeyValuePair(Of Integer, String)).Single(Function(i) i.Key = 1)
                            d.DialogResult = DialogResult.OK
                        End Sub)
            End Using
            ' & "" turns a NULL owner into "", so a missing owner fails as a text mismatch rather
            ' than as a conversion error.
            Assert.Equal("1", Value("SELECT ID_Vlastnik FROM SYSTEM_Kontakty WHERE ID=@ID", P) & "")
        Finally
            ' The user and its rights are removed even when an assertion above fails, because
            ' Dispose does not match them by name.
            Value("DELETE FROM UZIVATELE_Opravneni_Pristupy WHERE ID_Uzivatel=@ID; DELETE FROM UZIVATELE WHERE ID=@ID", Uzivatel)
        End Try
    End Sub

    <Fact>
    Public Sub KartaPartnera_ContactAddressAndBankAccountAddedOnIt()
        Dim P = NewPartner("Test 046 Karta")
        ' A contact type item named for this test, so that the contact dialog's type combo can
        ' pick it by the ID returned here.
        Dim Email = CInt(Sql("INSERT INTO a_Ciselnik (CiselnikID, Val_1) VALUES (31, N'Test 046 E-mail'); SELECT SCOPE_IDENTITY()"))
        Dim Shown As New List(Of String)
        ' The card is opened through the partner holder that the constructor set, and taken as the
        ' last Karta_Sidlo in OpenForms.
        Core.NETCore.Partneri.Partner.GetNew.Open(P, "test")
        Dim Karta = Application.OpenForms.OfType(Of Karta_Sidlo).Last
        ' All three adds run inside one Dialogs call, so the Select below handles each add dialog
        ' by its type name as it appears.
        Dialogs(Sub()
                    ClickTool(Toolbar(Find(Of AX_Kontakty_Telefony)(Karta, "AX_Kontakty_Telefony1"), "UltraToolbarsManager1"), "Add")
                    ' The branches' and the bank accounts' tabs load their lists when they are selected.
                    Dim Tabs = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(Karta, "tbMain")
                    Tabs.SelectedTab = Tabs.Tabs("Provozovny")
                    ClickTool(Toolbar(Find(Of ctlProvozovny)(Karta, "AX_Provozovny1"), "UltraToolbarsManager1"), "Add")
                    Tabs.SelectedTab = Tabs.Tabs("Obchodni")
                    ClickTool(Toolbar(Find(Of BankovniUcty)(Karta, "AX_Kontakty_BankUcty1"), "UltraToolbarsManager1"), "Add")
                End Sub,
                Sub(d)
                    ' The dialogs are told apart by type name. A window of any other type is taken
                    ' as a message, recorded in Shown and closed without saving.
                    Select Case d.GetType.Name
                        Case "Add_Kontakt"
                            Dim Typ = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(d, "cboTypZakladni")
                            ' The index of the item whose value is the new contact type's ID; the
                            ' contact then becomes an e-mail entry with the text typed below.
                            Typ.SelectedIndex = Typ.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) Val(i.DataValue & "") = Email)
                            Find(Of Control)(d, "cboKontakt").Text = "obchod@karta046.cz"
                        Case "Karta_Provoz"
                            Find(Of Control)(d, "TxtNazevFirmy").Text = "Test 046 Karta sklad"
                            Find(Of Control)(d, "txtMesto").Text = "Jihlava"
                        Case "BankovniUcty_edit"
                            Find(Of Control)(d, "TxtUcet").Text = "2000145399"
                            Find(Of Control)(d, "TxtKodBanky").Text = "0800"
                        Case Else
                            ' The message text is read from a private field if the window has one;
                            ' ?. leaves it empty otherwise.
                            Shown.Add(d.Text & ": " & CStr(d.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(d)))
                            d.Close()
                            Return
                    End Select
                    ' The bank account dialog names its button BtnOk, the others BtnOK.
                    Find(Of Button)(d, If(d.GetType.Name = "BankovniUcty_edit", "BtnOk", "BtnOK")).PerformClick()
                End Sub)
        Karta.Close()
        Assert.Empty(Shown)
        ' Each add is checked in its own table: the contact by partner and type, the branch by its
        ' headquarters, and the account by its number.
        Assert.Equal("obchod@karta046.cz", Sql("SELECT ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WHERE KontaktID=@P0 AND TypKontaktuID=@P1", P, Email))
        Assert.Equal("Jihlava", Sql("SELECT Mesto FROM SYSTEM_Kontakty WHERE ID_Centraly=@P0 AND Je_Provozovna=1 AND NazevFirmy=N'Test 046 Karta sklad'", P))
        Assert.Equal("0800", Sql("SELECT CisloUctu_KodBanky FROM SYSTEM_Kontakty_CislaUctu WHERE KontaktID=@P0 AND CisloUctu_Text=N'2000145399'", P))
    End Sub

    ''' <summary>The card of partner P, opened from KONTAKTY_SEZNAM_ALL of the main window with the partner's row edited.</summary>
    Private Shared Function KartaZeSeznamu(P As Integer) As Karta_Sidlo
        ' The list is opened in the main window as its menu opens it; the newest frmPartneri is
        ' the one just opened.
        MainWindow.RunModule("KONTAKTY_SEZNAM_ALL")
        Dim F = Application.OpenForms.OfType(Of frmPartneri).Last
        F.Grd.Selected.Rows.Clear()
        ' Single fails the test if the partner is missing from the list or listed twice.
        Rows(F.Grd, "ID", P).Single.Selected = True
        ClickTool(Toolbar(F, "IToolbar1"), "Edit")
        Return Application.OpenForms.OfType(Of Karta_Sidlo).Last
    End Function

    ''' <summary>
    ''' Opens the card's order settings (button Objednávky, frmNastaveniObjednavek) with error boxes
    ''' shown; Krok acts on it and on the windows it opens. Returns the texts of the message boxes.
    ''' </summary>
    Private Shared Function Objednavky(Karta As Karta_Sidlo, Krok As Action(Of Form)) As List(Of String)
        ' The button's click is the opening action; message boxes and the window's own handling go
        ' through Okna.
        Return Okna(Sub() Klik(Find(Of Control)(Karta, "btnObjednavky")), Krok)
    End Function

    ''' <summary>Runs Otevrit with error boxes shown; Krok acts on the other modal windows. Returns the texts of the message boxes.</summary>
    Private Shared Function Okna(Otevrit As Action, Krok As Action(Of Form)) As List(Of String)
        Dim Zpravy As New List(Of String)
        ' The error handler is switched on to show its errors as windows, so they can be counted.
        ' The Finally switches it back off even when a step throws.
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Dialogs(Otevrit,
                    Sub(d)
                        ' Message boxes are recognised by type name; their text is read from a
                        ' private field before they are closed.
                        If d.GetType.Name = "MessageBoxForm" Then
                            Zpravy.Add(CStr(d.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)))
                            d.Close()
                        Else
                            Krok(d)
                        End If
                    End Sub)
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
        End Try
        Return Zpravy
    End Function

    ''' <summary>
    ''' Opens a window of type T of the card by Otevrit (a tool or a button) twice, with error boxes
    ''' shown: Nastavit sets values and the button OK saves them, then Cist reads what the window shows
    ''' and it is closed. A window that the card shows modeless is acted on once it stands. Returns the
    ''' texts of the message boxes.
    ''' </summary>
    Private Shared Function Znovu(Of T As Form)(Otevrit As Action, Nastavit As Action(Of T), OK As String, Cist As Action(Of T)) As List(Of String)
        ' Two passes with the same opening action: the first sets values and presses OK, the
        ' second reads what the window shows and closes it. The message boxes of both passes are
        ' gathered.
        Dim Zpravy As New List(Of String)
        For Each Krok As Action(Of T) In {Sub(f As T)
                                              Nastavit(f)
                                              Klik(Find(Of Control)(f, OK))
                                          End Sub,
                                          Sub(f As T)
                                              Cist(f)
                                              f.Close()
                                          End Sub}
            Zpravy.AddRange(Okna(Sub()
                                     Otevrit()
                                     ' A window the card shows modeless is open once the opening
                                     ' action returns, so it is handled here. A modal one is
                                     ' handled by the Dialogs callback below, and is gone by the
                                     ' time the action returns.
                                     Dim Okno = Application.OpenForms.OfType(Of T).LastOrDefault(Function(x) Not x.Modal)
                                     If Okno IsNot Nothing Then Krok(Okno)
                                 End Sub,
                                 Sub(d) If TypeOf d Is T Then Krok(CType(d, T))))
        Next
        Return Zpravy
    End Function

    ''' <summary>A customer and supplier made through the list's Add (its card saved with both ticked), its card opened from the list.</summary>
    Private Shared Function NovaKarta(Nazev As String) As Karta_Sidlo
        ' The card is saved as both customer and supplier, the list is refreshed, and the card is
        ' opened again from the list by the ID found under its name, so later windows work on a
        ' stored partner.
        MainWindow.RunModule("KONTAKTY_SEZNAM_ALL")
        Dim Bar = Toolbar(Application.OpenForms.OfType(Of frmPartneri).Last, "IToolbar1")
        ClickTool(Bar, "Add")
        Dim Karta = Application.OpenForms.OfType(Of Karta_Sidlo).Last
        Find(Of Ixleza.Controls.IStandardCheckBox)(Karta, "ChkJeOdberatel").Checked = True
        Find(Of Ixleza.Controls.IStandardCheckBox)(Karta, "ChkJeDodavatel").Checked = True
        FillAndSaveCard(Nazev)
        ClickTool(Bar, "Refresh")
        Return KartaZeSeznamu(CInt(Sql("SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy=@P0", Nazev)))
    End Function

    Private Shared Function Combo(f As Form, Name As String) As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Return Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, Name)
    End Function

    Private Shared Function Zaskrtnuto(f As Form, Name As String) As Ixleza.Controls.IStandardCheckBox
        Return Find(Of Ixleza.Controls.IStandardCheckBox)(f, Name)
    End Function

    ''' <summary>
    ''' The card's tools for the transport (SetOdberatel), the supplier (SetDodavatel) and the e-shop
    ''' (SetEshop) open with no error box, and what was set and saved in each is shown again.
    ''' </summary>
    <Fact>
    Public Sub KartaPartnera_TransportSupplierAndEshopToolsShowWhatWasSaved()
        Dim Karta = NovaKarta("Test 046 Nástroje")
        Dim Bar = Toolbar(Karta, "UltraToolbarsManager1")
        ' Ulozeno gets the transport values set in the first pass; Precteno gets, in order, every
        ' value read in the second pass of the three tools.
        Dim Ulozeno As New List(Of Object), Precteno As New List(Of Object)
        Assert.Empty(Znovu(Of Frm_Obchodni_Odberatel)(Sub() ClickTool(Bar, "SetOdberatel"),
                                                      Sub(f)
                                                          Zaskrtnuto(f, "ChkDopravaDen_1").Checked = True
                                                          ' The last transport item is picked, and its text is
                                                          ' stored to compare with what the window shows
                                                          ' again.
                                                          Combo(f, "CboDoprava_1").SelectedIndex = Combo(f, "CboDoprava_1").Items.Count - 1
                                                          Ulozeno.AddRange({True, Combo(f, "CboDoprava_1").Text})
                                                      End Sub, "BtnOK",
                                                      Sub(f) Precteno.AddRange({Zaskrtnuto(f, "ChkDopravaDen_1").Checked, Combo(f, "CboDoprava_1").Text})))
        Assert.Empty(Znovu(Of FrmNastaveniDodavatele)(Sub() ClickTool(Bar, "SetDodavatel"),
                                                      Sub(f) Zaskrtnuto(f, "chkTiskCiziCislo").Checked = True, "BtnOK",
                                                      Sub(f) Precteno.Add(Zaskrtnuto(f, "chkTiskCiziCislo").Checked)))
        Assert.Empty(Znovu(Of SetingEshop)(Sub() ClickTool(Bar, "SetEshop"),
                                           Sub(f)
                                               Find(Of Control)(f, "TxtEshopHeslo2").Text = "druhe046"
                                               Zaskrtnuto(f, "chkAdminMode").Checked = True
                                           End Sub, "BtnOK",
                                           Sub(f) Precteno.AddRange({Find(Of Control)(f, "TxtEshopHeslo2").Text, Zaskrtnuto(f, "chkAdminMode").Checked})))
        ' For example, Precteno holds True and the transport text, then True for the foreign
        ' number print, then druhe046 and True for the e-shop. It must equal Ulozeno followed by
        ' the three values set in the later tools.
        Assert.Equal(Ulozeno.Concat({True, "druhe046", True}), Precteno)
    End Sub

    ''' <summary>
    ''' The supplier settings' price trend (tab StatsPrices) of a supplier with no archived purchase
    ''' prices yet opens with no error box.
    ''' </summary>
    <Fact>
    Public Sub KartaPartnera_PriceTrendOfASupplierWithoutArchivedPricesShowsNoError()
        ' The partner is made a supplier, so the card offers the supplier settings; no archived
        ' purchase prices are inserted for it.
        Dim Karta = KartaZeSeznamu(NewPartner("Test 046 Vývoj cen", 1))
        ' Selecting the StatsPrices tab loads the price trend; a load error would show as a
        ' message box, which Okna counts.
        Dim Trend As Action(Of Form) = Sub(f)
                                           Dim Taby = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, "tbDefault")
                                           Taby.SelectedTab = Taby.Tabs("StatsPrices")
                                           f.Close()
                                       End Sub
        ' The settings window may open modeless (handled after the click) or modal (handled in the
        ' callback), so both paths call Trend.
        Assert.Empty(Okna(Sub()
                              ClickTool(Toolbar(Karta, "UltraToolbarsManager1"), "SetDodavatel")
                              Dim Okno = Application.OpenForms.OfType(Of FrmNastaveniDodavatele).LastOrDefault(Function(x) Not x.Modal)
                              If Okno IsNot Nothing Then Trend(Okno)
                          End Sub,
                          Sub(d) If TypeOf d Is FrmNastaveniDodavatele Then Trend(d)))
    End Sub

    ''' <summary>
    ''' The card's buttons for invoicing (btnFakturace), EDI (btnEDI) and prices (btnCeny) open with no
    ''' error box, and what was set and saved in each is shown again: the individual due period, the
    ''' use of EDI, and the price level (the base level of a new partner selected first).
    ''' </summary>
    <Fact>
    Public Sub KartaPartnera_InvoicingEdiAndPriceButtonsShowWhatWasSaved()
        Dim Karta = NovaKarta("Test 046 Tlačítka")
        Dim Precteno As New List(Of Object)
        ' The due period of 21 days is stored individually; the second pass reads the option and
        ' the number text back.
        Assert.Empty(Znovu(Of frmSetFakturace)(Sub() Klik(Find(Of Control)(Karta, "btnFakturace")),
                                               Sub(f)
                                                   Find(Of RadioButton)(f, "Opt_Splatnost_Individual").Checked = True
                                                   Find(Of NumericUpDown)(f, "TxtSplatnost").Value = 21
                                               End Sub, "btnAccept",
                                               Sub(f) Precteno.AddRange({Find(Of RadioButton)(f, "Opt_Splatnost_Individual").Checked, Find(Of NumericUpDown)(f, "TxtSplatnost").Text})))
        Assert.Empty(Znovu(Of frmEDIConfig)(Sub() Klik(Find(Of Control)(Karta, "btnEDI")),
                                            Sub(f) Zaskrtnuto(f, "chkUseEDI").Checked = True, "btnAccept",
                                            Sub(f) Precteno.Add(Zaskrtnuto(f, "chkUseEDI").Checked)))
        Assert.Empty(Znovu(Of frmSlevy)(Sub() Klik(Find(Of Control)(Karta, "btnCeny")),
                                        Sub(f)
                                            ' The price level is read before it is changed, so the
                                            ' first value shows what a new partner starts with.
                                            Precteno.Add(Combo(f, "CboCenovaSkupina").Text)
                                            Dim Hladina = Combo(f, "CboCenovaSkupina")
                                            Hladina.SelectedIndex = Hladina.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = "Velkoobchod")
                                        End Sub, "BtnOK",
                                        Sub(f) Precteno.Add(Combo(f, "CboCenovaSkupina").Text)))
        ' The order is: individual due True, due "21", EDI True, starting price level
        ' "<základní>", and the saved level "Velkoobchod".
        Assert.Equal(New Object() {True, "21", True, "<základní>", "Velkoobchod"}, Precteno)
    End Sub

    ''' <summary>
    ''' The card's EDI settings (btnEDI) for a GALLENEX supplier: its on-line configuration
    ''' (btnEDIConfigOther, Core's ShowConfig) takes the login and password for a centre, and the
    ''' service settings of that centre (OnlineWSConfiguration) hold them.
    ''' </summary>
    <Fact>
    Public Sub KartaPartnera_OnlineServiceConfiguredForACentre()
        Dim Karta = NovaKarta("Test 046 On-line")
        ' The last branch that Core lists; the login is stored for this branch, and the check
        ' below reads it back for the same branch.
        Dim Stredisko = Core.NETCore.Strediska.UI.BranchList.Last
        Assert.Empty(Okna(Sub() Klik(Find(Of Control)(Karta, "btnEDI")),
                          Sub(f)
                              If TypeOf f Is frmEDIConfig Then
                                  Zaskrtnuto(f, "chkUseEDI").Checked = True
                                  Combo(f, "cboEdiWSType").Value = Core.NETCore.EDI.EDIOnline.EdiWSTypes.gallenex
                                  ' The service's own configuration opens as a modal window, which
                                  ' the same Dialogs timer passes to the branch below. The EDI
                                  ' window is then closed without being accepted.
                                  Klik(Find(Of Control)(f, "btnEDIConfigOther"))
                                  f.Close()
                                  Return
                              End If
                              Combo(f, "CboStredisko").Value = Stredisko
                              Find(Of Control)(f, "GallenexLogin").Text = "zak046"
                              Find(Of Control)(f, "GallenexPassword").Text = "heslo046"
                              Klik(Find(Of Control)(f, "BtnOK"))
                          End Sub))
        Dim Nastaveni As New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineConfiguration
        ' The stored XML of the partner's service configuration for that branch is loaded, and the
        ' two values typed in the dialog are read from it.
        Nastaveni.LoadFromXML(Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(CInt(Sql("SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy=N'Test 046 On-line'")), Stredisko))
        Assert.Equal({"zak046", "heslo046"}, {Nastaveni.Value("GallenexLogin"), Nastaveni.Value("GallenexPassword")})
    End Sub

    ''' <summary>An individual price added on the card's prices (btnCeny, tab Ceník: Add_IndivCena) is listed among the partner's individual prices.</summary>
    <Fact>
    Public Sub KartaPartnera_IndividualPriceAddedIsListed()
        Dim Karta = NovaKarta("Test 046 Ceník")
        ' A group and its level-2 product share the code T046C, so the group search by code in the
        ' price dialog finds them.
        Dim Skupina = CInt(Sql("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T046C', 1); SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Sql("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level) VALUES ('T046C', @P0, 2); SELECT SCOPE_IDENTITY()", Skupina))
        Dim Ceny As frmSlevy = Nothing
        Dim Chyby As New List(Of String)
        Chyby.AddRange(Okna(Sub()
                              Klik(Find(Of Control)(Karta, "btnCeny"))
                              ' The prices window is taken as the last frmSlevy right after the
                              ' click, and kept for the check after Okna returns.
                              Ceny = Application.OpenForms.OfType(Of frmSlevy).Last
                              Dim Taby = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(Ceny, "tbNastaveniCen")
                              Taby.SelectedTab = Taby.Tabs("cenik")
                              ClickTool(Toolbar(Find(Of Kontakty_IndivCeny)(Ceny, "Kontakty_IndivCeny1"), "UltraToolbarsManager1"), "Add")
                          End Sub,
                          Sub(d)
                              Dim Vyber = Find(Of Core.ctlProductGroup)(d, "CtlProductGroup1")
                              ' The group is found by its code before the price is typed and the
                              ' dialog is confirmed.
                              Vyber.GroupCode = "T046C"
                              Vyber.Hledat()
                              Find(Of Ixleza.Controls.INumericEditor)(d, "nm_Cena").Value = 150
                              Try
                                  Klik(Find(Of Control)(d, "BtnOK"))
                              Catch ex As TargetInvocationException
                                  ' A save that throws leaves the window open.
                                  Chyby.Add(ex.InnerException.Message)
                                  d.Dispose()
                              End Try
                          End Sub))
        Assert.Empty(Chyby)
        ' Single requires exactly one individual price row for the product, and its price must be
        ' the 150 typed in the dialog.
        Dim R = Rows(Find(Of Core.IxleZaGrid)(Find(Of Kontakty_IndivCeny)(Ceny, "Kontakty_IndivCeny1"), "Grd"), "ID_Produkt", Produkt).Single
        Assert.Equal(150, CDbl(R.Cells("Cena").Value))
        Ceny.Close()
    End Sub

    <Fact>
    Public Sub KartaPartnera_IndividualOrderSettingsSavedShownAgainAndRead()
        Dim P = NewPartner("Test 046 Objednávky")
        Dim Karta = KartaZeSeznamu(P)
        ' The first opening sets the individual order settings with basic orders allowed and
        ' accepts them; the second opening only reads them.
        Assert.Empty(Objednavky(Karta, Sub(d)
                                           Find(Of RadioButton)(d, "OptCustom").Checked = True
                                           Find(Of Ixleza.Controls.IStandardCheckBox)(d, "chkBezne").Checked = True
                                           Klik(Find(Of Control)(d, "btnAccept"))
                                       End Sub))
        Dim Znovu As Boolean() = Nothing
        Assert.Empty(Objednavky(Karta, Sub(d)
                                           Znovu = {Find(Of RadioButton)(d, "OptCustom").Checked, Find(Of Ixleza.Controls.IStandardCheckBox)(d, "chkBezne").Checked}
                                           d.Close()
                                       End Sub))
        Assert.Equal({True, True}, Znovu)
        ' Two rules whose sort indexes have different digit counts run in numeric order.
        Sql("INSERT INTO SYSTEM_Kontakty_SettingsOrder (IDPartner, ActiveRule, IDOrderType, IDSklad, IDStredisko, SortIndex, IDWhsOption, ValidMo, ValidTu, ValidWe, ValidTh, ValidFr, ValidSa, ValidSu) VALUES (@P0, 1, 0, 1, 1, 10, 0, 1, 1, 1, 1, 1, 1, 1), (@P0, 1, 0, 1, 1, 2, 0, 1, 1, 1, 1, 1, 1, 1)", P)
        Dim Konfigurace As New Core.Shared.Objednavky.CustomOrderConfiguration(P)
        Assert.True(Konfigurace.CustomOrder)
        Assert.True(Konfigurace.CustomOrder_BasicAllow)
        Assert.Equal({2, 10}, Konfigurace.CustomOrder_BasicConfiguration.Values.Select(Function(r) r.SortIndex))
        ' A rule without a warehouse cannot be loaded: the caller gets the error, not a half-loaded configuration.
        Sql("INSERT INTO SYSTEM_Kontakty_SettingsOrder (IDPartner, ActiveRule, IDOrderType, IDStredisko, SortIndex, IDWhsOption, ValidMo, ValidTu, ValidWe, ValidTh, ValidFr, ValidSa, ValidSu) VALUES (@P0, 1, 1, 1, 3, 0, 1, 1, 1, 1, 1, 1, 1)", P)
        Assert.ThrowsAny(Of Exception)(Function() New Core.Shared.Objednavky.CustomOrderConfiguration(P))
    End Sub

    <Fact>
    Public Sub KartaPartnera_ProfileSavedWithBasicOrdersIsWhatThePartnerOnItGets()
        Dim P = NewPartner("Test 046 Profilový")
        Dim Karta = KartaZeSeznamu(P)
        Assert.Empty(Objednavky(Karta, Sub(d)
                                           Select Case d.GetType.Name
                                               Case "frmNastaveniObjednavek"
                                                   Dim Profil = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(d, "cboProfil")
                                                   ' The button opens the profile manager, where the
                                                   ' branch below adds the test profile, so the profile
                                                   ' exists before its ID is read here.
                                                   Profil.OnEditorButtonClick(Profil.ButtonsRight("Profily"))
                                                   Dim ID = CInt(Sql("SELECT ID FROM SYSTEM_Kontakty_Settings_Profiles WHERE ProfileName=N'Test 046 Profil'"))
                                                   ' The partner is switched to that profile, and the
                                                   ' profile is picked in the combo by its stored ID
                                                   ' before accepting.
                                                   Find(Of RadioButton)(d, "optProfile").Checked = True
                                                   Profil.SelectedIndex = Profil.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) Val(i.DataValue & "") = ID)
                                                   Klik(Find(Of Control)(d, "btnAccept"))
                                               Case "frmOrderConfigProfiles"
                                                   ' Add opens the profile dialog, which the
                                                   ' frmOrderProfile branch fills and saves; the
                                                   ' manager is closed afterwards.
                                                   ClickTool(Toolbar(d, "UltraToolbarsManager1"), "Add")
                                                   d.Close()
                                               Case "frmOrderProfile"
                                                   Find(Of Control)(d, "txtNazevProfilu").Text = "Test 046 Profil"
                                                   Find(Of Ixleza.Controls.IStandardCheckBox)(d, "chkBezne").Checked = True
                                                   Klik(Find(Of Control)(d, "btnAccept"))
                                           End Select
                                       End Sub))
        Dim Konfigurace As New Core.Shared.Objednavky.CustomOrderConfiguration(P)
        Assert.True(Konfigurace.CustomOrder)
        Assert.True(Konfigurace.CustomOrder_BasicAllow)
    End Sub

    ''' <summary>
    ''' The card's Bonus button (frmBonusInfo) saves the system setting for a partner that has no
    ''' bonus profile yet (its empty profile item is selected), where the bonus overview reads it.
    ''' </summary>
    <Fact>
    Public Sub KartaPartnera_BonusSettingSavedForAPartnerWithoutProfile()
        Dim P = NewPartner("Test 046 Bonus karta")
        Dim Karta = KartaZeSeznamu(P)
        Klik(Find(Of Control)(Karta, "btnBonus"))
        ' The bonus window opens modeless, so it is taken straight from OpenForms after the click.
        Dim B = Application.OpenForms.OfType(Of frmBonusInfo).Last
        Find(Of RadioButton)(B, "optPocitatZakladni").Checked = True
        Klik(Find(Of Control)(B, "BtnUlozit"))
        ' Expected: bonus type 1 and profile -1. Val of NULL & "" would give 0, so the row must
        ' really hold -1.
        Assert.Equal({1, -1}, {CInt(Sql("SELECT BonusPointsType FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@P0", P)), CInt(Val(Sql("SELECT BonusPointsProfil FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@P0", P) & ""))})
        ' A stored profile since deleted: the empty profile is selected and saved.
        Sql("UPDATE SYSTEM_Kontakty_Settings SET BonusPointsProfil=(SELECT isnull(max(ID),0)+1 FROM SYSTEM_Kontakty_BonusPointsProfiles) WHERE IDPartner=@P0", P)
        Klik(Find(Of Control)(Karta, "btnBonus"))
        Klik(Find(Of Control)(Application.OpenForms.OfType(Of frmBonusInfo).Last, "BtnUlozit"))
        Assert.Equal(-1, CInt(Val(Sql("SELECT BonusPointsProfil FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@P0", P) & "")))
    End Sub

    <Fact>
    Public Sub Licence_ListedWithTheirCurrentPriceAndPlanAndFoundByCustomer()
        Dim P = NewPartner("Test 046 Licence")
        Dim Q = NewPartner("Test 046 Jiný")
        ' Each licence is a type 110 task of the given partner, planned by ID_Typ 3 on day 15 at
        ' 8:00, which the plan text below shows.
        Dim Add = Function(Partner As Integer, Popis As String) CInt(Sql("INSERT INTO GLOBAL_Tasks (Popis, IDTaskType, LIC_IDPartner, ID_Typ, Den, Hodina, Minuta, Active) VALUES (@P0, 110, @P1, 3, 15, 8, 0, 1); SELECT SCOPE_IDENTITY()", Popis, Partner))
        Dim L = Add(P, "Test 046 Účetnictví")
        Dim M = Add(Q, "Test 046 Sklad")
        ' Licence L gets two lines: 100 with no end, and 50 invoiced only until yesterday. Its
        ' price is therefore 100, not 150.
        Sql("INSERT INTO GLOBAL_Tasks_Licences (ID_Licence, Cena_Celkem_PoSleve, Cena_Celkem_PoSleve_Cizi) VALUES (@P0, 100, 4); INSERT INTO GLOBAL_Tasks_Licences (ID_Licence, Cena_Celkem_PoSleve, Cena_Celkem_PoSleve_Cizi, InvoiceTo) VALUES (@P0, 50, 2, @P1)", L, DateTime.Today.AddDays(-1))
        Using F As New frmLicenceManager
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
            Dim R = Rows(Grd, "ID", L).Single
            ' A line invoiced only until yesterday no longer counts.
            Assert.Equal(100, CDbl(R.Cells("Cena").Value))
            Assert.Equal("Každý měsíc - 15. v 8 hodin a 0 minut.", R.Cells("Plann").Value)
            ' The other partner's licence is listed too, until the search below filters it out.
            Assert.Single(Rows(Grd, "ID", M))

            Dim Bar = Find(Of Ixleza.Controls.IFormMainBar)(F, "IFormMainBar1")
            Bar.SearchText = "Test 046 Licence"
            ' The search button answers a mouse click.
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(All(Bar).OfType(Of Ixleza.Controls.IFormMainBarSearchButton).First, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Application.DoEvents()
            Assert.Single(Rows(Grd, "ID", L))
            Assert.Empty(Rows(Grd, "ID", M))
        End Using
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        ' Every control under c is listed depth first: each child, then its descendants.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    <Fact>
    Public Sub Bonusy_PointsEarnedUsedAndLeftPerCustomer()
        Dim P = NewPartner("Test 046 Bonus")
        ' 100 and 20 points earned and 30 used: 120 in total and 90 left, as the overview must
        ' show.
        Sql("INSERT INTO SYSTEM_Kontakty_BonusPoints (ID_Partner, Points) VALUES (@P0, 100); INSERT INTO SYSTEM_Kontakty_BonusPoints (ID_Partner, Points) VALUES (@P0, 20)", P)
        Sql("INSERT INTO SYSTEM_Kontakty_BonusPointsUsing (ID_Partner, Points) VALUES (@P0, 30)", P)
        ' The system setting is given to the partner selected in the list (tool SetBonusProgram, frmSetBonus).
        MainWindow.RunModule("KONTAKTY_SEZNAM_ALL")
        Dim L = Application.OpenForms.OfType(Of frmPartneri).Last
        L.Grd.Selected.Rows.Clear()
        Rows(L.Grd, "ID", P).Single.Selected = True
        ' The bonus setting is given to the selected partner in the list; the list's
        ' BonusovyProfil cell then shows the system setting.
        Dialogs(Sub() ClickTool(Toolbar(L, "IToolbar1"), "SetBonusProgram"),
                Sub(d)
                    Find(Of RadioButton)(d, "optPocitatZakladni").Checked = True
                    Find(Of Button)(d, "BtnOK").PerformClick()
                End Sub)
        Assert.Equal("Systémové", Rows(L.Grd, "ID", P).Single.Cells("BonusovyProfil").Value)
        MainWindow.RunModule("PREHLED_BONUSY")
        ' The bonus overview loads asynchronously, so its row is awaited.
        Dim R = WaitRow(Find(Of Core.IxleZaGrid)(Application.OpenForms.OfType(Of frmBonusPointsFullList).Last, "IxleZaGrid1"), "ID", P)
        Assert.Equal("Obecné nastavení", R.Cells("Vypocet").Value)
        Assert.Equal(120, CDbl(R.Cells("BodyCelkem").Value))
        Assert.Equal(90, CDbl(R.Cells("BodyDispozice").Value))
    End Sub

    ''' <summary>Picks partner P in the partner list d (UI_Seznam) with OK.</summary>
    Private Shared Sub Vybrat(d As Form, P As Integer)
        Dim g = Find(Of Core.IxleZaGrid)(d, "Grd")
        ' Single requires the partner to be in the picker exactly once before it is selected and
        ' confirmed.
        Dim Pick = Rows(g, "ID", P).Single
        g.Selected.Rows.Clear()
        Pick.Selected = True
        Find(Of Button)(d, "BtnOK").PerformClick()
    End Sub

    ''' <summary>A new licence saves with no report picked: its three report lists hold the global setting (-1).</summary>
    <Fact>
    Public Sub Licence_ANewLicenceIsSaved()
        Dim P = NewPartner("Test 046 Ložiska")
        Using F As New frmLicenceManager
            F.Show()
            Application.DoEvents()
            Dialogs(Sub() ClickTool(Toolbar(F, "UltraToolbarsManager1"), "Add"),
                    Sub(d)
                        ' The partner picker opens first; the licence form follows, where only the
                        ' name is typed before ConfirmDialog saves it.
                        If TypeOf d Is UI_Seznam Then
                            Vybrat(d, P)
                        Else
                            Find(Of Control)(d, "txtLicenceName").Text = "Servis ložisek 2027"
                            CType(d, frmLicence).ConfirmDialog()
                        End If
                    End Sub)
        End Using
        ' The name and the three report IDs are joined with | in SQL, so one comparison checks all
        ' four. Each report holds -1.
        Assert.Equal("Servis ložisek 2027|-1|-1|-1", Sql("SELECT Popis + '|' + convert(nvarchar(10), LIC_AutoPrintIDReport1) + '|' + convert(nvarchar(10), LIC_AutoPrintIDReport2) + '|' + convert(nvarchar(10), LIC_AutoSendEmailIDReport) FROM GLOBAL_Tasks WHERE LIC_IDPartner=@P0", P) & "")
    End Sub

    ''' <summary>
    ''' A licence run from the licence list (Spustit) invoices its partner the line that is due; its e-mail with the
    ''' global report (-1) and no base report set is left out with no error, as its print is.
    ''' </summary>
    <Fact>
    Public Sub Licence_RunMakesItsInvoiceWithTheLicenceLine()
        Dim P = NewPartner("Test 046 Ložiska")
        Dim Produkt = CInt(Sql("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T046C', 2); SELECT SCOPE_IDENTITY()"))
        ' The licence sends its invoice by e-mail with report -1 in the main business currency;
        ' its line is inserted with InvoiceFrom set to yesterday, so it is due.
        Dim L = CInt(Sql("INSERT INTO GLOBAL_Tasks (Popis, IDTaskType, LIC_IDPartner, LIC_IDMena, Active, LIC_AutoSendEmail, LIC_AutoSendEmailIDReport, LIC_AutoSendEmailAddr) VALUES (N'Licence S14 ložiska', 110, @P0, @P1, 1, 1, -1, 'faktury@loziska.cz'); SELECT SCOPE_IDENTITY()", P, Core.Setting.SettingForMenaKurz.HlavniObchodniMena))
        Sql("INSERT INTO GLOBAL_Tasks_Licences (ID_Licence, ID_Skupina, Mnozstvi, Cena_MJ, Cena_MJ_PoSleve, Cena_MJ_Cizi, Cena_MJ_PoSleve_Cizi, Cena_Celkem_PoSleve, Cena_Celkem_PoSleve_Cizi, DPHSazba, InvoiceFrom) " &
            "VALUES (@P0, @P1, 1, 1210, 1210, 1210, 1210, 1210, 1210, 21, @P2)", L, Produkt, DateTime.Today.AddDays(-1))
        MainWindow.RunModule("KONTAKTY_LICENCE")
        Dim F = Application.OpenForms.OfType(Of frmLicenceManager).Last
        Dim Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
        Grd.Selected.Rows.Clear()
        Rows(Grd, "ID", L).Single.Selected = True
        Dim Shown As New List(Of String)
        ' Every window that appears during the run is recorded; the test expects none.
        Dialogs(Sub() ClickTool(Toolbar(F, "UltraToolbarsManager1"), "Run"), Sub(d) Shown.Add(d.Text))
        Assert.Empty(Shown)
        ' One item of the product with quantity 1, summing to 1210, on a document whose base is
        ' 1210.00, all joined with | in SQL.
        Assert.Equal("1|1210|1210.00", Sql("SELECT convert(nvarchar(10), count(*)) + '|' + convert(nvarchar(20), sum(I.Cena_Celkem_PoSleve)) + '|' + convert(nvarchar(20), max(D.Castka_Zaklad)) " &
                                        "FROM DOKLADY D JOIN DOKLADY_Polozky I ON I.ID_Doklad=D.ID WHERE D.ID_Kontakt=@P0 AND I.ID_Produkt=@P1 AND I.Mnozstvi_Vydej=1", P, Produkt) & "")
    End Sub

    <Fact>
    Public Sub CRM_MeetingAddedAndListed()
        Dim P = NewPartner("Test 046 CRM")
        ' A meeting type named for this test, so that the CRM card's combo can pick it by its ID.
        Dim Typ = CInt(Sql("INSERT INTO a_Ciselnik (CiselnikID, Val_1) VALUES (888, N'Test 046 Schůzka'); SELECT SCOPE_IDENTITY()"))
        Dim Shown As New List(Of String)
        Using F As New SeznamCRMJednani
            F.Show()
            Application.DoEvents()
            Dialogs(Sub() ClickTool(Toolbar(F, "UltraToolbarsManager1"), "Add"),
                    Sub(d)
                        ' The partner picker opens first; the CRM card comes next and is filled
                        ' and saved; any other window is recorded as a message and closed.
                        If TypeOf d Is UI_Seznam Then
                            ' The partner is picked from the list first.
                            Vybrat(d, P)
                        ElseIf TypeOf d Is Karta_CRM Then
                            Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(d, "typkontaktu")
                            Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) Val(i.DataValue & "") = Typ)
                            Find(Of Control)(d, "txt_duvod").Text = "nabídka"
                            Find(Of Control)(d, "txtPoznamky").Text = "Schůzka v Brně"
                            Find(Of Button)(d, "BtnOK").PerformClick()
                        Else
                            Shown.Add(d.Text & ": " & CStr(d.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(d)))
                            d.Close()
                        End If
                    End Sub)
            Assert.Empty(Shown)
            Dim R = Rows(Find(Of Core.IxleZaGrid)(F, "Grd"), "IDKontakt", P).Single
            Assert.Equal("Test 046 CRM", R.Cells("Kontakt").Value)
            ' The subject combines the meeting type's name with the reason typed, in parentheses.
            Assert.Equal("Test 046 Schůzka (nabídka)", R.Cells("Predmet").Value)
            Assert.Equal("Schůzka v Brně", R.Cells("Popis").Value)
        End Using
    End Sub

    ''' <summary>
    ''' The partner list's CRM folders (Synaptic_Kontakty_Slozky) offer a folder for delete, but not the
    ''' root "Aktivní karty" that a load selects: its delete would take every top-level folder along.
    ''' </summary>
    <Fact>
    Public Sub CRM_FolderOfferedForDeleteButNotTheRoot()
        ' A top-level folder, with ID_Parent -1.
        Dim S = CInt(Sql("INSERT INTO SYSTEM_KONTAKTY_Slozky (ID_Parent, Nazev) VALUES (-1, N'Test 046 Složka'); SELECT SCOPE_IDENTITY()"))
        MainWindow.RunModule("KONTAKTY_SEZNAM_ALL")
        Dim Ctl = Find(Of Synaptic_Kontakty_Slozky)(Application.OpenForms.OfType(Of frmPartneri).Last, "Synaptic_Kontakty_Slozky1")
        Dim Bar = Toolbar(Ctl, "UltraToolbarsManager1")
        ' The folders are reloaded, so the new folder's node exists; nodes are keyed by folder ID
        ' as text.
        ClickTool(Bar, "Aktualizovat")
        Dim Tree = Find(Of Infragistics.Win.UltraWinTree.UltraTree)(Ctl, "UltraTree1")
        Tree.GetNodeByKey(CStr(S)).Selected = True
        Assert.True(Bar.Tools("Odstranit").SharedProps.Enabled)
        ' The root node has key -1, the same value that the top-level folders hold as their
        ' parent.
        Tree.GetNodeByKey("-1").Selected = True
        Assert.False(Bar.Tools("Odstranit").SharedProps.Enabled)
    End Sub

    <Fact>
    Public Sub PrioritaDodavatelu_SupplierMovedToTheTopIsSaved()
        ' Neither supplier has a priority set: ToStart is their first move.
        Dim A = NewPartner("Test 046 Dodavatel A", 1)
        Dim B = NewPartner("Test 046 Dodavatel B", 1)
        Using F As New FrmNastaveniPriorityDodavatele
            F.Show()
            Application.DoEvents()
            Dim Ctl = Find(Of Dodavatele_Priorita)(F, "Dodavatele_Priorita1")
            Dim Grd = Find(Of UltraGrid)(Ctl, "Grd")
            ' Order lists the grid IDs of A and B only, in the order the grid shows them.
            Dim Order = Function() Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("ID").Value)).Where(Function(i) i = A OrElse i = B).ToList
            Grd.Selected.Rows.Clear()
            Rows(Grd, "ID", B).Single.Selected = True
            Assert.Empty(ErrorBoxes(Sub() ClickTool(Toolbar(Ctl, "UltraToolbarsManager1"), "ToStart")))
            Assert.Equal({B, A}, Order())
            ' A second supplier moved to the top is saved above the first, not level with it.
            Grd.Selected.Rows.Clear()
            Rows(Grd, "ID", A).Single.Selected = True
            Assert.Empty(ErrorBoxes(Sub() ClickTool(Toolbar(Ctl, "UltraToolbarsManager1"), "ToStart")))
            Assert.Equal({A, B}, Order())
            ' A higher JeDodavatel_Priorita puts a supplier above another, so A, moved up last,
            ' must hold the greater number.
            Assert.True(CInt(Sql("SELECT JeDodavatel_Priorita FROM SYSTEM_Kontakty WHERE ID=@P0", A)) > CInt(Sql("SELECT JeDodavatel_Priorita FROM SYSTEM_Kontakty WHERE ID=@P0", B)))
        End Using
    End Sub

    <Fact>
    Public Sub KopirovatDodavatele_PriceSettingsKeptWhenNoSupplierIsPicked()
        Dim P = NewPartner("Test 046 Dodavatel C", 1)
        ' Price setting 2 and one discount row are set in advance, so that the copy with both
        ' boxes ticked but no source supplier can be seen to leave them.
        Sql("UPDATE SYSTEM_Kontakty SET TvorbaCen_Podle=2 WHERE ID=@P0", P)
        Sql("INSERT INTO SYSTEM_Kontakty_Slevy (ID_Dodavatel, Rabat_Procenta) VALUES (@P0, 5)", P)
        Using F As New FrmKopirovatDodavatele(P)
            F.Show()
            Find(Of Ixleza.Controls.IStandardCheckBox)(F, "ChkZpusobVypoctuCen").Checked = True
            Find(Of Ixleza.Controls.IStandardCheckBox)(F, "ChkSlevyOdebratelu").Checked = True
            ErrorBoxes(Sub() Find(Of Button)(F, "BtnOK").PerformClick())
        End Using
        Assert.Equal(2, CInt(Sql("SELECT TvorbaCen_Podle FROM SYSTEM_Kontakty WHERE ID=@P0", P)))
        Assert.Equal(1, CInt(Sql("SELECT count(*) FROM SYSTEM_Kontakty_Slevy WHERE ID_Dodavatel=@P0", P)))
    End Sub

    ''' <summary>
    ''' Copying min/max alone (no new product cards) sets the target supplier's stock card of the
    ''' group to the source supplier's minimum and maximum.
    ''' </summary>
    <Fact>
    Public Sub KopirovatDodavatele_MinMaxCopiedToTheSuppliersCardOfTheGroup()
        ' The session is set again, so the stock cards below and the copy use the same session
        ' warehouse.
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Dim Zdroj = NewPartner("Test 046 Dodavatel D", 1), Cil = NewPartner("Test 046 Dodavatel E", 1)
        Dim Skupina = CInt(Sql("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T046C', 1); SELECT SCOPE_IDENTITY()"))
        ' Each call makes a product of the group for the given supplier, with a stock card in the
        ' session warehouse holding Min and Max, and returns the card's ID.
        Dim Karta = Function(Dodavatel As Integer, Min As Double, Max As Double)
                        Dim Produkt = CInt(Sql("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, ID_Dodavatel) VALUES ('T046C', @P0, 2, @P1); SELECT SCOPE_IDENTITY()", Skupina, Dodavatel))
                        Return CInt(Sql("INSERT INTO SKLAD_Karty (ID_Produkt, ID_Sklad, Minimum_MJ, Maximum_MJ) VALUES (@P0, @P1, @P2, @P3); SELECT SCOPE_IDENTITY()", Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Min, Max))
                    End Function
        Karta(Zdroj, 2, 9)
        ' Source 2 and 9, target 0 and 0; after the copy the target card must hold 2 and 9.
        Dim CilKarta = Karta(Cil, 0, 0)
        Using F As New FrmKopirovatDodavatele(Cil)
            F.Show()
            ' The source supplier is set straight on the partner control, as picking it would set
            ' it.
            Find(Of ctlPartner)(F, "AX_Zakaznik1").IDKontakt = Zdroj
            Find(Of Ixleza.Controls.IStandardCheckBox)(F, "ChkMinMax").Checked = True
            ErrorBoxes(Sub() Find(Of Button)(F, "BtnOK").PerformClick())
        End Using
        Assert.Equal({2.0, 9.0}, {CDbl(Sql("SELECT Minimum_MJ FROM SKLAD_Karty WHERE ID=@P0", CilKarta)), CDbl(Sql("SELECT Maximum_MJ FROM SKLAD_Karty WHERE ID=@P0", CilKarta))})
    End Sub

    ''' <summary>The discount tree starts on its top row (all groups), which listeners hear of as no group.</summary>
    <Fact>
    Public Sub KontaktySlevy_TopRowIsReportedAsNoGroup()
        Dim P = NewPartner("Test 046 Slevy strom")
        Using F As New Form, C As New Synaptic_Kontakty_Slevy
            F.Controls.Add(C)
            F.Show()
            Dim Typy As New List(Of Synaptic_Kontakty_Slevy.SelectedItemType)
            ' Each ID change the tree reports is recorded; the first selection on load must not
            ' report one.
            AddHandler C.event_OnIDChange, Sub(ID, Typ) Typy.Add(Typ)
            C.Nacist(P, -1, 1, -1)
            ' The grid's top row, with ID -1, is selected after the load.
            Assert.Equal(-1, CInt(Find(Of UltraGrid)(C, "Grd").Selected.Rows(0).Cells("ID").Value))
            Assert.Empty(Typy)
        End Using
    End Sub

    <Fact>
    Public Sub ImportKontakty_FileImportedAsPartnersWithContacts()
        ' The process ID in the file name keeps runs of different processes from sharing one file.
        Dim Soubor = System.IO.Path.Combine(System.IO.Path.GetTempPath, "kontakty046-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv")
        ' The second line ends early: its missing cells import as empty, and no contact is made.
        System.IO.File.WriteAllText(Soubor, "Nazev;Ulice;Mesto;PSC;ICO;DIC;Email;Telefon" & vbCrLf &
                                     "Test 046 Import A;Husova 1;Brno;60200;12345678;CZ12345678;info@a046.cz;600111222" & vbCrLf &
                                     "Test 046 Import B;Dlouhá 5;Praha" & vbCrLf, Text.Encoding.UTF8)
        Try
            Dim Pred = CInt(Sql("SELECT COUNT(*) FROM SYSTEM_Kontakty"))
            Using F As New Import_Kontakty
                F.Show()
                Find(Of Core.ctlDataSource)(F, "CtlDataSource1").SelectDataFile(Soubor)
                ' Each pair maps an import combo to a file column by its header text.
                For Each m In {"cboNazevFirmy:Nazev", "cboUlice:Ulice", "cboMesto:Mesto", "cboPSC:PSC", "cboICO:ICO", "cboDIC:DIC", "cboEmail1:Email", "cboTelefon1:Telefon"}
                    Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, m.Split(":"c)(0))
                    Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = m.Split(":"c)(1))
                Next
                Find(Of Button)(F, "BtnStart").PerformClick()
            End Using
            ' Exactly two partners are added, one for each data line.
            Assert.Equal(Pred + 2, CInt(Sql("SELECT COUNT(*) FROM SYSTEM_Kontakty")))
            ' Partner A has a DIČ and is stored as a VAT payer; B has none and gets PlatceDPH 0
            ' and an empty PSC.
            Dim A = CInt(Sql("SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy=N'Test 046 Import A' AND Mesto=N'Brno' AND ICO='12345678' AND PlatceDPH=1"))
            ' Both contacts of A, its e-mail and phone, are stored as rows of its contact list.
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM SYSTEM_Kontakty_SeznamKontaktu WHERE KontaktID=@P0 AND ObsahKontaktu IN ('info@a046.cz', '600111222')", A)))
            Dim B = CInt(Sql("SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy=N'Test 046 Import B' AND Mesto=N'Praha' AND PSC='' AND PlatceDPH=0"))
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM SYSTEM_Kontakty_SeznamKontaktu WHERE KontaktID=@P0", B)))
        Finally
            System.IO.File.Delete(Soubor)
        End Try
    End Sub

    ''' <summary>A supplier's price-list import (ImportCenik) started with no purchase-price column asks for it and stays usable.</summary>
    <Fact>
    Public Sub ImportCenik_NoPurchasePriceColumnIsAskedForAndTheDialogStaysUsable()
        Dim Soubor = System.IO.Path.Combine(System.IO.Path.GetTempPath, "cenik046-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv")
        ' The file has only a code and a price column, so no purchase price can be mapped.
        System.IO.File.WriteAllText(Soubor, "Kod;Cena" & vbCrLf & "T046A;10" & vbCrLf, Text.Encoding.UTF8)
        Try
            Using F As New ImportCenik(NewPartner("Test 046 Cenik", 1))
                F.Show()
                Find(Of Core.ctlDataSource)(F, "CtlDataSource1").SelectDataFile(Soubor, , Core.ctlDataSource.ImportType.Others)
                ' The order code is mapped to the first file column, so the only thing missing at
                ' the start is the purchase price.
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboObjednaciKod").SelectedIndex = 1
                ' The single message asking for a purchase price is closed; afterwards the cancel
                ' button must still be enabled.
                Assert.Equal({"Zvolte nákupní cenu"}, Okna(Sub() Find(Of Button)(F, "BtnStart").PerformClick(), Sub(d) d.Close()))
                Assert.True(Find(Of Button)(F, "btnCancel").Enabled)
            End Using
        Finally
            System.IO.File.Delete(Soubor)
        End Try
    End Sub

    ''' <summary>The EDI settings (btnEDI) keep the service address as typed, capitals in its path and query included.</summary>
    <Fact>
    Public Sub KartaPartnera_EdiServiceAddressKeptAsTyped()
        Dim Karta = KartaZeSeznamu(NewPartner("Test 046 EDI adresa", 1))
        ' The address has capitals in both its path and its query string; the second pass must
        ' read it back exactly as typed.
        Const Adresa = "https://edi.example.cz/Web2/Sluzba.asmx?Klic=AbC"
        Dim Precteno = ""
        Assert.Empty(Znovu(Of frmEDIConfig)(Sub() Klik(Find(Of Control)(Karta, "btnEDI")),
                                            Sub(f) Find(Of Control)(f, "txtWEB2Url").Text = Adresa, "btnAccept",
                                            Sub(f) Precteno = Find(Of Control)(f, "txtWEB2Url").Text))
        Assert.Equal(Adresa, Precteno)
    End Sub

    ''' <summary>The discount history (frmSlevyZmeny) names a discount set on a sortiment by its group, subgroup and sortiment.</summary>
    <Fact>
    Public Sub SlevyZmeny_SortimentShownWithItsGroupAndSubgroup()
        Dim P = NewPartner("Test 046 Historie slev")
        Dim Skupina = CInt(Sql("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (1, N'Test 046 Brzdy'); SELECT SCOPE_IDENTITY()"))
        Dim Podskupina = CInt(Sql("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Parent, ID_Level, Nazev) VALUES (@P0, 2, N'Test 046 Kotouče'); SELECT SCOPE_IDENTITY()", Skupina))
        Dim Sortiment = CInt(Sql("INSERT INTO SKLAD_CIS_Sortimenty (Nazev, ID_Skupina) VALUES (N'Test 046 Přední', @P0); SELECT SCOPE_IDENTITY()", Podskupina))
        ' A change row of the partner's discounts that points at the sortiment through ID_Skupina.
        Dim Zmena = CInt(Sql("INSERT INTO GLOBAL_CHL_SYSTEM_Kontakty_Slevy (ID_Zakaznik, ID_Skupina, ID_Skupina_Typ, ChangeIDType, ChangeDate) VALUES (@P0, @P1, 3, 1, getdate()); SELECT SCOPE_IDENTITY()", P, Sortiment))
        Using F As New frmSlevyZmeny(P)
            F.Show()
            Application.DoEvents()
            ' The Skupina cell joins group, subgroup and sortiment names with backslashes.
            Assert.Equal("Test 046 Brzdy\Test 046 Kotouče\Test 046 Přední", Rows(Find(Of Core.IxleZaGrid)(F, "Grd"), "ID", Zmena).Single.Cells("Skupina").Value)
        End Using
    End Sub

    ''' <summary>
    ''' The TecDoc vehicle picker (frmVozidloTecDoc) shows the stored vehicle's manufacturer, model and engine picked;
    ''' for a vehicle with none it lists the manufacturers of passenger cars.
    ''' </summary>
    <Fact>
    Public Sub VozidloTecDoc_StoredVehicleShownPicked()
        ' With -1 for every ID there is no stored vehicle, so the manufacturer list is filled for
        ' a choice.
        Using F As New frmVozidloTecDoc(-1, -1, -1, -1)
            Assert.Contains("ŠKODA", Find(Of Infragistics.Win.UltraWinListView.UltraListView)(F, "lstCarManufacturers").Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).Select(Function(i) CStr(i.Value)))
        End Using
        Using F As New frmVozidloTecDoc(1, 9101, 9201, 9301)
            ' With a stored vehicle the picker buttons show its manufacturer, model and engine
            ' texts.
            Assert.Equal({"ŠKODA", "Octavia II (1Z3) (06.2004 -  05.2013)", "1.6 TDI (105hp/77kw,  CAYC)"}, {"btnVyrobce", "btnModel", "btnMotor"}.Select(Function(b) Find(Of Control)(F, b).Text))
        End Using
    End Sub

    ''' <summary>The synchronisation settings (frmSyncConfig) offer the settings of the one supplier selected (ManageSupplier).</summary>
    <Fact>
    Public Sub SyncConfig_SettingsOfTheSelectedSupplierOffered()
        Dim P = NewPartner("Test 046 Synchronizace")
        Dim D = NewPartner("Test 046 Dodavatel S", 1)
        Using F As New frmSyncConfig(P)
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(F, "lstDodavatelePovoleni")
            ' The list items are keyed by the supplier's ID as text.
            Seznam.SelectedItems.Add(Seznam.Items(CStr(D)))
            Application.DoEvents()
            ' With one supplier selected, the supplier management tool must be enabled.
            Assert.True(Toolbar(F, "tbSuppliersAllow").Tools("ManageSupplier").SharedProps.Enabled)
        End Using
    End Sub
End Class
