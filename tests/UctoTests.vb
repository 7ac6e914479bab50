Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Ucto

''' <summary>
''' 028 accounting, each screen opened as MainForm's RunModuleInternal opens its menu key and
''' driven through its own controls on the SQL Server stand-in: journal entries entered through
''' the journal's own dialog, listed, summed and checked, and the other accounting screens on them.
''' </summary>
<Collection("Start")>
Public Class UctoTests
    Implements IDisposable

    Private ReadOnly Ucty As New List(Of Integer)
    Private ReadOnly Zapisy As New List(Of Integer)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(New NoMainForm)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('311901', N'Odběratelé test', 1); SELECT SCOPE_IDENTITY()")))
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('604901', N'Tržby test', 4); SELECT SCOPE_IDENTITY()")))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM UCTO_Denik WHERE UCT_MD_Raw IN ('311901', '604901') OR UCT_DL_Raw IN ('311901', '604901')")
        For Each ID In Ucty
            Value("DELETE FROM UCTO_Predkontace WHERE ID=@ID", ID)
        Next
    End Sub

#Region "Helpers"
    Private Shared Function Open(Of T As Form)(F As T) As T
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Clicks the shown toolbar item with this caption, as the user does.</summary>
    Private Shared Sub ClickTool(C As Control, Caption As String)
        Dim Items As New List(Of ToolStripItem)
        For Each s In All(C).OfType(Of ToolStrip)()
            Items.AddRange(s.Items.Cast(Of ToolStripItem))
        Next
        Items.First(Function(i) i.Text = Caption AndAlso i.Enabled).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Iterator Function All(C As Control) As IEnumerable(Of Control)
        For Each Ch As Control In C.Controls
            Yield Ch
            For Each D In All(Ch)
                Yield D
            Next
        Next
    End Function

    ''' <summary>Runs Action, which opens the journal entry dialog modally; Fill gets the open dialog.</summary>
    Private Shared Sub WithDialog(Action As Action, Fill As Action(Of Core.FrmUpravaZaznamu))
        Dim Done As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Done Then Return
                                      Dim Dlg = Application.OpenForms.OfType(Of Core.FrmUpravaZaznamu).LastOrDefault()
                                      If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                      Done = True
                                      Fill(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.True(Done)
    End Sub

    ''' <summary>Fills the entry dialog (date, MD and DAL account by number, amount, text) and confirms it.</summary>
    Private Shared Function Zapis(Datum As Date, MD As String, DL As String, Castka As Decimal, Text As String) As Action(Of Core.FrmUpravaZaznamu)
        Return Sub(Dlg)
                   Find(Of DateTimePicker)(Dlg, "DteDatum").Value = Datum
                   For Each Pole In {"MD", "DL"}
                       Dim Cbo = Find(Of ComboBox)(Dlg, "Cbo" & Pole)
                       Cbo.SelectedItem = Cbo.Items.Cast(Of KeyValuePair(Of Integer, String)).First(Function(p) p.Value.StartsWith(If(Pole = "MD", MD, DL)))
                   Next
                   Find(Of NumericUpDown)(Dlg, "NumCastka").Value = Castka
                   Find(Of TextBox)(Dlg, "TxtText").Text = Text
                   Find(Of Button)(Dlg, "BtnOK").PerformClick()
               End Sub
    End Function

    Private Shared Function Rows(Grd As UltraGrid) As List(Of UltraGridRow)
        Return Grd.Rows.Cast(Of UltraGridRow).ToList()
    End Function
#End Region

    <Fact>
    Public Sub UCTO_DENIK_AnEntryEnteredInTheJournalIsListed()
        Using F = Open(New FrmDenikUcetnichOperaci)
            WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "311901", "604901", 1500D, "Faktura test"))
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim R = Rows(Grd).Single(Function(x) x.Cells("UCT_MD").Value & "" = "311901")
            Assert.Equal("604901", R.Cells("UCT_DL").Value & "")
            Assert.Equal(1500D, CDec(R.Cells("UCT_MD_Castka").Value))
            Assert.Equal("Tržby test", R.Cells("NazevDL").Value & "")
            Assert.Equal("Faktura test", R.Cells("PopisPolozky").Value & "")
        End Using
    End Sub
End Class
