' Tests drive the factoring list window and the new-factoring window against database rows the
' constructor seeds: one contact and two documents of 1000 and 2500 tied to it. The constructor
' sets up the user, session, connection, language and factoring module, then starts a timer that
' records and closes each message box so tests can assert on its text through Shown. Dispose
' undoes this: it stops the timer, restores the language and setting, deletes the documents before
' their contact, and disposes leftover factoring forms. Tests run on the UI thread and pump
' messages through WaitFor.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 037 Factoring on the SQL Server stand-in: FACTOR_SEZNAM lists the factorings of a factoring
''' company entered here; a new factoring without the company is refused, and dropped again when
''' the window is closed.
''' </summary>
<Collection("Start")>
Public Class FactoringTests
    Implements IDisposable

    ''' <summary>
    ''' ID of the contact inserted in the constructor; both seeded documents point at it and Dispose
    ''' deletes by it.
    ''' </summary>
    Private ReadOnly Partner As Integer
    ''' <summary>
    ''' Text of each message box the timer caught; tests expect it empty or holding exactly one
    ''' message.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, so it fires during WaitFor's
    ''' DoEvents on the test thread.
    ''' </summary>
    Private ReadOnly Watch As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the language from before
    ''' it is overwritten with cs, for Dispose to restore.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        ' The language the login sets.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' What MapClasses hands in.
        Core.NETCore.Doklady.Ostatni.Factoring.SetNew(IxleZa.Factoring.PCLFactoring.GetNew)
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Factor 037', 0); SELECT SCOPE_IDENTITY()"))
        ' Each entry is "number|amount": part 0 fills both number columns and part 1 both amount
        ' columns, giving 1000 + 2500 = 3500.
        For Each Radek In {"FAC037-1|1000", "FAC037-2|2500"}
            Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, Cislo_Interni, ID_Kontakt, ID_Stredisko, ID_Mena, ID_Mena_Cizi, Kurz, Castka, Castka_Cizi) " &
                  "VALUES (5, 15559, getdate(), getdate(), N'" & Radek.Split("|"c)(0) & "', N'" & Radek.Split("|"c)(0) & "', @ID, 1, 1, 1, 1, " & Radek.Split("|"c)(1) & ", " & Radek.Split("|"c)(1) & ")", Partner)
        Next
        AddHandler Watch.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
                                       ' The box's text is read by joining all its private string
                                       ' fields.
                                       Shown.Add(String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                       f.Close()
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
        ' Documents go first because they reference the contact by ID_Kontakt.
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", Partner)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            ' Only forms from the factoring assembly are disposed, so the main window stays open.
            If f.GetType.Assembly Is GetType(IxleZa.Factoring.PCLFactoring).Assembly Then f.Dispose()
        Next
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        ' After 60 seconds the loop gives up and the Assert below fails instead of hanging.
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' Done is evaluated once more, so a condition met on the last pass still passes.
        Assert.True(Done())
    End Sub

    Private Shared Function Seznam() As IxleZa.Factoring.FrmSeznamFactoring
        ' As 020's RunModuleInternal opens FACTOR_SEZNAM (right 134).
        Dim f As New IxleZa.Factoring.FrmSeznamFactoring
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SeznamFactoringu()
        Dim Grid = Find(Of UltraGrid)(Seznam(), "Grd")
        ' Appending "" turns a missing name into text before CStr, and the filter ignores rows
        ' from other data in the table.
        Dim Moje = Function() Grid.Rows.Cast(Of UltraGridRow).Where(Function(r) CStr(r.Cells("Nazev_Firmy").Value & "") = "Factor 037").ToList
        ' Moje re-reads the grid on each call, so WaitFor sees rows as they appear.
        WaitFor(Function() Moje().Count = 2)
        ' Sorting makes the check independent of the grid's row order.
        Assert.Equal({"FAC037-1", "FAC037-2"}, Moje().Select(Function(r) CStr(r.Cells("Cislo_Dokladu").Value)).OrderBy(Function(c) c))
        Assert.Equal(3500.0, Moje().Sum(Function(r) CDbl(r.Cells("Zbyva_Uhradit").Value)))
    End Sub

    ''' <summary>The find bar's amount range 2000 to 3000 lists the factoring of 2500 only.</summary>
    <Fact>
    Public Sub SeznamFactoringuPodleCastky()
        Dim f = Seznam()
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        Dim Moje = Function() Grid.Rows.Cast(Of UltraGridRow).Where(Function(r) CStr(r.Cells("Nazev_Firmy").Value & "") = "Factor 037").Select(Function(r) CStr(r.Cells("Cislo_Dokladu").Value)).ToList
        WaitFor(Function() Moje().Count = 2)
        Dim Hledat = Find(Of Core.AXFindBar)(f, "AxFindBar1")
        ' The range 2000 to 3000 keeps 2500 and drops 1000.
        Hledat.FilterValue = True : Hledat.FilterValueFrom = 2000 : Hledat.FilterValueTo = 3000
        ' The filter takes effect only when the list is loaded again.
        Find(Of IxleZa.Factoring.Factoring_Seznam)(f, "Factoring_Seznam1").Nacist()
        Assert.Equal({"FAC037-2"}, Moje())
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub NovyFactoringBezFirmySeNeulozi()
        Dim f = Seznam()
        ' The count covers all documents of this kind, so only its change is checked.
        Dim Pred = CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID_DruhDokladu=15559"))
        Dim Nastroje = Find(Of Control)(f, "Factoring_Seznam1")
        ' The "Nový" item is searched for in every tool strip nested in the control.
        FindAll(Of ToolStrip)(Nastroje).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Nový").PerformClick()
        Dim Okno = Application.OpenForms.OfType(Of IxleZa.Factoring.Factoring).Single
        ' The new document is written when the window opens, before anything is confirmed.
        Assert.Equal(Pred + 1, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID_DruhDokladu=15559")))
        Find(Of Button)(Okno, "BtnOK").PerformClick()
        ' OK without a company is refused with a message box, which the timer catches.
        WaitFor(Function() Shown.Count > 0)
        Assert.Contains("Factoringová firma musí být určena.", Shown.Single)
        Assert.True(Okno.Visible)
        ' Closed without saving: the new document is dropped.
        Find(Of Button)(Okno, "BtnStorno").PerformClick()
        Assert.Equal(Pred, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID_DruhDokladu=15559")))
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        ' Depth-first: descendants of each child come before the child itself.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function
End Class
