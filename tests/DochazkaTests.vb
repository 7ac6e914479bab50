Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Main toolbar tool 'Docházka' (Ixleza.Dochazka.frmDochazka) through 060's own code on the SQL
''' Server stand-in: the month's days listed in order with their type (working day, Saturday, Sunday or
''' the holiday's name from the holiday list); DOCHAZKA_PREHLED's attendance entries.
''' </summary>
<Collection("Start")>
Public Class DochazkaTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        ' The start takes the language from the connect dialog; a Czech user here.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

    ''' <summary>Opens the screen as MainForm's RunModuleInternal does for 'Docházka' and picks the month.</summary>
    Private Shared Function Open(Rok As Integer, Mesic As Integer) As Ixleza.Dochazka.frmDochazka
        Dim F As New Ixleza.Dochazka.frmDochazka
        F.Show()
        Application.DoEvents()
        Find(Of UltraComboEditor)(F, "cboRok").Value = Rok
        Find(Of UltraComboEditor)(F, "cboMesic").Value = Mesic
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function TypDne(Grd As UltraGrid, Den As Integer) As String
        For Each r As UltraGridRow In Grd.Rows
            If CInt(r.Cells("Den").Value) = Den Then Return r.Cells("TypDne").Value & ""
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Dochazka_ListsTheMonthsDaysInOrderWithTheirType()
        Using F = Open(2026, 12)
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' 1.12. to 31.12. in order, as SQL Server's UNION (one SELECT a day) hands them.
            Assert.Equal(Enumerable.Range(1, 31), Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("Den").Value)))
            Assert.Equal("Pracovní den", TypDne(Grd, 1))
            Assert.Equal("Štědrý den", TypDne(Grd, 24))
            ' 26.12.2026 is a Saturday and a holiday: the holiday's name wins.
            Assert.Equal("2. svátek vánoční", TypDne(Grd, 26))
            Assert.Equal("Neděle", TypDne(Grd, 27))
        End Using
    End Sub

    <Fact>
    Public Sub Dochazka_ANewHolidayAndAnotherMonthReload()
        Dim ID = CInt(Value("INSERT INTO KALENDAR_SeznamSvatku (Nazev, Mesic, Den) VALUES (N'Firemní den', 2, 10); SELECT SCOPE_IDENTITY()"))
        Try
            Using F = Open(2027, 2)
                Dim Grd = Find(Of UltraGrid)(F, "Grd")
                Assert.Equal(28, Grd.Rows.Count)
                Assert.Equal("Firemní den", TypDne(Grd, 10))
                Assert.Equal("Sobota", TypDne(Grd, 13))
                ' Another year: February 2028 has 29 days.
                Find(Of UltraComboEditor)(F, "cboRok").Value = 2028
                Application.DoEvents()
                Assert.Equal(29, Grd.Rows.Count)
            End Using
        Finally
            Value("DELETE FROM KALENDAR_SeznamSvatku WHERE ID=@ID", ID)
        End Try
    End Sub

    ''' <summary>
    ''' DOCHAZKA_PREHLED: the detail's New opens an entry on today, saved for admin as Příchod 8:00 and
    ''' Odchod 16:30 and listed with its duration; Edit shows the entry and saves a later Odchod.
    ''' </summary>
    <Fact>
    Public Sub DOCHAZKA_PREHLED_AnEntryAddedThroughNewIsListedAndEdited()
        Dim Posledni = CInt(Value("SELECT isnull(max(ID), 0) FROM PERSONALISTIKA_VykazPrace_Detaily"))
        Try
            MainWindow.RunModule("DOCHAZKA_PREHLED")
            Using F = Application.OpenForms.OfType(Of Ixleza.Dochazka.FrmDochazkaPrehledDleZamestnance).Last
                Dim Detail = Find(Of Ixleza.Dochazka.AX_DochazkaDetail)(F, "AX_DochazkaDetail1")
                Dim Radek = Function() Find(Of UltraGrid)(Detail, "grd").Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) > Posledni)
                Assert.Empty(ErrorBoxes(Sub() VydejkaEditorTests.ClickTool(Detail, "New"), Sub(d) Zapsat(d, 16, 30)))
                Dim R = Radek()
                Assert.Equal({"08:00", "Příchod", "Odchod", "08:30:00"}, {R.Cells("Hodiny").Value, R.Cells("NazevAkce").Value, R.Cells("NazevProtiAkce").Value, R.Cells("DobaTrvaniAkce").Value})

                Dim Zobrazeno As String = Nothing
                R.Selected = True
                Assert.Empty(ErrorBoxes(Sub() VydejkaEditorTests.ClickTool(Detail, "Edit"), Sub(d) Zobrazeno = Zapsat(d, 17, 0)))
                Assert.Equal("Správce Admin, Příchod 08:00, Odchod 16:30", Zobrazeno)
                Assert.Equal("09:00:00", Radek().Cells("DobaTrvaniAkce").Value)
            End Using
        Finally
            Value("DELETE PERSONALISTIKA_VykazPrace_Detaily WHERE ID>@ID", Posledni)
        End Try
    End Sub

    ''' <summary>Saves the entry dialog for admin, Příchod at 8:00, Odchod at the given time; returns what it showed.</summary>
    Private Shared Function Zapsat(d As Form, OdchodHodiny As Integer, OdchodMinuty As Integer) As String
        Dim Combo = Function(Name As String) Find(Of UltraCombo)(d, Name)
        Dim Cas = Function(Hodiny As String, Minuty As String) Find(Of UltraNumericEditor)(d, Hodiny).Text & ":" & Find(Of UltraNumericEditor)(d, Minuty).Text
        Dim Zobrazeno = Combo("cboUzivatel").Text & ", " & Combo("cboAkcePocatek").Text & " " & Cas("Akce_Hodiny", "Akce_Minuty") & ", " & Combo("UltraCombo1").Text & " " & Cas("ProtiAkce_Hodiny", "Protiakce_Minuty")
        Combo("cboUzivatel").Value = 1
        Combo("cboAkcePocatek").Text = "Příchod"
        Combo("UltraCombo1").Text = "Odchod"
        Find(Of UltraNumericEditor)(d, "Akce_Hodiny").Value = 8
        Find(Of UltraNumericEditor)(d, "Akce_Minuty").Value = 0
        Find(Of UltraNumericEditor)(d, "ProtiAkce_Hodiny").Value = OdchodHodiny
        Find(Of UltraNumericEditor)(d, "Protiakce_Minuty").Value = OdchodMinuty
        Find(Of Button)(d, "BtnOK").PerformClick()
        Return Zobrazeno
    End Function
End Class
