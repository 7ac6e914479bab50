' Opens each Core screen the way the application does, drives it through its list buttons, search
' box and edit dialog, and then checks both the grid and the database rows the actions leave
' behind. Before each test the constructor sets up a logged-in user, the main window and the
' connection. The helpers share one pattern: a Windows Forms timer is started before an action
' that opens a modal dialog or message box. Its ticks run inside that box's message loop, so the
' test can fill in, confirm or close the box while the action still waits. Most tests insert their
' own rows through Value and delete them in a Finally block.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Core's screens, each opened as MainForm's RunModuleInternal or its
''' tool handler opens it, driven through its own buttons, search and edit dialog on the SQL
''' Server stand-in: chart of accounts, payments, product names, warehouse structure, BI report,
''' import overview, period locking, the company texts and the attendance overview.
''' </summary>
<Collection("Start")>
Public Class CoreScreensTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this setup runs before each one. The user
    ''' gets ID 1, which the attendance tests write as ID_Uzivatel and expect at the root of the
    ''' staff tree.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The ADODB connection that 060's staff tree reads through, opened after login as the start does.
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Show followed by DoEvents lets the form's load and first data fill run before the caller
    ''' reads its grid. The form is returned so the call can sit directly in a Using.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(F As T) As T
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Runs Action, which opens the edit dialog modally; Fill gets the open dialog.</summary>
    Private Shared Sub WithDialog(Action As Action, Fill As Action(Of Core.EditorZaznamu))
        Dim Done As Boolean = False
        ' A Windows Forms timer ticks on the UI thread, so it keeps ticking while Action sits in
        ' the modal dialog's message loop. Fill therefore runs before Action returns, and Fill
        ' closing the dialog is what lets Action return.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Done keeps Fill from running again when a later tick still
                                      ' finds the dialog, for example after OK is refused and the
                                      ' dialog stays open.
                                      If Done Then Return
                                      ' LastOrDefault takes the most recently opened editor, which
                                      ' is the one Action has just shown; an editor that is not
                                      ' yet visible is skipped until a later tick.
                                      Dim Dlg = Application.OpenForms.OfType(Of Core.EditorZaznamu).LastOrDefault()
                                      If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                      Done = True
                                      Fill(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' If Action returned without the dialog ever becoming visible, Fill never ran and the test
        ' fails here.
        Assert.True(Done)
    End Sub

    ''' <summary>Runs Action, which shows a message box, and closes the box; returns whether one came.</summary>
    Private Shared Function WithMessage(Action As Action) As Boolean
        Dim Seen As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          ' Each tick closes every visible form whose type name
                                          ' contains MessageBox, and Seen records that at least
                                          ' one came. Once Action has returned the timer is
                                          ' stopped, so a box shown after that is not counted.
                                          If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then Seen = True : f.Close()
                                      Next
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Return Seen
    End Function

    ''' <summary>Runs Action, which asks whether to delete, and answers Yes.</summary>
    Private Shared Sub Confirm(Action As Action)
        Dim Answered As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Answered Then Return
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If Not f.GetType().Name.Contains("MessageBox") OrElse Not f.Visible Then Continue For
                                          ' The Yes button is matched either by its DialogResult
                                          ' or by its caption in English or Czech, with the &
                                          ' mnemonic markers removed first.
                                          Dim Yes = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Ano"}.Contains(b.Text.Replace("&", "")))
                                          ' Answered makes later ticks do nothing, so the
                                          ' confirmation is clicked only once even if a box stays
                                          ' open.
                                          If Yes IsNot Nothing Then Answered = True : Yes.PerformClick()
                                      Next
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.True(Answered)
        ' Pumping messages after the answer lets the delete and the grid refresh finish before the
        ' caller checks them.
        Application.DoEvents()
    End Sub

    Private Shared Sub Ok(d As Form)
        ' When the dialog's check fails the dialog stays open, and its LblChyba holds the message
        ' that the duplicate tests read.
        Find(Of Button)(d, "BtnOK").PerformClick()
    End Sub

    ''' <summary>Clicks a list's tool button (Nastroje) or a form's button.</summary>
    Private Shared Sub Click(f As Form, Name As String)
        ' Controls.Find with True searches nested containers, so the Nastroje strip is found even
        ' inside panels.
        Dim Nastroje = f.Controls.Find("Nastroje", True).OfType(Of ToolStrip).FirstOrDefault()
        ' Name is first taken as the key of a tool-strip item. When there is no strip or no item
        ' with that key, it is treated as the name of a button on the form.
        If Nastroje IsNot Nothing AndAlso Nastroje.Items.ContainsKey(Name) Then Nastroje.Items(Name).PerformClick() Else Find(Of Button)(f, Name).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Grid(f As Form) As UltraGrid
        Return Find(Of UltraGrid)(f, "Grd")
    End Function

    Private Shared Function Row(f As Form, ID As Integer) As UltraGridRow
        ' SingleOrDefault returns Nothing when the ID is not in the grid, which the tests assert
        ' after a delete. It throws if two rows share the ID.
        Return Grid(f).Rows.Cast(Of UltraGridRow).SingleOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    Private Shared Sub SelectRow(f As Form, ID As Integer)
        ' Clearing the selection first makes the edit and delete buttons act on this one row only.
        ' If the row is not in the grid, Row gives Nothing and the next line throws, so a search
        ' must bring the row in first.
        Grid(f).Selected.Rows.Clear()
        Row(f, ID).Selected = True
    End Sub

    Private Shared Sub Search(f As Form, Text As String)
        Dim c = Find(Of Core.IxlezaCaption)(f, "IxlezaCaption1")
        ' The text goes into the caption control, and that control's own BtnSearch reloads the
        ' grid. DoEvents lets the reload finish.
        c.SearchText = Text
        Find(Of Button)(c, "BtnSearch").PerformClick()
        Application.DoEvents()
    End Sub
#End Region

    <Fact>
    Public Sub UCTO_OSNOVA_AddFindEditDelete()
        ' Removes rows left by an earlier run with either number; otherwise the add below would
        ' run into the duplicate check.
        Value("DELETE UCTO_Predkontace WHERE Cislo IN (N'999901', N'999902')")
        Using F = Open(New Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor)
            WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                      Find(Of TextBox)(d, "Cislo").Text = "999901"
                                                      Find(Of TextBox)(d, "Nazev").Text = "Zkušební účet"
                                                      ' The test expects index 1 to be stored as
                                                      ' ID_TypUctu 2, as the assert below checks.
                                                      Find(Of ComboBox)(d, "ID_TypUctu").SelectedIndex = 1
                                                      Find(Of CheckBox)(d, "Inventarizovat").Checked = True
                                                      Ok(d)
                                                  End Sub)
            Dim ID = CInt(Value("SELECT ID FROM UCTO_Predkontace WHERE Cislo=N'999901'"))
            Assert.Equal(2, CInt(Value("SELECT ID_TypUctu FROM UCTO_Predkontace WHERE ID=@ID", ID)))
            Assert.Equal(1, CInt(Value("SELECT Inventarizovat FROM UCTO_Predkontace WHERE ID=@ID", ID)))

            Search(F, "999901")
            ' Single throws unless the search left exactly one row.
            Assert.Equal("Zkušební účet", Grid(F).Rows.Cast(Of UltraGridRow).Single().Cells("Nazev").Value)

            SelectRow(F, ID)
            WithDialog(Sub() Click(F, "BtnUpravit"), Sub(d)
                                                         Find(Of TextBox)(d, "Cislo").Text = "999902"
                                                         Ok(d)
                                                     End Sub)
            Assert.Equal("999902", Value("SELECT Cislo FROM UCTO_Predkontace WHERE ID=@ID", ID))

            ' 9999 is part of the renamed number 999902. The earlier search for 999901 no longer
            ' matches the row, so this search brings it back before it is selected.
            Search(F, "9999")
            SelectRow(F, ID)
            Confirm(Sub() Click(F, "BtnOdstranit"))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM UCTO_Predkontace WHERE ID=@ID", ID)))
            Assert.Null(Row(F, ID))
        End Using
    End Sub

    <Fact>
    Public Sub UCTO_OSNOVA_ANumberIsInTheChartOnce()
        ' The number is put into the chart directly, so the dialog's attempt to add the same
        ' number must be refused. SCOPE_IDENTITY returns the new ID for the cleanup.
        Dim ID = CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES (N'999903', N'Pokladna zkouška', 1); SELECT SCOPE_IDENTITY()"))
        Try
            Using F = Open(New Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor)
                Dim Chyba As String = Nothing
                WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                          Find(Of TextBox)(d, "Cislo").Text = "999903"
                                                          Ok(d)
                                                          ' A refused OK leaves the dialog open, so the error
                                                          ' is read and Storno then closes it, which lets
                                                          ' WithDialog's action return.
                                                          Chyba = Find(Of Label)(d, "LblChyba").Text
                                                          Find(Of Button)(d, "BtnStorno").PerformClick()
                                                      End Sub)
                Assert.Equal("Účet 999903 už v osnově je.", Chyba)
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM UCTO_Predkontace WHERE Cislo=N'999903'")))
            End Using
        Finally
            Value("DELETE UCTO_Predkontace WHERE ID=@ID", ID)
        End Try
    End Sub

    <Fact>
    Public Sub UHRADY_PaysADocumentByItsNumber()
        Dim IDKontakt = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Platič Úhrad', 0); SELECT SCOPE_IDENTITY()"))
        ' The payment is tied to this document, and the document is tied to the contact through
        ' ID_Kontakt.
        Dim IDDoklad = CInt(Value("INSERT INTO DOKLADY (Datum, Cislo_Dokladu, ID_Kontakt) VALUES ('2026-05-04', N'FV-UHR-1', @ID); SELECT SCOPE_IDENTITY()", IDKontakt))
        Try
            Using F = Open(New Core.FrmSeznamUhrad)
                Dim Chyba As String = Nothing
                WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                          ' No document has this number, so OK is refused with
                                                          ' the error. The number is then corrected and saved
                                                          ' in the same dialog.
                                                          Find(Of TextBox)(d, "Cislo_Dokladu").Text = "FV-UHR-0"
                                                          Ok(d)
                                                          Chyba = Find(Of Label)(d, "LblChyba").Text
                                                          Find(Of TextBox)(d, "Cislo_Dokladu").Text = "FV-UHR-1"
                                                          Find(Of DateTimePicker)(d, "Datum").Value = New Date(2026, 5, 20)
                                                          ' A comma is written as the decimal separator, and
                                                          ' the test expects 1500.5 to be stored.
                                                          Find(Of TextBox)(d, "Castka").Text = "1500,5"
                                                          Ok(d)
                                                      End Sub)
                Assert.Equal("Doklad FV-UHR-0 neexistuje.", Chyba)
                Dim ID = CInt(Value("SELECT ID FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", IDDoklad))
                Assert.Equal(1500.5D, CDec(Value("SELECT Castka FROM DOKLADY_Uhrady WHERE ID=@ID", ID)))

                ' The payment is found by the company name of the document's contact.
                Search(F, "Platič Úhrad")
                Dim R = Row(F, ID)
                Assert.Equal("FV-UHR-1", R.Cells("Cislo_Dokladu").Value)
                Assert.Equal(New Date(2026, 5, 20), CDate(R.Cells("Datum").Value))

                SelectRow(F, ID)
                WithDialog(Sub() Click(F, "BtnUpravit"), Sub(d)
                                                             Find(Of TextBox)(d, "Castka").Text = "1000"
                                                             Ok(d)
                                                         End Sub)
                Assert.Equal(1000D, CDec(Value("SELECT Castka FROM DOKLADY_Uhrady WHERE ID=@ID", ID)))

                SelectRow(F, ID)
                Confirm(Sub() Click(F, "BtnOdstranit"))
                Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Uhrady WHERE ID=@ID", ID)))
            End Using
        Finally
            ' Payments pointing to the document are deleted before the document itself, and the
            ' contact goes last.
            Value("DELETE DOKLADY_Uhrady WHERE ID_Doklad=@ID; DELETE DOKLADY WHERE ID=@ID", IDDoklad)
            Value("DELETE SYSTEM_Kontakty WHERE ID=@ID", IDKontakt)
        End Try
    End Sub

    <Fact>
    Public Sub NAZVOSLOVI_AddRenameDeleteAndANameInUseStays()
        ' A product line, a name in it and a product using that name give the screen one name that
        ' is in use.
        Dim IDSortiment = CInt(Value("INSERT INTO SKLAD_CIS_Sortimenty (Nazev) VALUES (N'Brzdy názvosloví'); SELECT SCOPE_IDENTITY()"))
        Dim IDPouzity = CInt(Value("INSERT INTO SKLAD_CIS_Nazvy (Nazev, ID_Sortiment) VALUES (N'Kotouč názvosloví', @ID); SELECT SCOPE_IDENTITY()", IDSortiment))
        Dim IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Nazev, ID_Level) VALUES (N'NAZ-1', @ID, 1); SELECT SCOPE_IDENTITY()", IDPouzity))
        Try
            Using F = Open(New Core.Editor_Nazvoslovi)
                WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                          Find(Of TextBox)(d, "Nazev").Text = "Destička názvosloví"
                                                          Dim Cbo = Find(Of ComboBox)(d, "ID_Sortiment")
                                                          Cbo.SelectedValue = IDSortiment
                                                          Ok(d)
                                                      End Sub)
                Dim ID = CInt(Value("SELECT ID FROM SKLAD_CIS_Nazvy WHERE Nazev=N'Destička názvosloví' AND ID_Sortiment=@ID", IDSortiment))

                Search(F, "Brzdy názvosloví")
                ' The two rows are the name in use and the one just added.
                Assert.Equal(2, Grid(F).Rows.Count)
                ' PocetProduktu counts the products carrying the name; IDProdukt makes it 1.
                Assert.Equal(1, CInt(Row(F, IDPouzity).Cells("PocetProduktu").Value))

                SelectRow(F, ID)
                WithDialog(Sub() Click(F, "BtnUpravit"), Sub(d)
                                                             Find(Of TextBox)(d, "Nazev").Text = "Destičky názvosloví"
                                                             Ok(d)
                                                         End Sub)
                Assert.Equal("Destičky názvosloví", Row(F, ID).Cells("Nazev").Value)

                SelectRow(F, ID)
                Confirm(Sub() Click(F, "BtnOdstranit"))
                Assert.Null(Row(F, ID))

                ' A product has this name: it is not deleted, and the user is told why.
                SelectRow(F, IDPouzity)
                ' Deleting a name that a product uses only shows a message, and the row stays in
                ' the table.
                Assert.True(WithMessage(Sub() Click(F, "BtnOdstranit")))
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_CIS_Nazvy WHERE ID=@ID", IDPouzity)))
            End Using
        Finally
            ' The product goes first, then every name in the product line, then the product line
            ' itself.
            Value("DELETE SKLAD_Produkty WHERE ID=@ID", IDProdukt)
            Value("DELETE SKLAD_CIS_Nazvy WHERE ID_Sortiment=@ID; DELETE SKLAD_CIS_Sortimenty WHERE ID=@ID", IDSortiment)
        End Try
    End Sub

    <Fact>
    Public Sub STR_SORTIMENT_AddsUnderNewGroupsAndMovesToExistingOnes()
        Try
            Using F = Open(New Core.FrmStrukturaSkladu)
                ' None of the three names exists yet. The asserts below show that OK creates the
                ' group at level 1, the subgroup at level 2 under it, and the product line in that
                ' subgroup.
                WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                          Find(Of TextBox)(d, "Skupina").Text = "Podvozek SSK"
                                                          Find(Of TextBox)(d, "Podskupina").Text = "Tlumiče SSK"
                                                          Find(Of TextBox)(d, "Sortiment").Text = "Plynové SSK"
                                                          Ok(d)
                                                      End Sub)
                Dim ID = CInt(Value("SELECT ID FROM SKLAD_CIS_Sortimenty WHERE Nazev=N'Plynové SSK'"))
                Dim IDSkupina = CInt(Value("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev=N'Podvozek SSK' AND ID_Level=1"))
                Dim IDTlumice = CInt(Value("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev=N'Tlumiče SSK' AND ID_Level=2 AND ID_Parent=@ID", IDSkupina))
                Assert.Equal(IDTlumice, CInt(Value("SELECT ID_Skupina FROM SKLAD_CIS_Sortimenty WHERE ID=@ID", ID)))

                ' Moved to another subgroup of the same group: the group is not made twice.
                Search(F, "SSK")
                SelectRow(F, ID)
                WithDialog(Sub() Click(F, "BtnUpravit"), Sub(d)
                                                             ' Only the subgroup text changes. The group of the
                                                             ' same name already exists and is reused, which the
                                                             ' count of 1 checks.
                                                             Find(Of TextBox)(d, "Podskupina").Text = "Pružiny SSK"
                                                             Ok(d)
                                                         End Sub)
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev=N'Podvozek SSK'")))
                Assert.Equal("Pružiny SSK", Row(F, ID).Cells("Podskupina").Value)
                Assert.Equal("Podvozek SSK", Row(F, ID).Cells("Skupina").Value)

                SelectRow(F, ID)
                Confirm(Sub() Click(F, "BtnOdstranit"))
                Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_CIS_Sortimenty WHERE ID=@ID", ID)))
            End Using
        Finally
            ' Every name the test creates ends in SSK, including the new subgroup, so one LIKE
            ' removes them all even when the add failed part way.
            Value("DELETE SKLAD_CIS_Sortimenty WHERE Nazev LIKE N'%SSK'; DELETE SKLAD_CIS_ProduktoveSkupiny WHERE Nazev LIKE N'%SSK'")
        End Try
    End Sub

    <Fact>
    Public Sub BI_REPORT_ShowsTheCentresMonthPlansWithTotals()
        Dim IDStredisko = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Strediska (Nazev) VALUES (N'Středisko BI'); SELECT SCOPE_IDENTITY()"))
        ' Two month plans for the centre: 100000 + 150000 gives the 250000 expected in the
        ' PlanValue summary.
        Value("INSERT INTO BI_MonthPlan (ID_Stredisko, [Year], [Month], PlanValue, PlanProfit, PlanServices) VALUES (@ID, 2026, 1, 100000, 20000, 5000), (@ID, 2026, 2, 150000, 30000, 0)", IDStredisko)
        Try
            Using F = Open(New Core.frmBIReport)
                ' The report screen is read-only for adding, so its add button is hidden.
                Assert.False(Find(Of ToolStrip)(F, "Nastroje").Items("BtnNovy").Visible)
                Search(F, "Středisko BI")
                Assert.Equal(2, Grid(F).Rows.Count)
                Dim Sum = Find(Of Core.IxleZaGrid)(F, "Grd").SummaryFields.Single(Function(s) s.ColumnKey = "PlanValue")
                Assert.Equal(250000D, CDec(Sum.Value))
            End Using
        Finally
            Value("DELETE BI_MonthPlan WHERE ID_Stredisko=@ID; DELETE PROVOZOVNY_CIS_Strediska WHERE ID=@ID", IDStredisko)
        End Try
    End Sub

    <Fact>
    Public Sub Importy_Prehled_ShowsAnImportAndItsResult()
        Dim ID = Core.NETCore.Import.ImportSessions.CreateSession("Import zkušebních karet", "", "karty_prehled.csv")
        Core.NETCore.Import.ImportSessions.EndSession(ID, "Načteno 12 karet")
        Try
            Using F = Open(New Core.frmPrehledImportu)
                Search(F, "karty_prehled")
                Dim R = Row(F, ID)
                Assert.Equal("Import zkušebních karet", R.Cells("Nazev").Value)
                Assert.Equal("Načteno 12 karet", R.Cells("Vysledek").Value)
                ' DatumUkonceni is filled in by EndSession.
                Assert.False(IsDBNull(R.Cells("DatumUkonceni").Value))
                SelectRow(F, ID)
                Dim Vysledek As String = Nothing
                WithDialog(Sub() Click(F, "BtnUpravit"), Sub(d)
                                                             Vysledek = Find(Of TextBox)(d, "Vysledek").Text
                                                             Ok(d)
                                                         End Sub)
                ' The edit dialog shows the result text that EndSession stored.
                Assert.Equal("Načteno 12 karet", Vysledek)
            End Using
        Finally
            Value("DELETE IMPORT_Sessions WHERE ID=@ID", ID)
        End Try
    End Sub

    <Fact>
    Public Sub LockPeriod_LocksAMonthOnceAndUnlocksIt()
        ' The document is dated inside the month that the test locks, so its lock follows that
        ' month's lock.
        Dim IDDoklad = CInt(Value("INSERT INTO DOKLADY (Datum, Cislo_Dokladu) VALUES ('2031-03-15', N'ZAM-1'); SELECT SCOPE_IDENTITY()"))
        Try
            Using F = Open(New Core.FrmPeriodLocking)
                WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                          Find(Of TextBox)(d, "Rok").Text = "2031"
                                                          Find(Of TextBox)(d, "Mesic").Text = "3"
                                                          Ok(d)
                                                      End Sub)
                Dim ID = CInt(Value("SELECT ID FROM PERIODY_Uzamceni WHERE Rok=2031 AND Mesic=3"))
                ' The last day of the locked month is locked, the first day of the next month is
                ' not, and a document is judged by its date.
                Assert.True(Core.Periody.Overovani.Uzamceno(New Date(2031, 3, 31)))
                Assert.False(Core.Periody.Overovani.Uzamceno(New Date(2031, 4, 1)))
                Assert.True(Core.Periody.Overovani.Uzamceno(IDDoklad))
                ' MinDate is the first day after the latest locked month.
                Assert.Equal(New Date(2031, 4, 1), Core.Periody.Overovani.MinDate)

                Dim Chyba As String = Nothing
                WithDialog(Sub() Click(F, "BtnNovy"), Sub(d)
                                                          Find(Of TextBox)(d, "Rok").Text = "2031"
                                                          Find(Of TextBox)(d, "Mesic").Text = "3"
                                                          Ok(d)
                                                          Chyba = Find(Of Label)(d, "LblChyba").Text
                                                          Find(Of Button)(d, "BtnStorno").PerformClick()
                                                      End Sub)
                ' Locking a month that is already locked is refused, and the existing row stays
                ' the only one.
                Assert.Equal("Měsíc už je uzamčen.", Chyba)

                SelectRow(F, ID)
                Confirm(Sub() Click(F, "BtnOdstranit"))
                ' Deleting the lock row unlocks the document dated in that month again.
                Assert.False(Core.Periody.Overovani.Uzamceno(IDDoklad))
            End Using
        Finally
            ' Removes every lock of the test year, including any left by a failed add.
            Value("DELETE PERIODY_Uzamceni WHERE Rok=2031; DELETE DOKLADY WHERE ID=@ID", IDDoklad)
        End Try
    End Sub

    ''' <summary>
    ''' Each case pairs a settings key with the form that edits it and with the SET_ID under which
    ''' the text is stored.
    ''' </summary>
    <Theory>
    <InlineData("OBCHPODMINKY_", 777)>
    <InlineData("DODACIPODMINKY", 778)>
    <InlineData("REKLAMACNIRAD", 779)>
    Public Sub CompanyTexts_AreSavedAndReloaded(Key As String, Kod As Integer)
        ' A new form is built on each call, so the second Using has to load the text from the
        ' database instead of reusing the editor's state.
        Dim NewForm As Func(Of Form) = Function()
                                           Select Case Key
                                               Case "OBCHPODMINKY_" : Return New Core.FrmObchodniPodminkyHtml
                                               Case "DODACIPODMINKY" : Return New Core.FrmDodaciPodminky
                                               Case Else : Return New Core.FrmReklamacniRad
                                           End Select
                                       End Function
        ' The key is embedded so that each case stores a different text.
        Dim Html = "<html><body><h1>" & Key & "</h1><p>" & New String("x"c, 800) & "</p></body></html>"
        Try
            Using F = Open(NewForm())
                Dim Editor = Find(Of Ixleza.HTML.Editor.HTMLEditor)(F, "Editor")
                Editor.DocumentHTML = Html
                Click(F, "BtnUlozit")
                ' The saved setting must equal the editor's HTML exactly, character for character.
                Assert.Equal(Html, Value("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", Kod))
                Editor.DocumentBody = "změna"
                ' BtnZpet drops the unsaved change and restores the last saved HTML.
                Click(F, "BtnZpet")
                Assert.Equal(Html, Editor.DocumentHTML)
            End Using
            Using F = Open(NewForm())
                Assert.Equal(Html, Find(Of Ixleza.HTML.Editor.HTMLEditor)(F, "Editor").DocumentHTML)
            End Using
        Finally
            Value("DELETE Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", Kod)
        End Try
    End Sub

    <Fact>
    Public Sub DOCHAZKA_PREHLEDHROMADNY_ListsTheMonthsEvents()
        ' The overview lists the current month, so the event is placed on day 2 of it at 07:05.
        Dim Datum = New Date(Now.Year, Now.Month, 2, 7, 5, 0)
        ' The ISO form with T is read by SQL Server the same way under any language or date-format
        ' setting. The counter-action comes 8 hours after the event.
        Dim ID = CInt(Value("INSERT INTO PERSONALISTIKA_VykazPrace_Detaily (ID_Uzivatel, Datum, ID_Akce, DatumProtiAkce, ID_ProtiAkce) VALUES (1, '" & Format(Datum, "yyyy-MM-ddTHH:mm:ss") & "', 1, '" & Format(Datum.AddHours(8), "yyyy-MM-ddTHH:mm:ss") & "', 2); SELECT SCOPE_IDENTITY()"))
        Try
            Using F = Open(New Ixleza.Dochazka.FrmDochazkaPrehledHromadny)
                Dim R = Find(Of UltraGrid)(F, "grd").Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
                ' Hodiny shows the event's time of day, and DobaTrvaniAkce the 8 hours until the
                ' counter-action.
                Assert.Equal("07:05", R.Cells("Hodiny").Value)
                Assert.Equal("Příchod", R.Cells("NazevAkce").Value)
                Assert.Equal("08:00:00", R.Cells("DobaTrvaniAkce").Value)
            End Using
        Finally
            Value("DELETE PERSONALISTIKA_VykazPrace_Detaily WHERE ID=@ID", ID)
        End Try
    End Sub

    <Fact>
    Public Sub DOCHAZKA_PREHLED_ShowsTheEmployeesMonthAndPrintsIt()
        ' From 06:30, 7.5 hours later is 14:00, which gives the 7.5 worked hours expected in the
        ' print.
        Dim Datum = New Date(Now.Year, Now.Month, 3, 6, 30, 0)
        Dim ID = CInt(Value("INSERT INTO PERSONALISTIKA_VykazPrace_Detaily (ID_Uzivatel, Datum, ID_Akce, DatumProtiAkce, ID_ProtiAkce) VALUES (1, '" & Format(Datum, "yyyy-MM-ddTHH:mm:ss") & "', 1, '" & Format(Datum.AddHours(7.5), "yyyy-MM-ddTHH:mm:ss") & "', 2); SELECT SCOPE_IDENTITY()"))
        ' The report is placed in the attendance print group so that printing has a report to
        ' queue. IDReport then finds the spooler row.
        Dim IDReport = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev) VALUES (@ID, N'Docházka měsíc'); SELECT SCOPE_IDENTITY()", Ixleza.Dochazka.Tisk_Dochazka.PrintGroup))
        Try
            Using F = Open(New Ixleza.Dochazka.FrmDochazkaPrehledDleZamestnance)
                ' The staff tree starts at the logged-in user, whose month the detail shows.
                Dim Strom = F.Controls.Find("Grd", True).OfType(Of UltraGrid).Single(Function(g) g.DisplayLayout.Bands.Count > 0 AndAlso g.DisplayLayout.Bands(0).Columns.Exists("Jmeno"))
                ' The root of the tree is user 1, set in the constructor.
                Assert.Equal(1, CInt(Strom.Rows(0).Cells("ID").Value))
                Dim Detail = Find(Of Ixleza.Dochazka.AX_DochazkaDetail)(F, "AX_DochazkaDetail1")
                Dim R = Find(Of UltraGrid)(Detail, "grd").Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
                Assert.Equal("06:30", R.Cells("Hodiny").Value)

                ' Print: one row a day; the day's hours; the job goes to the print server's queue.
                Dim Dni As Integer = -1, Hodiny As Decimal = -1
                Using Tick As New Timer With {.Interval = 100}
                    AddHandler Tick.Tick, Sub()
                                              Dim T = Application.OpenForms.OfType(Of Ixleza.Dochazka.Tisk_Dochazka).FirstOrDefault()
                                              ' Dni starts at -1 to mark that the print form has
                                              ' not been read yet, so only the first tick that
                                              ' finds the form visible reads it and clicks print.
                                              If T Is Nothing OrElse Not T.Visible OrElse Dni >= 0 Then Return
                                              Dim G = Find(Of UltraGrid)(T, "Grd")
                                              Dni = G.Rows.Count
                                              ' Row 2 is the third day of the month, the day of
                                              ' the inserted event: 7.5 hours.
                                              Hodiny = CDec(G.Rows(2).Cells("Odpracovano").Value)
                                              Find(Of Button)(T, "BtnTisk").PerformClick()
                                          End Sub
                    Tick.Start()
                    ' Print is a non-public instance method, so it is called through reflection,
                    ' and the ticks above handle the print form it opens.
                    GetType(Ixleza.Dochazka.AX_DochazkaDetail).GetMethod("Print", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Detail, Nothing)
                    Tick.Stop()
                End Using
                ' The print has one row for each day of the month.
                Assert.Equal(Date.DaysInMonth(Now.Year, Now.Month), Dni)
                Assert.Equal(7.5D, Hodiny)
                ' The queued query refers to the print table through a Guid placeholder.
                Assert.Contains("{PERSONALISTIKA_VykazPrace_Detaily_Print.Guid}", CStr(Value("SELECT ReportQry FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", IDReport)))
                ' The print table is empty once the job has been queued.
                Assert.Equal(0, CInt(Value("SELECT count(*) FROM PERSONALISTIKA_VykazPrace_Detaily_Print")))
            End Using
        Finally
            ' The spooler rows that point to the report are deleted before the report itself.
            Value("DELETE OBROLIN_PrintSpooler WHERE ID_Report=@ID; DELETE PRINT_Report WHERE ID=@ID", IDReport)
            Value("DELETE PERSONALISTIKA_VykazPrace_Detaily WHERE ID=@ID", ID)
        End Try
    End Sub

End Class
