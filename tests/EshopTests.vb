Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' The web shop's administration (024 IxleZa.Eshop, menu keys ESHOP_*) through its own screens on
''' the SQL Server stand-in: visits, requests, pages, links, downloads and the brands the shop
''' shows per catalogue group (db/71_eshop.sql; groups and brands of db/65_tecdoc.sql).
''' </summary>
<Collection("Start")>
Public Class EshopTests
    Implements IDisposable

    Private ReadOnly Made As New List(Of String)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(New NoMainForm)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Stmt In Made
            Value(Stmt)
        Next
    End Sub

    ''' <summary>Inserts a row and notes its removal; returns its ID.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Clicks the toolbar item that shows the tool's caption.</summary>
    Private Shared Sub Tool(Holder As Control, Key As String)
        Dim Nastroje = CType(Holder.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Holder), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Caption = Nastroje.Tools(Key).SharedProps.Caption
        Dim Items = Descendants(Holder).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem))
        Items.First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Action, answering every message box it shows with Answer; returns their count.</summary>
    Private Shared Function Answering(Action As Action, Answer As DialogResult) As Integer
        Dim Answered As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
                                      If Box Is Nothing Then Return
                                      Answered.Add(Box)
                                      Box.BeginInvoke(New MethodInvoker(Sub() Box.DialogResult = Answer))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Return Answered.Count
    End Function

    Private Shared Sub SelectRow(Grd As UltraGrid, Column As String, Value As Object)
        Dim Row = Grd.Rows.Cast(Of UltraGridRow).First(Function(r) Equals(r.Cells(Column).Value, Value))
        Grd.Selected.Rows.Clear()
        Row.Activate()
        Row.Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ESHOP_NAVSTEVY_ListsVisitsAndBlocksTheirAddress()
        Dim Partner = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, Mesto) VALUES (N'Eshop Zákazník', N'Brno')")
        Dim Visit = Insert("SHOP_Visits", "INSERT INTO SHOP_Visits (ID_Kontakt, ID_Provozovna, SessionType, Datum_LogIn, Datum_LogOut, Queries, IP) VALUES (" & Partner & ", " & Partner & ", 0, getdate(), getdate(), 7, N'10.9.8.7')")
        Made.Insert(0, "DELETE FROM SHOP_BlackList WHERE IPAdresa=N'10.9.8.7'")
        ' As MainForm's RunModuleInternal opens ESHOP_NAVSTEVY.
        Using F As New IxleZa.Eshop.FrmPrehledNavstev
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("id").Value) = Visit)
            Assert.Equal("Eshop Zákazník", Row.Cells("Odberatel").Value)
            Assert.Equal("Partner", Row.Cells("TypZaznamu").Value)
            Assert.Equal("Brno", Row.Cells("ADR_Mesto").Value)
            Assert.Equal("Ne", Row.Cells("Blokovano").Value)
            SelectRow(Grd, "id", Visit)
            Assert.Equal(1, Answering(Sub() Tool(F, "AddToBlackList"), DialogResult.Yes))
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SHOP_BlackList WHERE IPAdresa=N'10.9.8.7'")))
            Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("id").Value) = Visit)
            Assert.Equal("Ano", Row.Cells("Blokovano").Value)
        End Using
    End Sub
End Class
