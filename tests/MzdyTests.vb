' Drives the wage screens through their own forms and checks what they write to the database. The
' constructor logs in an admin user and seeds one employee, a wage group with two weighted
' criteria, and an employment in that group. Dispose deletes everything the seeds and tests leave,
' children before parents. Each test shows a screen and clicks a toolbar button through Click, and
' WithDialogs fills each modal window that opens while that click runs. The proposal tests first
' seed a month with NavrhData, then run the wizard with Navrhnout and select the result with
' Vybrat.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Mzdy

''' <summary>
''' The wage menu keys (056 IxlezaMzdy) through their own code on the SQL Server stand-in: a
''' turnover plan entered (MZDY_PLAN), a reward (MZDY_ODMENYPOKUTY) and a supplement
''' (MZDY_PRIPLATKYSRAZKY) entered for an employee, the supervisor's evaluation scored
''' (MZDY_HODNOTY), and a wage proposal made from all of them (MZDY_NAVRH).
''' </summary>
<Collection("Start")>
Public Class MzdyTests
    Implements IDisposable

    ''' <summary>An employee (UZIVATELE) with an active employment in a wage group of two criteria.</summary>
    Private ReadOnly IDOsoba, IDPomer, IDSkupina As Integer

    ''' <summary>
    ''' The seeded IDs are kept in read-only fields because Dispose deletes by them.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        ' Sets the session's user to an admin with ID 1 before any screen is opened.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        IDOsoba = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Zamestnanec, Je_Zamestnanec_Aktivni, Archivace) VALUES (N'Jana', N'Mzdová', 1, 1, 0); SELECT SCOPE_IDENTITY()"))
        ' Hodnoceni_Castka 5000 is the amount an evaluation percentage is taken from: 62 % of it
        ' gives the 3100 asserted in MZDY_HODNOTY.
        IDSkupina = CInt(Value("INSERT INTO MZDY_CIS_Skupiny (Nazev, Hodnoceni_Castka) VALUES (N'Prodejci', 5000); SELECT SCOPE_IDENTITY()"))
        ' Both criteria share the one @ID parameter, the group. Weights 2 and 3 make the HODNOTY
        ' test's divisor 50, that is 10 per unit of weight.
        Value("INSERT INTO MZDY_CIS_Skupiny_Hodnoceni (ID_Skupina, Nazev, Dulezitost) VALUES (@ID, N'Obrat', 2); INSERT INTO MZDY_CIS_Skupiny_Hodnoceni (ID_Skupina, Nazev, Dulezitost) VALUES (@ID, N'Docházka', 3)", IDSkupina)
        ' Here @ID carries the employee, so the group's ID is written into the SQL text itself.
        ' The base pay of 30000 is what the proposal test expects to see unchanged.
        IDPomer = CInt(Value("INSERT INTO PERSONALISTIKA_PracovniPomer (ID_Zamestnanec, Aktivni, Vznik, ZakladniPlat, ID_MzdovaSkupina) VALUES (@ID, 1, '2020-01-01', 30000, " & IDSkupina & "); SELECT SCOPE_IDENTITY()", IDOsoba))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Proposals are found through their items, so they are deleted after the items' details
        ' but before the items. Reversing the last two statements would leave the proposals
        ' behind.
        Value("DELETE MZDY_Navrhy_Polozky_Detaily WHERE ID_Polozka IN (SELECT ID FROM MZDY_Navrhy_Polozky WHERE ID_Osoba=@ID); DELETE MZDY_Navrhy WHERE ID IN (SELECT ID_Navrh FROM MZDY_Navrhy_Polozky WHERE ID_Osoba=@ID); DELETE MZDY_Navrhy_Polozky WHERE ID_Osoba=@ID", IDOsoba)
        Value("DELETE MZDY_OdmenyPokuty WHERE ID_Osoba=@ID; DELETE MZDY_PriplatkySrazky WHERE ID_Osoba=@ID; DELETE MZDY_Hodnoceni_Vysledky WHERE ID_Osoba=@ID", IDOsoba)
        ' Evaluation scores refer to the employment, so they are deleted before it.
        Value("DELETE MZDY_Hodnoceni WHERE ID_PracPomer=@ID; DELETE PERSONALISTIKA_PracovniPomer WHERE ID=@ID", IDPomer)
        Value("DELETE MZDY_CIS_Skupiny_Hodnoceni WHERE ID_Skupina=@ID; DELETE MZDY_CIS_Skupiny WHERE ID=@ID", IDSkupina)
        ' Plans are recognised by the amount 1234567 that the plan tests use, and the code-list
        ' range 11100 to 11103 covers the entries Kod creates. The employee goes last because the
        ' other rows refer to it.
        Value("DELETE BI_MonthPlan WHERE PlanValue=1234567; DELETE a_Ciselnik WHERE CiselnikID BETWEEN 11100 AND 11103; DELETE UZIVATELE WHERE ID=@ID", IDOsoba)
    End Sub

#Region "Helpers"
    ''' <summary>Clicks the toolbar button with Caption in the control's toolbar.</summary>
    Private Shared Sub Click(c As Control, Caption As String)
        ' Searches every ToolStrip under the control at any depth and clicks the first item whose
        ' text equals Caption exactly. If no item matches, First throws and the test fails.
        FindAll(Of ToolStrip)(c).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = Caption).PerformClick()
        ' Lets the window messages raised by the click be handled before the caller checks the
        ' result.
        Application.DoEvents()
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        ' Walks depth first, listing each child's descendants before the child itself; c is never
        ' included.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function

    ''' <summary>
    ''' Runs Action; each modal window it opens is handed to Fill, which closes it (or answers a
    ''' message box with Answer). Returns the titles of the windows in order.
    ''' </summary>
    Private Shared Function WithDialogs(Action As Action, Fill As Action(Of Form), Optional Answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim Seen As New List(Of Form), Titles As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, including while Action sits in a
        ' ShowDialog loop, which is what lets dialogs be found at all.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Picks the most recently opened visible modal form not yet
                                      ' handled; Seen makes sure each form is handled only once.
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f))
                                      If Box Is Nothing Then Return
                                      ' Records the form's type name, not its caption.
                                      Seen.Add(Box) : Titles.Add(Box.GetType.Name)
                                      ' Forms from the wage module's own assembly are filled,
                                      ' while any other window, such as a message box, is closed
                                      ' with Answer.
                                      If Box.GetType.Assembly Is GetType(AddMonthPlan).Assembly Then
                                          ' BeginInvoke runs Fill after the tick handler returns,
                                          ' so a dialog that Fill opens in turn is picked up by a
                                          ' later tick instead of blocking this one.
                                          Box.BeginInvoke(New MethodInvoker(Sub() Fill(Box)))
                                      Else
                                          Box.BeginInvoke(New MethodInvoker(Sub() Box.DialogResult = Answer))
                                      End If
                                  End Sub
            Tick.Start()
            ' Returns only when the outermost dialog that Action opened has closed.
            Action()
            Tick.Stop()
        End Using
        ' The screens leave their dialogs to the finalizer, which under Mono lays them out again.
        For Each f In Seen
            f.Dispose()
        Next
        Return Titles
    End Function

    Private Shared Function Kod(Ciselnik As Integer, Nazev As String) As Integer
        ' Inserts a code-list entry under Ciselnik with Nazev as its text, placed into the SQL as
        ' an N'' literal. Returns the new ID, which the tests set as a combo's value.
        Return CInt(Value("INSERT INTO a_Ciselnik (CiselnikID, Val_1) VALUES (" & Ciselnik & ", @ID); SELECT SCOPE_IDENTITY()".Replace("@ID", "N'" & Nazev & "'")))
    End Function

    Private Shared Function RowOf(Rows As IEnumerable(Of UltraGridRow), Column As String, Value As Object) As UltraGridRow
        ' Object.Equals compares type as well as value, so a Double column must be matched with a
        ' Double: 1234567.0, not 1234567. First throws if no row matches.
        Return Rows.First(Function(r) Object.Equals(r.Cells(Column).Value, Value))
    End Function
#End Region

    ''' <summary>A month's turnover plan entered for the centre shows in the month plans.</summary>
    <Fact>
    Public Sub MZDY_PLAN_EntersAMonthPlan()
        ' As MainForm's RunModuleInternal opens MZDY_PLAN: a new window shown.
        Using F As New frmNastaveniPlanu
            F.Show()
            Application.DoEvents()
            ' The month-plan list; its "Nová" button opens the plan dialog.
            Dim Ctl = Find(Of ctlMonthPlan)(F, "CtlMonthPlan1")
            WithDialogs(Sub() Click(Ctl, "Nová"),
                        Sub(D)
                            ' The grid shows centre 1 as 001-Centrála, as asserted below.
                            Find(Of UltraComboEditor)(D, "cboStredisko").Value = 1
                            Find(Of UltraNumericEditor)(D, "nmRok").Value = 2031
                            Find(Of UltraNumericEditor)(D, "nmMesic").Value = 4
                            Find(Of UltraNumericEditor)(D, "nmCastka").Value = 1234567
                            Find(Of UltraNumericEditor)(D, "nmCastkaMarze").Value = 200000
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        End Sub)
            ' The margin entered in nmCastkaMarze is stored as PlanProfit.
            Assert.Equal(200000.0, CDbl(Value("SELECT PlanProfit FROM BI_MonthPlan WHERE PlanValue=1234567 AND Year=2031 AND Month=4 AND ID_Stredisko=1")))
            ' The amount is passed as a Double so RowOf can match the grid's Castka values.
            Dim R = RowOf(Find(Of UltraGrid)(Ctl, "grd").Rows, "Castka", 1234567.0)
            Assert.Equal("001-Centrála", R.Cells("Stredisko").Value)
            Assert.Equal("Správce Admin", R.Cells("Zadal").Value)
        End Using
    End Sub

    ''' <summary>
    ''' A second plan for the same centre and month is refused with a message; cancelling the dialog
    ''' then removes the row made for it.
    ''' </summary>
    <Fact>
    Public Sub MZDY_PLAN_ASecondPlanForTheMonthIsRefused()
        ' The month already has a plan for centre 1, so the dialog's OK is refused.
        Value("INSERT INTO BI_MonthPlan (Year, Month, PlanValue, ID_Stredisko) VALUES (2031, 5, 1234567, 1)")
        Using F As New frmNastaveniPlanu
            F.Show()
            Application.DoEvents()
            Dim Shown = WithDialogs(Sub() Click(Find(Of ctlMonthPlan)(F, "CtlMonthPlan1"), "Nová"),
                                    Sub(D)
                                        Find(Of UltraComboEditor)(D, "cboStredisko").Value = 1
                                        Find(Of UltraNumericEditor)(D, "nmRok").Value = 2031
                                        Find(Of UltraNumericEditor)(D, "nmMesic").Value = 5
                                        Find(Of UltraNumericEditor)(D, "nmCastka").Value = 1234567
                                        ' OK raises a refusal message, which WithDialogs answers
                                        ' with OK because it is not a module form; Storno then
                                        ' closes the dialog.
                                        Find(Of Button)(D, "BtnOK").PerformClick()
                                        Find(Of Button)(D, "BtnStorno").PerformClick()
                                    End Sub)
            ' Two windows are expected: the plan dialog and the refusal message.
            Assert.Equal(2, Shown.Count)
            ' Only the pre-inserted row remains for the month.
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM BI_MonthPlan WHERE Year=2031 AND Month=5")))
        End Using
    End Sub

    ''' <summary>
    ''' A salesman's month plan confirmed with no salesman chosen is not saved: the dialog stays
    ''' open, and cancelling it then removes the row made for it.
    ''' </summary>
    <Fact>
    Public Sub MZDY_PLAN_ASalesmansPlanWithoutTheSalesmanStaysOpen()
        ' The rows are counted first because the table may hold rows this test does not create.
        Dim Pocet = CInt(Value("SELECT count(*) FROM BI_MonthPlanSalesman"))
        Using F As New frmNastaveniPlanu
            F.Show()
            Application.DoEvents()
            WithDialogs(Sub() Click(Find(Of ctlMonthPlanSalesman)(F, "CtlMonthPlanSalesman1"), "Nová"),
                        Sub(D)
                            Find(Of UltraNumericEditor)(D, "nmCastka").Value = 1234567
                            ' With no salesman chosen, OK leaves the dialog open, so Storno is
                            ' what closes it.
                            Find(Of Button)(D, "BtnOK").PerformClick()
                            Find(Of Button)(D, "BtnStorno").PerformClick()
                        End Sub)
            Assert.Equal(Pocet, CInt(Value("SELECT count(*) FROM BI_MonthPlanSalesman")))
        End Using
    End Sub

    ''' <summary>A reward entered for the employee is listed with its kind and payout month.</summary>
    <Fact>
    Public Sub MZDY_ODMENYPOKUTY_EntersAReward()
        ' Creates the reward kind as a code-list entry; its ID becomes the combo's value.
        Dim Druh = Kod(11100, "Prémie za obrat")
        Using F As New frmOdmenyPokuty
            F.Show()
            Application.DoEvents()
            Dim Ctl = Find(Of ctlOdmenyPokuty)(F, "CtlOdmenyPokuty1")
            WithDialogs(Sub() Click(Ctl, "Nová"),
                        Sub(D)
                            ' Picks the seeded employee in the dialog's person control.
                            Find(Of Core.NETCore.Users.GUI.ctlUzivatel)(D, "CtlUzivatel1").IDOsoba = IDOsoba
                            Find(Of RadioButton)(D, "optOdmena").Checked = True
                            Find(Of UltraComboEditor)(D, "cboDruhOdmeny").Value = Druh
                            ' Amount and description are set through Text on the Control base
                            ' type, not through Value.
                            Find(Of Control)(D, "nmCastka").Text = "2000"
                            Find(Of Control)(D, "txtPopis").Text = "Za prosinec"
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        End Sub)
            Dim R = RowOf(Find(Of UltraGrid)(Ctl, "grd").Rows, "Druh", "Prémie za obrat")
            Assert.Equal("Mzdová Jana", R.Cells("OsobaZamestnanec").Value)
            Assert.Equal("Odmena", R.Cells("TypZaznamu").Value)
            Assert.Equal(2000.0, CDbl(R.Cells("Castka").Value))
            ' The payout year is expected to be the current year, since none is entered.
            Assert.Equal(Now.Year, CInt(R.Cells("Vyplata_Rok").Value))
        End Using
    End Sub

    ''' <summary>A supplement prorated by days, open-ended, entered for the employee is listed.</summary>
    <Fact>
    Public Sub MZDY_PRIPLATKYSRAZKY_EntersASupplement()
        Dim Druh = Kod(11102, "Příplatek za vedení")
        Using F As New frmPriplatkySrazky
            F.Show()
            Application.DoEvents()
            Dim Ctl = Find(Of ctlPriplatkySrazky)(F, "CtlPriplatkySrazky1")
            WithDialogs(Sub() Click(Ctl, "Nová"),
                        Sub(D)
                            Find(Of Core.NETCore.Users.GUI.ctlUzivatel)(D, "CtlUzivatel1").IDOsoba = IDOsoba
                            Find(Of RadioButton)(D, "optPriplatek").Checked = True
                            ' Open-ended, so the grid's last payout year stays DBNull.
                            Find(Of UltraCheckEditor)(D, "chkBezKonce").Checked = True
                            ' Prorating by days shows as ANO in PomerovatDnyText.
                            Find(Of UltraCheckEditor)(D, "chkPomerovat").Checked = True
                            Find(Of UltraComboEditor)(D, "cboDruhOdmeny").Value = Druh
                            Find(Of Control)(D, "nmCastka").Text = "3100"
                            Find(Of Button)(D, "BtnOK").PerformClick()
                        End Sub)
            Dim R = RowOf(Find(Of UltraGrid)(Ctl, "grd").Rows, "Druh", "Příplatek za vedení")
            Assert.Equal("Mzdová Jana", R.Cells("OsobaZamestnanec").Value)
            Assert.Equal("Příplatek", R.Cells("TypZaznamu").Value)
            Assert.Equal("ANO", R.Cells("PomerovatDnyText").Value)
            Assert.True(IsDBNull(R.Cells("Posledni_Vyplata_Rok").Value))
            Assert.Equal(3100.0, CDbl(R.Cells("Castka").Value))
        End Using
    End Sub

    ''' <summary>
    ''' Scores 8 and 5 on criteria of weight 2 and 3 give 100 / 50 * 31 = 62 %, saved for the
    ''' employment and the month, and 3100 of the group's 5000.
    ''' </summary>
    <Fact>
    Public Sub MZDY_HODNOTY_ScoresTheCriteria()
        Using F As New frmHodnoceni
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' The employment's row; its criteria are in its first child band.
            Dim Parent = RowOf(Grd.Rows, "IDPracPomer", IDPomer)
            ' Scores are typed through the single UltraGrid hosted in Grd's controls, so BeginEdit
            ' and EditingControl are called on it rather than on Grd.
            Dim Child = Grd.Controls.OfType(Of UltraGrid).Single
            For Each Score In {("Obrat", "8"), ("Docházka", "5")}
                Dim Cell = RowOf(Parent.ChildBands(0).Rows, "HodnoceniParametr", Score.Item1).Cells("Hodnoceni")
                Cell.Activate()
                Child.BeginEdit(True)
                Child.EditingControl.Text = Score.Item2
                Child.EndEdit()
                ' Lets the grid save and recompute before the next criterion is scored.
                Application.DoEvents()
            Next
            ' The weighted sum 8*2 + 5*3 = 31 out of a possible 50 gives 31 * 100 / 50 = 62 %.
            Assert.Equal(62.0, CDbl(Parent.Cells("Procenta").Value))
            ' 62 % of the group's 5000 is 3100.
            Assert.Equal(3100.0, CDbl(Parent.Cells("Hodnoceni_Castka").Value))
            Assert.Equal(62, CInt(Value("SELECT Hodnoceni FROM MZDY_Hodnoceni_Vysledky WHERE ID_PracPomer=@ID", IDPomer)))
            ' The raw scores are stored per criterion, so they sum to 8 + 5 = 13.
            Assert.Equal(13, CInt(Value("SELECT sum(Hodnoceni) FROM MZDY_Hodnoceni WHERE ID_PracPomer=@ID", IDPomer)))
        End Using
    End Sub

#Region "Wage proposal"
    ''' <summary>
    ''' March 2029 for an employment from the 11th (21 of 31 days) with base 30000: a reward of
    ''' 2000 and a fine of 500 paid in March, an open-ended supplement of 3100 prorated by days
    ''' (2100), a deduction that ended in February, and an evaluation of 40 % of 5000 (2000).
    ''' </summary>
    Private Sub NavrhData()
        ' A start on the 11th of a 31-day month leaves 21 counted days for prorating.
        Value("UPDATE PERSONALISTIKA_PracovniPomer SET Vznik='2029-03-11' WHERE ID=@ID", IDPomer)
        ' Rows of type 1 and type 2, for 2000 and 500, both paid in the proposal month.
        Value("INSERT INTO MZDY_OdmenyPokuty (ID_Osoba, ID_Typ, Vyplata_Rok, Vyplata_Mesic, Castka) VALUES (@ID, 1, 2029, 3, 2000); INSERT INTO MZDY_OdmenyPokuty (ID_Osoba, ID_Typ, Vyplata_Rok, Vyplata_Mesic, Castka) VALUES (@ID, 2, 2029, 3, 500)", IDOsoba)
        ' Open-ended and prorated: 3100 * 21 / 31 = 2100.
        Value("INSERT INTO MZDY_PriplatkySrazky (ID_Osoba, ID_Typ, Prvni_Vyplata_Rok, Prvni_Vyplata_Mesic, DobaNeurcita, PomerovatDny, Castka) VALUES (@ID, 2, 2029, 1, 1, 1, 3100)", IDOsoba)
        ' Its last payout is the month before, so it must not appear in the proposal.
        Value("INSERT INTO MZDY_PriplatkySrazky (ID_Osoba, ID_Typ, Prvni_Vyplata_Rok, Prvni_Vyplata_Mesic, Posledni_Vyplata_Rok, Posledni_Vyplata_Mesic, DobaNeurcita, PomerovatDny, Castka) VALUES (@ID, 1, 2028, 1, 2029, 2, 0, 0, 1000)", IDOsoba)
        ' The ID is written explicitly as the current maximum plus one; 40 % of 5000 gives 2000.
        Value("INSERT INTO MZDY_Hodnoceni_Vysledky (ID, ID_Osoba, ID_PracPomer, Rok, Mesic, Hodnoceni) SELECT isnull((SELECT max(ID) FROM MZDY_Hodnoceni_Vysledky),0) + 1, @ID, " & IDPomer & ", 2029, 3, 40", IDOsoba)
    End Sub

    ''' <summary>Runs the wizard of the proposals' list for the month; returns the windows it showed.</summary>
    Private Shared Function Navrhnout(Navrhy As ctlNavrhy, Rok As Integer, Mesic As Integer) As List(Of String)
        Return WithDialogs(Sub() Click(Navrhy, "Nový"),
                           Sub(D)
                               ' Year and month are set on the wizard's first page; BtnNext moves
                               ' on and BtnOK makes the proposal.
                               Find(Of UltraComboEditor)(D, "cboRok").Value = Rok
                               Find(Of UltraComboEditor)(D, "cboMesic").Value = Mesic
                               Find(Of Button)(D, "BtnNext").PerformClick()
                               Find(Of Button)(D, "BtnOK").PerformClick()
                           End Sub)
    End Function

    ''' <summary>Selects the month's proposal in the list (year, then the proposal under it).</summary>
    Private Shared Sub Vybrat(Navrhy As ctlNavrhy, Rok As Integer, Mesic As Integer)
        Dim Grd = Find(Of UltraGrid)(Navrhy, "grd")
        ' Activating the year row brings that year's proposals into the nested grid used below.
        RowOf(Grd.Rows, "Rok", Rok).Activate()
        Application.DoEvents()
        ' Clears any earlier selection so only the month's proposal is selected.
        Grd.Selected.Rows.Clear()
        Grd.Selected.Rows.Add(RowOf(Grd.Controls.OfType(Of UltraGrid).Single.Rows, "Mesic", Mesic))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Base pay 30000 stays as it is. The unprorated part is the 2000 reward plus the 2000
    ''' evaluation minus the 500 fine, 3500, and the prorated part is 2100. Gross pay is 30000 +
    ''' 3500 + 2100 = 35600. The four detail rows are the reward, fine, supplement and evaluation;
    ''' the ended deduction is not among them.
    ''' </summary>
    <Fact>
    Public Sub MZDY_NAVRH_ProposesTheMonthsWages()
        NavrhData()
        Using F As New frmNavrhMezd
            F.Show()
            Application.DoEvents()
            Dim Navrhy = Find(Of ctlNavrhy)(F, "CtlNavrhy1")
            ' Only the wizard is expected to open; any message would add a second title.
            Assert.Equal({"frmNavrhMezd_Pruvodce"}, Navrhnout(Navrhy, 2029, 3))
            Vybrat(Navrhy, 2029, 3)
            ' The proposal's items grid on the form, separate from the list's grd.
            Dim R = RowOf(Find(Of UltraGrid)(F, "Grd").Rows, "ID_Osoba", IDOsoba)
            Assert.Equal(30000.0, CDbl(R.Cells("ZakladniPlat").Value))
            Assert.Equal(3500.0, CDbl(R.Cells("NepomerovanaCastka").Value))
            Assert.Equal(2100.0, CDbl(R.Cells("PomerovanaCastka").Value))
            Assert.Equal(35600.0, CDbl(R.Cells("HrubyPlat").Value))
            Assert.Equal(4, R.ChildBands(0).Rows.Count)
        End Using
    End Sub

    ''' <summary>
    ''' The proposal's print (TiskSeznamu) lists its own form, the pay slips' print (all overviews) theirs,
    ''' and prints the overview of each of the proposal's items.
    ''' </summary>
    <Fact>
    Public Sub MZDY_NAVRH_PrintDialogsListTheirForms()
        NavrhData()
        Using F As New frmNavrhMezd
            F.Show()
            Application.DoEvents()
            Dim Navrhy = Find(Of ctlNavrhy)(F, "CtlNavrhy1")
            Navrhnout(Navrhy, 2029, 3)
            ' Duplicates the employee's item in the same proposal, so there are two items to
            ' print.
            Value("INSERT INTO MZDY_Navrhy_Polozky (ID_Navrh, ID_Osoba) SELECT ID_Navrh, ID_Osoba FROM MZDY_Navrhy_Polozky WHERE ID_Osoba=@ID", IDOsoba)
            Vybrat(Navrhy, 2029, 3)
            ' The toolbar manager is a non-public property, read by reflection; its tools are not
            ' controls, so Click cannot reach them.
            Dim Bar = DirectCast(GetType(frmNavrhMezd).GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            For Each Tisk In {New With {.Key = "TiskSeznamu", .Form = "Návrh mezd"}, New With {.Key = "TiskPrehledyVsechny", .Form = "Přehled složek mzdy"}}
                ' Invoking OnToolClick fires the tool as a click would.
                GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Tisk.Key)})
                ' The print dialog is taken as the last open form whose name starts with frmTisk_,
                ' and Using disposes it after the check.
                Using D = Application.OpenForms.Cast(Of Form).Last(Function(x) x.Name.StartsWith("frmTisk_"))
                    Assert.Equal(Tisk.Form, Find(Of UltraComboEditor)(D, "CboDokument").SelectedItem.DisplayText)
                    ' Only the pay slips' print is actually printed.
                    If Tisk.Key = "TiskPrehledyVsechny" Then Find(Of Button)(D, "BtnTisk").PerformClick()
                End Using
            Next
        End Using
        Try
            ' One Mzdový list is spooled per item, with the item's ID as the ReportQry text, so
            ' two rows are expected.
            Assert.Equal(2, CInt(Value("SELECT count(*) FROM OBROLIN_PrintSpooler S JOIN MZDY_Navrhy_Polozky P ON CAST(P.ID AS nvarchar(20))=S.ReportQry WHERE S.ReportName=N'Mzdový list' AND P.ID_Osoba=@ID", IDOsoba)))
        Finally
            ' The spooled rows are removed even when the assertion fails.
            Value("DELETE OBROLIN_PrintSpooler WHERE ReportName=N'Mzdový list'")
        End Try
    End Sub

    ''' <summary>A locked proposal is neither made again nor deleted; each attempt says so.</summary>
    <Fact>
    Public Sub MZDY_NAVRH_ALockedProposalStays()
        NavrhData()
        Using F As New frmNavrhMezd
            F.Show()
            Application.DoEvents()
            Dim Navrhy = Find(Of ctlNavrhy)(F, "CtlNavrhy1")
            Navrhnout(Navrhy, 2029, 3)
            Vybrat(Navrhy, 2029, 3)
            ' Locks the selected proposal; the query below finds it only if Uzamceno is 1.
            Click(Navrhy, "Uzamknout")
            Dim ID = CInt(Value("SELECT ID FROM MZDY_Navrhy WHERE Rok=2029 AND Mesic=3 AND Uzamceno=1"))
            ' Changes the amounts so that a recomputed proposal would no longer give 35600.
            Value("UPDATE MZDY_OdmenyPokuty SET Castka=9999 WHERE ID_Osoba=@ID", IDOsoba)
            ' Two windows are expected: the wizard and the message refusing the locked month.
            Assert.Equal(2, Navrhnout(Navrhy, 2029, 3).Count)
            Vybrat(Navrhy, 2029, 3)
            ' Fill is Nothing because only a message is expected, and it is answered with OK.
            Assert.Equal(1, WithDialogs(Sub() Click(Navrhy, "Odstranit"), Nothing).Count)
            ' Gross pay is still 35600, so neither the second proposal nor the delete changed the
            ' locked items.
            Assert.Equal(35600.0, CDbl(Value("SELECT HrubyPlat FROM MZDY_Navrhy_Polozky WHERE ID_Navrh=@ID", ID)))
        End Using
    End Sub
#End Region
End Class
