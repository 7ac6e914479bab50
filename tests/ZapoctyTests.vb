Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 001 Zapocty on the SQL Server stand-in: a partner with a received invoice (a liability) and an
''' issued invoice (a receivable); ZAPOC_SEZNAM lists the offsets, a new offset of the two is made
''' through the list (partner picked in 046's picker, documents picked on the offset's two tabs),
''' printed to the print server's queue and saved; an offset without a partner is refused.
''' </summary>
<Collection("Start")>
Public Class ZapoctyTests
    Implements IDisposable

    Private ReadOnly Made As New List(Of String)
    Private ReadOnly Partner As Integer
    Private ReadOnly Shown As New List(Of String)
    Private ReadOnly Watch As New Timer With {.Interval = 100}
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        ' The language the login sets.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' What MapClasses hands in.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Core.NETCore.Doklady.Ostatni.Zapocet.SetNew(IxleZa.Zapocty.PCLZapocty.GetNew)
        ' Documents open inside the main window.
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Partner = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena) VALUES (N'Partner Zápočet', 0, 1)")
        Doklad(1, "FP001-1", 1210)
        Doklad(2, "FV001-1", 605)
        ' A message box is noted and answered Yes (or closed), so no test waits on it.
        AddHandler Watch.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
                                       Shown.Add(String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                       f.DialogResult = DialogResult.Yes
                                       f.Close()
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Value("DELETE FROM DOKLADY_Zapocty WHERE ID_Zapocet IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")")
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")")
        Value("DELETE FROM OBROLIN_PrintSpooler WHERE ReportName=N'Zápočet'")
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=" & Partner)
        For Each s In Made
            Value(s)
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Zapocty.PCLZapocty).Assembly Then f.Dispose()
        Next
    End Sub

#Region "Helpers"
    Private Function Insert(Table As String, Sql As String) As Integer
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>An unpaid invoice of yesterday of type 1 (received) or 2 (issued), in CZK.</summary>
    Private Sub Doklad(Typ As Integer, Cislo As String, Castka As Double)
        Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, ID_Mena_Cizi, Kurz, Castka, Castka_Cizi, Je_Uhrazeno) " &
              "VALUES (" & Typ & ", 1, dateadd(day, -1, getdate()), dateadd(day, 10, getdate()), N'" & Cislo & "', " & Partner & ", 1, 1, 1, 1, " & Str(Castka) & ", " & Str(Castka) & ", 0)")
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>Runs Action, which opens a modal window; Act gets it on each tick until it returns True.</summary>
    Private Shared Sub WithDialog(Action As Action, Match As Func(Of Form, Boolean), Act As Func(Of Form, Boolean))
        Dim Done As Boolean = False
        Dim Konec = Now.AddMinutes(2)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' After two minutes the windows still open are cancelled (the test fails).
                                      If Done OrElse Prosle(Konec) Then Return
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(d) d.Visible AndAlso d.Modal AndAlso Match(d))
                                      If Dlg IsNot Nothing Then Done = Act(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.True(Done)
    End Sub

    Private Shared Sub Tool(c As Control, Text As String)
        FindAll(Of ToolStrip)(c).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = Text).PerformClick()
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function

    ''' <summary>The document picker: the row of document Cislo selected and confirmed.</summary>
    Private Shared Function VybratDoklad(d As Form, Cislo As String) As Boolean
        Dim Grd = Find(Of DataGridView)(d, "Grd")
        Dim Radek = Grd.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells("Cislo_Dokladu").Value) = Cislo)
        If Radek Is Nothing Then Return False
        Grd.ClearSelection()
        Radek.Selected = True
        Find(Of Button)(d, "BtnOK").PerformClick()
        Return True
    End Function

    ''' <summary>046's partner picker: the partner's row selected once the list has loaded, and OK.</summary>
    Private Function VybratPartnera(d As Form) As Boolean
        Dim Grd = Find(Of UltraGrid)(d, "Grd")
        Dim Radek = Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = Partner)
        If Radek Is Nothing Then Return False
        Radek.Selected = True
        Grd.ActiveRow = Radek
        Find(Of Button)(d, "BtnOK").PerformClick()
        Return True
    End Function

    ''' <summary>A click on a label-like button (NButton), as the user's click raises it.</summary>
    Private Shared Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Zapocty() As IxleZa.Zapocty.FrmSeznamZapoctu
        ' As 020's RunModuleInternal opens ZAPOC_SEZNAM (right 96).
        Dim f As New IxleZa.Zapocty.FrmSeznamZapoctu
        f.Show()
        Return f
    End Function
#End Region

    <Fact>
    Public Sub NovyZapocetPohledavkyAZavazku()
        ' The offset's print form of db/ (print group 23).
        Dim Report = CInt(Value("SELECT ID FROM PRINT_Report WHERE ID_Skupina=23"))
        Dim Seznam = Zapocty()
        Dim Grid = Find(Of UltraGrid)(Seznam, "DocumentGrid")
        ' Nový: the partner is picked in 046's list, and the offset opens in its window.
        WithDialog(Sub() Tool(Seznam, "Nový"), Function(d) d.GetType.Name = "UI_Seznam", AddressOf VybratPartnera)
        Dim Okno = Application.OpenForms.OfType(Of IxleZa.Zapocty.FrmZapocet).Single
        Dim ID = CInt(Value("SELECT ID FROM DOKLADY WHERE ID_DruhDokladu=15551 AND ID_Kontakt=@ID", Partner))
        ' The liability on the Závazky tab, the receivable on the Pohledávky tab.
        WithDialog(Sub() Tool(Find(Of Control)(Okno, "Synaptic_Zapocty_Doklady1"), "Nový"), Function(d) d.Text = "Výběr dokladů", Function(d) VybratDoklad(d, "FP001-1"))
        WithDialog(Sub() Tool(Find(Of Control)(Okno, "Synaptic_Zapocty_Doklady2"), "Nový"), Function(d) d.Text = "Výběr dokladů", Function(d) VybratDoklad(d, "FV001-1"))
        Assert.Equal(-1210.0, CDbl(Value("SELECT Castka_Pouzita_Cizi FROM DOKLADY_Zapocty WHERE ID_Zapocet=@ID AND ID_Typ=1", ID)))
        Assert.Equal(605.0, CDbl(Value("SELECT Castka_Pouzita_Cizi FROM DOKLADY_Zapocty WHERE ID_Zapocet=@ID AND ID_Typ=2", ID)))
        ' We owe the partner what is left: 605 - 1210.
        Assert.Equal(-605.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", ID)))
        ' Tisk saves the offset (its final number) and puts it in the print server's queue.
        WithDialog(Sub() Klik(Find(Of Control)(Okno, "btnPrint")), Function(d) d.Text = "Zápočet",
                   Function(d)
                       Find(Of Button)(d, "btnTisk").PerformClick()
                       Return True
                   End Function)
        ' Other tests' print jobs may name a document of the same ID: only this report's job counts.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM OBROLIN_PrintSpooler WHERE ReportQry='" & ID & "' AND ID_Report=" & Report)))
        Dim Cislo = CStr(Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", ID))
        Assert.Equal("Partner Zápočet", Value("SELECT Adresa_ODB_Nazev FROM DOKLADY WHERE ID=@ID", ID))
        Okno.ConfirmDialog()
        ' The list shows it with the partner and the amount.
        Tool(Seznam, "Aktualizovat")
        WaitFor(Function() Grid.Rows.Cast(Of UltraGridRow).Any(Function(r) CInt(r.Cells("ID").Value) = ID))
        Dim Radek = Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID)
        Assert.Equal("Partner Zápočet", Radek.Cells("Nazev_Firmy").Value)
        Assert.Equal(Cislo, Radek.Cells("Cislo_Dokladu").Value)
        Assert.Equal(-605.0, CDbl(Radek.Cells("Castka").Value))
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub ZapocetBezPartneraSeNeulozi()
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, ID_Mena_Cizi, Kurz) " &
                            "VALUES (3, 15551, getdate(), getdate(), N'ZAP001-X', @ID, 1, 1, 1, 1); SELECT SCOPE_IDENTITY()", Partner))
        Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Open(ID)
        Dim Okno = Application.OpenForms.OfType(Of IxleZa.Zapocty.FrmZapocet).Single
        Find(Of Ixleza.Partneri.ctlPartner)(Okno, "AX_Zakaznik1").IDKontakt = -1
        Find(Of Control)(Okno, "TxtPoznamka").Text = "bez partnera"
        Okno.ConfirmDialog()
        WaitFor(Function() Shown.Count > 0)
        Assert.Contains("Zákazník musí být určen.", Shown.Single)
        Assert.True(Okno.Visible)
        Assert.Equal(Partner, CInt(Value("SELECT ID_Kontakt FROM DOKLADY WHERE ID=@ID", ID)))
        Assert.Equal("", Value("SELECT isnull(Poznamka, '') FROM DOKLADY WHERE ID=@ID", ID))
    End Sub
    <Fact>
    Public Sub ZavazekSeZapocitavaJenZaporne()
        ' An offset of the partner with the liability set off at -1210; its item edited to +100 is
        ' refused (a liability is set off with a negative amount) and stays as it was.
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, ID_Mena_Cizi, Kurz) " &
                            "VALUES (3, 15551, getdate(), getdate(), N'ZAP001-Y', @ID, 1, 1, 1, 1); SELECT SCOPE_IDENTITY()", Partner))
        Value("INSERT INTO DOKLADY_Zapocty (ID_Typ, ID_Zapocet, ID_Doklad, ID_Mena, ID_Mena_Cizi, Castka_Pouzita, Castka_Pouzita_Cizi, Kurz) " &
              "SELECT 1, " & ID & ", ID, 1, 1, -1210, -1210, 1 FROM DOKLADY WHERE Cislo_Dokladu=N'FP001-1'")
        Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Open(ID)
        Dim Zavazky = Find(Of Control)(Application.OpenForms.OfType(Of IxleZa.Zapocty.FrmZapocet).Single, "Synaptic_Zapocty_Doklady1")
        Dim Grd = Find(Of UltraGrid)(Zavazky, "Grd")
        Grd.Rows(0).Selected = True
        Grd.ActiveRow = Grd.Rows(0)
        WithDialog(Sub() Tool(Zavazky, "Otevřít"), Function(d) TypeOf d Is IxleZa.Zapocty.AddPolozkaZapocet,
                   Function(d)
                       Find(Of Control)(d, "nm_CastkaCizi").Text = "100"
                       DirectCast(d, Ixleza.Controls.NForm).ConfirmDialog()
                       d.Close()
                       Return True
                   End Function)
        Assert.Contains("U závazku musí být částka vždy záporné číslo.", Shown.Single)
        Assert.Equal(-1210.0, CDbl(Value("SELECT Castka_Pouzita_Cizi FROM DOKLADY_Zapocty WHERE ID_Zapocet=@ID", ID)))
    End Sub

    <Fact>
    Public Sub UhraditDokladyVcetneHaleru()
        ' An offset of a liability of 444,50 against a receivable of 1 210: "Uhradit doklady" pays
        ' the liability its 444,50, not 444.
        Doklad(1, "FP001-2", 444.5)
        Doklad(2, "FV001-2", 1210)
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, ID_Mena_Cizi, Kurz) " &
                            "VALUES (3, 15551, getdate(), getdate(), N'ZAP001-Z', @ID, 1, 1, 1, 1); SELECT SCOPE_IDENTITY()", Partner))
        Value("INSERT INTO DOKLADY_Zapocty (ID_Typ, ID_Zapocet, ID_Doklad, ID_Mena, ID_Mena_Cizi, Castka_Pouzita, Castka_Pouzita_Cizi, Kurz) " &
              "SELECT ID_TypDokladu, " & ID & ", ID, 1, 1, CASE ID_TypDokladu WHEN 1 THEN -Castka ELSE Castka END, CASE ID_TypDokladu WHEN 1 THEN -Castka ELSE Castka END, 1 " &
              "FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu IN (N'FP001-2', N'FV001-2')", Partner)
        Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Open(ID)
        Klik(Find(Of Control)(Application.OpenForms.OfType(Of IxleZa.Zapocty.FrmZapocet).Single, "NButton2"))
        Assert.Equal(444.5, CDbl(Value("SELECT sum(U.Castka) FROM DOKLADY_Uhrady U JOIN DOKLADY D ON D.ID=U.ID_Doklad WHERE D.ID_Kontakt=@ID AND D.Cislo_Dokladu=N'FP001-2'", Partner)))
    End Sub

    <Fact>
    Public Sub NovyZapocetJinehoZakaznika()
        ' A new offset for the partner whose customer is changed on the form before its first
        ' save belongs to the customer chosen.
        Dim Jiny = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena) VALUES (N'Jiný partner Zápočet', 0, 1)")
        Made.Insert(0, "DELETE FROM DOKLADY WHERE ID_Kontakt=" & Jiny)
        Dim ID = Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Add(Partner)
        Dim Okno = Application.OpenForms.OfType(Of IxleZa.Zapocty.FrmZapocet).Single
        Find(Of Ixleza.Partneri.ctlPartner)(Okno, "AX_Zakaznik1").IDKontakt = Jiny
        Okno.ConfirmDialog()
        Assert.Equal(Jiny, CInt(Value("SELECT ID_Kontakt FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    <Fact>
    Public Sub TiskVUzamcenemObdobiNeuklada()
        ' An offset of a locked month: Tisk prints it without saving the note changed on the form.
        Insert("PERIODY_Uzamceni", "INSERT INTO PERIODY_Uzamceni (Rok, Mesic) VALUES (2001, 1)")
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, ID_Mena_Cizi, Kurz, UCT_Rok, UCT_Mesic) " &
                            "VALUES (3, 15551, '2001-01-15', '2001-01-15', N'ZAP001-U', @ID, 1, 1, 1, 1, 2001, 1); SELECT SCOPE_IDENTITY()", Partner))
        Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Open(ID)
        Dim Okno = Application.OpenForms.OfType(Of IxleZa.Zapocty.FrmZapocet).Single
        Find(Of Control)(Okno, "TxtPoznamka").Text = "v uzamčeném měsíci"
        WithDialog(Sub() Klik(Find(Of Control)(Okno, "btnPrint")), Function(d) d.Text = "Zápočet",
                   Function(d)
                       d.Close()
                       Return True
                   End Function)
        Assert.Equal("", Value("SELECT isnull(Poznamka, '') FROM DOKLADY WHERE ID=@ID", ID))
    End Sub
End Class
