Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Main toolbar tool 'Docházka' (Ixleza.Dochazka.frmDochazka) through 060's own code on the SQL
''' Server stand-in: the month's days listed with their type (working day, Saturday, Sunday or the
''' holiday's name from the holiday list).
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
    Public Sub Dochazka_ListsTheMonthsDaysWithTheirType()
        Using F = Open(2026, 12)
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Assert.Equal(31, Grd.Rows.Count)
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
End Class
