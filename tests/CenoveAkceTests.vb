' Drives the price-action screens through their real forms and then checks the database. The
' constructor logs in an admin, installs the main window and records the highest action ID.
' Dispose deletes every action above that ID together with its items, conditional items,
' conditions and drawing records, plus the T022G products, contacts and address rows. Tests press
' buttons in two ways: Nastroj fires a toolbar tool by reflection, and Dialogs answers the modal
' windows an action opens, one step per window in the order they appear.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' 022 Produkty's price actions (CENOVE_AKCE): the list FrmCenoveAkce, the action editor frmAkce
''' with its items (CenoveAkcePolozky, Add_ProduktAkcePolozka) and its conditional items
''' (ctlSPECPolozky) with their evaluation.
''' </summary>
<Collection("Start")>
Public Class CenoveAkceTests
    Implements IDisposable

    ''' <summary>The last action before the test; the test's own actions come after it.</summary>
    Private ReadOnly Posledni As Integer

    Public Sub New(Fixture As StartFixture)
        ' Set in the constructor so every test starts with the same admin user and main window
        ' before any form is created.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' isnull gives 0 on an empty table, so Dispose's "> @ID" then matches every action.
        ' Cleanup relies on new actions getting higher IDs than any existing one.
        Posledni = CInt(Value("SELECT isnull(max(ID),0) FROM SKLAD_Produkty_Akce"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The child tables are emptied first; the action rows themselves go last, after every row
        ' that refers to them by ID_Akce or IDAkce.
        Value("DELETE FROM SKLAD_Produkty_Akce_Polozky WHERE ID_Akce > @ID", Posledni)
        Value("DELETE FROM SKLAD_Produkty_Akce_SPEC WHERE IDAkce > @ID", Posledni)
        Value("DELETE FROM SKLAD_Produkty_Akce_SPEC_Podminky WHERE ID_Akce > @ID", Posledni)
        Value("DELETE FROM SKLAD_Produkty_Akce_SPEC_Cerpani WHERE ID_Akce > @ID", Posledni)
        Value("DELETE FROM SKLAD_Produkty_Akce WHERE ID > @ID", Posledni)
        ' Products, contacts and their address rows are matched by the T022G prefix carried by the
        ' tests' seeded codes, names and addresses, not by ID.
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022G%'")
        Value("DELETE FROM SYSTEM_Kontakty_SeznamKontaktu WHERE ObsahKontaktu LIKE 't022g@%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE 'T022G%'")
    End Sub

    ''' <summary>Clicks a tool of the toolbar that the control holds in its field Lista.</summary>
    Private Shared Sub Nastroj(Ctl As Control, Lista As String, Klic As String)
        ' The toolbar is read as a property, public or not, whose name is Lista. Calling the
        ' protected OnToolClick with the tool keyed Klic raises ToolClick as a user's click would,
        ' synchronously on the calling thread.
        Dim T = DirectCast(Ctl.GetType.GetProperty(Lista, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(Ctl), UltraToolbarsManager)
        GetType(UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(T, {T.Tools(Klic)})
    End Sub

    ''' <summary>Runs Action and acts on each modal window it shows, in turn, with the next of Steps.</summary>
    Friend Shared Sub Dialogs(Action As Action, ParamArray Steps() As Action(Of Form))
        ' Forms already given a step. A form is never handled twice, and its position in this list
        ' picks its step.
        Dim Done As New List(Of Form)
        ' A Windows Forms timer ticks on the UI thread, and a modal window's own message loop
        ' keeps it ticking while Action is blocked inside that window.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Done.Count >= Steps.Length Then Return
                                      ' Takes the newest visible modal form not yet handled, so a
                                      ' dialog opened from inside another dialog's step is found
                                      ' on a later tick.
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Done.Contains(x))
                                      If Dlg Is Nothing Then Return
                                      Done.Add(Dlg)
                                      Dim S = Steps(Done.Count - 1)
                                      ' BeginInvoke queues the step to the dialog, so it runs
                                      ' after this tick handler has returned.
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                                  End Sub
            Tick.Start()
            Action()
            ' Lets the queued steps and pending messages run before the timer is stopped and
            ' disposed.
            Application.DoEvents()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>Picks the product, types the action price into the item dialog and presses OK.</summary>
    Private Shared Function Polozka(Produkt As Integer, Cena As Double) As Action(Of Form)
        ' The returned step sets the product picker's IDSkupina, writes the fixed price through
        ' late binding (CObj) without naming the editor's type, and confirms.
        Return Sub(Dlg)
                   Find(Of Core.ctlProductGroup)(Dlg, "CtlProductGroup1").IDSkupina = Produkt
                   CObj(Find(Of Control)(Dlg, "nm_PevnaCena")).Value = Cena
                   Find(Of Button)(Dlg, "BtnOK").PerformClick()
               End Sub
    End Function

    ''' <summary>Opens the list as the main window does for CENOVE_AKCE and adds an action there.</summary>
    Private Shared Function NovaAkce(Seznam As Form) As IxleZa.Produkty.frmAkce
        ' Nastroj returns while the editor is still open, so the editor must open without
        ' blocking; the newest frmAkce among the open forms is taken.
        Nastroj(Find(Of Control)(Seznam, "CenoveAkce1"), "UltraToolbarsManager1", "Add")
        Return Application.OpenForms.OfType(Of IxleZa.Produkty.frmAkce)().Last()
    End Function

    ''' <summary>A new action (Add, on the row that Database.NewID makes) opens and saves with no error box.</summary>
    <Fact>
    Public Sub CenoveAkce_ActionWithTwoItemsSavedAndListed()
        ' Both products are level 1 rows with T022G codes, so Dispose removes them.
        Dim P1 = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T022G1', 1); SELECT SCOPE_IDENTITY()"))
        Dim P2 = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T022G2', 1); SELECT SCOPE_IDENTITY()"))
        Using F As New IxleZa.Produkty.FrmCenoveAkce With {.ModuleKey = "CENOVE_AKCE"}
            F.Show()
            Dim A As IxleZa.Produkty.frmAkce = Nothing
            ' Adding an action must raise no error box. A is assigned inside the lambda so the
            ' editor stays reachable afterwards.
            Assert.Empty(ErrorBoxes(Sub() A = NovaAkce(F)))
            Dim Polozky = Find(Of Control)(A, "CenoveAkcePolozky1")
            ' Each Add opens the item dialog modally and Polozka answers it. After both calls the
            ' grid holds two rows, priced 120 and 80.5.
            Dialogs(Sub() Nastroj(Polozky, "tbDefault", "Add"), Polozka(P1, 120))
            Dialogs(Sub() Nastroj(Polozky, "tbDefault", "Add"), Polozka(P2, 80.5))
            Assert.Equal(2, Find(Of UltraGrid)(Polozky, "Grd").Rows.Count)
            ' Index 2 of the type combo is stored as IDTyp 2, as the assertion below checks.
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(A, "cboTypAkce").SelectedIndex = 2
            Find(Of Control)(A, "TxtNazev").Text = "T022G Akce"
            A.DT_Od.Value = #12/1/2026#
            A.DT_Do.Value = #12/31/2026#
            Assert.Empty(ErrorBoxes(Sub() Find(Of Button)(A, "BtnOK").PerformClick()))
            ' Refresh reloads the list so the saved action appears. Single fails if the name is
            ' missing or listed twice.
            Nastroj(Find(Of Control)(F, "CenoveAkce1"), "UltraToolbarsManager1", "Refresh")
            Dim Radek = Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("Nazev").Value) = "T022G Akce")
            Dim ID = CInt(Radek.Cells("ID").Value)
            Assert.Equal(2, CInt(Value("SELECT IDTyp FROM SKLAD_Produkty_Akce WHERE ID=@ID", ID)))
            ' 120 + 80.5 = 200.5, so the sum confirms that both items were saved with their prices
            ' under the new action.
            Assert.Equal(200.5, CDbl(Value("SELECT sum(Cena) FROM SKLAD_Produkty_Akce_Polozky WHERE ID_Akce=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub CenoveAkce_NewActionCancelledLeavesNoRow()
        Using F As New IxleZa.Produkty.FrmCenoveAkce With {.ModuleKey = "CENOVE_AKCE"}
            F.Show()
            Dim A = NovaAkce(F)
            ' Add alone already writes the action row before anything is saved, and Storno must
            ' delete it, so the count above Posledni falls from 1 to 0.
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Akce WHERE ID > @ID", Posledni)))
            Find(Of Button)(A, "BtnStorno").PerformClick()
        End Using
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Akce WHERE ID > @ID", Posledni)))
    End Sub

    <Fact>
    Public Sub Akce_ConditionalItemsShowTheirEvaluation()
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty_Akce (Nazev, Datum_Od, Datum_Do, IDTyp) VALUES ('T022G Spec', '2026-12-01', '2026-12-31', 2); SELECT SCOPE_IDENTITY()"))
        ' The item with IDEvaluation 2 must read "Při objednání", and the item inserted without
        ' one must read "<nevyhodnocovat>".
        Value("INSERT INTO SKLAD_Produkty_Akce_SPEC (IDAkce, Nazev, IDEvaluation) VALUES (@ID, 'T022G Objednavka', 2)", ID)
        Value("INSERT INTO SKLAD_Produkty_Akce_SPEC (IDAkce, Nazev) VALUES (@ID, 'T022G Bez')", ID)
        ' The editor is opened directly on the seeded action's ID, with no list form involved.
        Using A As New IxleZa.Produkty.frmAkce(ID, False)
            A.Show()
            Dim Rows = Find(Of UltraGrid)(Find(Of Control)(A, "CtlSPECPolozky1"), "Grd").Rows.Cast(Of UltraGridRow)
            Assert.Equal("Při objednání", CStr(Rows.Single(Function(r) CStr(r.Cells("Nazev").Value) = "T022G Objednavka").Cells("Vyhodnocovat").Value))
            Assert.Equal("<nevyhodnocovat>", CStr(Rows.Single(Function(r) CStr(r.Cells("Nazev").Value) = "T022G Bez").Cells("Vyhodnocovat").Value))
        End Using
    End Sub

    ''' <summary>An opened action lists its items in the base currency, and a condition names its product even without a brand.</summary>
    <Fact>
    Public Sub Akce_ItemsShowCurrencyAndConditionProduct()
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty_Akce (Nazev, Datum_Od, Datum_Do, IDTyp) VALUES ('T022G Mena', '2026-12-01', '2026-12-31', 2); SELECT SCOPE_IDENTITY()"))
        Dim P = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T022G3', 1); SELECT SCOPE_IDENTITY()"))
        ' Only one value goes through @ID per call, so the other IDs are concatenated into the SQL
        ' as integers.
        Value("INSERT INTO SKLAD_Produkty_Akce_Polozky (ID_Akce, ID_Produkt, Cena) VALUES (" & ID & ", @ID, 50)", P)
        Dim Spec = CInt(Value("INSERT INTO SKLAD_Produkty_Akce_SPEC (IDAkce, Nazev) VALUES (@ID, 'T022G Spec'); SELECT SCOPE_IDENTITY()", ID))
        ' The condition refers to the seeded product, whose brand column is left empty.
        Value("INSERT INTO SKLAD_Produkty_Akce_SPEC_Podminky (ID_Akce, ID_Spec, ID_Typ, IDSkupina, Mnozstvi) VALUES (" & ID & ", " & Spec & ", 0, @ID, 2)", P)
        Using A As New IxleZa.Produkty.frmAkce(ID, False)
            A.Show()
            Dim Radek = Find(Of UltraGrid)(Find(Of Control)(A, "CenoveAkcePolozky1"), "Grd").Rows(0)
            ' The item's currency column must equal the base currency code that Core exposes.
            Assert.Equal(Core.NETCore.WorldRegions.Currency.Currency.Zkratka, CStr(Radek.Cells("Mena").Value))
        End Using
        Using F As New IxleZa.Produkty.frmPodminenaPolozka(Spec, ID, Ixleza.Controls.Enums.OpenModeList.Edit)
            F.Show()
            ' Concatenating with "" turns the cell value into a string, empty for Nothing. The
            ' text must start with the product code followed by a space.
            Assert.StartsWith("T022G3 ", Find(Of UltraGrid)(Find(Of Control)(F, "CtlPPPodminky1"), "Grd").Rows(0).Cells("Polozka").Value & "")
        End Using
    End Sub

    ''' <summary>The partner's answer to an item evaluated per order changes the record of that order alone.</summary>
    <Fact>
    Public Sub SetActionSpecStatus_OrderKeepsTheOtherOrdersRecord()
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty_Akce (Nazev, Datum_Od, Datum_Do, IDTyp) VALUES ('T022G Cerpani', '2026-12-01', '2026-12-31', 2); SELECT SCOPE_IDENTITY()"))
        ' Two drawing records of one partner, action and spec item that differ only by order:
        ' order 11 is already accepted, order 12 is open.
        Value("INSERT INTO SKLAD_Produkty_Akce_SPEC_Cerpani (ID_Partner, ID_Akce, ID_Spec, ID_Order, Prijato, Odmitnuto, DocasnyZaznam) VALUES (1, @ID, 5, 11, 1, 0, 0), (1, @ID, 5, 12, 0, 0, 0)", ID)
        ' The answer applies to order 12 with per-order evaluation. The assertions check that
        ' order 11 keeps Prijato=1 and Odmitnuto=0, while order 12 becomes refused.
        Core.Shared.NETCore.Marketing.CenoveAkce.SetActionSpecStatus(1, ID, 5, InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.OneOrder, 12, InterfaceDefinition.Marketing.Enums.SpecItemReservationStatus.Odmitnuto, False)
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Akce_SPEC_Cerpani WHERE ID_Akce=@ID AND ID_Order=11 AND Prijato=1 AND Odmitnuto=0", ID)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Akce_SPEC_Cerpani WHERE ID_Akce=@ID AND ID_Order=12 AND Odmitnuto=1", ID)))
    End Sub

    <Fact>
    Public Sub Newsletter_ActionOfferedToThePartnersEshopAddresses()
        ' The email interface is set before the newsletter runs; the test later expects the
        ' multi-email form to be open.
        Core.NETCore.Communication.Email.Email.SetNew(IxleZa.Email.PCL.GetInterface)
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty_Akce (Nazev, Popis, Datum_Od, Datum_Do) VALUES ('T022G Novinky', 'Zimni sleva', '2026-12-01', '2026-12-31'); SELECT SCOPE_IDENTITY()"))
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES ('T022G Partner', 0); SELECT SCOPE_IDENTITY()"))
        ' The contact's address row of type 424 is the one the test expects among the checked
        ' recipients.
        Value("INSERT INTO SYSTEM_Kontakty_SeznamKontaktu (KontaktID, TypKontaktuID, ObsahKontaktu) VALUES (@ID, 424, 't022g@example.cz')", Partner)
        Using F As New IxleZa.Produkty.FrmCenoveAkce With {.ModuleKey = "CENOVE_AKCE"}
            F.Show()
            ' The newsletter works on the selected action row. Single fails unless exactly one row
            ' has the seeded ID.
            Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
            Nastroj(Find(Of Control)(F, "CenoveAkce1"), "UltraToolbarsManager1", "SendNewsletter")
            Dim N = Application.OpenForms.OfType(Of IxleZa.Produkty.frmNewsletter)().Last()
            ' With both boxes checked, the action's name and description must appear in the
            ' message HTML asserted below.
            Find(Of CheckBox)(N, "chkAddName").Checked = True
            Find(Of CheckBox)(N, "chkAddDescription").Checked = True
            Find(Of Button)(N, "BtnOK").PerformClick()
            ' Lets the multi-email form appear. It is shown without blocking, since it is then
            ' read from the open forms.
            Application.DoEvents()
            Using M = Application.OpenForms.OfType(Of IxleZa.Email.frmSendMultiEmail)().Last()
                Assert.Contains("t022g@example.cz", Find(Of Infragistics.Win.UltraWinListView.UltraListView)(M, "lstPrijemci").CheckedItems.Select(Function(i) CStr(i.Value)))
                Dim Text = Find(Of Ixleza.HTML.Editor.HTMLEditor)(M, "HtmlEditor1").DocumentHTML
                Assert.Contains("T022G Novinky", Text)
                Assert.Contains("Zimni sleva", Text)
            End Using
        End Using
    End Sub

End Class
