' Tests for the report screen frmAdvancedReporting. The constructor inserts a SMERNICE row and a
' report listed in group "Testy AR", writes a small report definition to a temporary file and
' stores it with SaveReport; Dispose deletes both rows. Each test selects the report's node in the
' TreeOuts tree, clicks the Spustit item found in any ToolStrip of the form, and checks what the
' viewer shows or exports. The export test fills the modal save dialog from a timer, because the
' Export click returns only once that dialog has closed.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Menu key GRAFY_OBRATY (IxleZa.AdvancedReporting.frmAdvancedReporting) through 049's own code:
''' the reports by group, and one run in the viewer of the report engine stand-in.
''' </summary>
<Collection("Start")>
Public Class AdvancedReportingTests
    Implements IDisposable
    Private ReadOnly IDReport As Integer
    Private ReadOnly IDSmernice As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The row the report's SMERNICE table must list; its name is what the tests look for in
        ' the rows.
        IDSmernice = CInt(Value("INSERT INTO SMERNICE (Nazev, ID_Vrstva) VALUES (N'Směrnice přehledu AR', 1); SELECT SCOPE_IDENTITY()"))
        IDReport = CInt(Value("INSERT INTO AdvancedReporting_ListOfReports (Nazev, Skupina) VALUES (N'Směrnice AR', N'Testy AR'); SELECT SCOPE_IDENTITY()"))
        Dim File = IO.Path.GetTempFileName
        ' The title, the SMERNICE table and the Kod_Cizi text object are what the tests later find
        ' in the viewer's header, its rows and the exported file.
        IO.File.WriteAllText(File, "<Report Title=""Směrnice AR""><Table Name=""SMERNICE"" /><Text Name=""Kod_Cizi"">Přehled</Text></Report>")
        Core.AdvancedReporting.IO.SaveReport(File, IDReport)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE AdvancedReporting_ListOfReports WHERE ID=@ID", IDReport)
        Value("DELETE SMERNICE WHERE ID=@ID", IDSmernice)
    End Sub

    <Fact>
    Public Sub RunShowsTheReportsRowsInTheViewer()
        Using F As New IxleZa.AdvancedReporting.frmAdvancedReporting(True)
            F.Show()
            Dim Tree = Find(Of UltraTree)(F, "TreeOuts")
            ' Group nodes are keyed by "L1_" plus the group name, and report nodes under them by
            ' the report's ID as text.
            Dim Node = Tree.Nodes("L1_Testy AR").Nodes(CStr(IDReport))
            Assert.Equal("Směrnice AR", Node.Text)
            Node.Selected = True
            ' Lets the selection's handlers run, so the toolbar is updated before Run.Enabled is
            ' checked.
            Application.DoEvents()
            ' The toolbar's Spustit (Run), enabled for a report node.
            Dim Run = Strips(F).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Spustit")
            Assert.True(Run.Enabled)
            Run.PerformClick()
            Dim Viewer = Find(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(F, "CrystalReportViewer1")
            Assert.Contains("Přehled", Viewer.Header.Text)
            Dim Rows = DirectCast(Viewer.Grid.DataSource, DataTable).Rows.Cast(Of DataRow)
            Assert.Contains("Směrnice přehledu AR", Rows.Select(Function(r) CStr(r("Nazev") & "")))
        End Using
    End Sub

    ''' <summary>
    ''' The shown report exported with the form's Export button (the viewer's ExportReport): the file
    ''' named in the save dialog holds the report's title, its text object and its rows.
    ''' </summary>
    <Fact>
    Public Sub ExportWritesTheShownReportToTheChosenFile()
        Dim Soubor = IO.Path.Combine(IO.Path.GetTempPath, "ar-export-" & IDReport & ".txt")
        Using F As New IxleZa.AdvancedReporting.frmAdvancedReporting(True)
            F.Show()
            Find(Of UltraTree)(F, "TreeOuts").Nodes("L1_Testy AR").Nodes(CStr(IDReport)).Selected = True
            Application.DoEvents()
            Strips(F).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Spustit").PerformClick()
            ' The save dialog: the file's name typed, then its Save button.
            Using Tick As New Timer With {.Interval = 200}
                AddHandler Tick.Tick, Sub()
                                          ' The dialog is taken to be the last open form that is
                                          ' both modal and visible; until it appears the tick does
                                          ' nothing.
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(d) d.Modal AndAlso d.Visible)
                                          If Dlg Is Nothing Then Return
                                          ' Stopping at once keeps a later tick from handling the
                                          ' same dialog twice.
                                          Tick.Stop()
                                          ' The editable combo box is taken as the file-name box.
                                          All(Dlg).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Soubor
                                          ' The & is removed because it marks the button's access
                                          ' key in its text.
                                          All(Dlg).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                                      End Sub
                Tick.Start()
                Find(Of Ixleza.Controls.IStandardButton)(F, "btnExport").PerformClick()
            End Using
        End Using
        Try
            Dim Text = IO.File.ReadAllText(Soubor)
            Assert.StartsWith("Směrnice AR", Text)
            Assert.Contains("Kod_Cizi: Přehled", Text)
            Assert.Contains("Směrnice přehledu AR", Text)
        Finally
            IO.File.Delete(Soubor)
        End Try
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        ' Walks the whole control tree, each control's descendants followed by the control itself,
        ' so controls nested in panels are found too.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) All(x).Concat({x}))
    End Function

    Private Shared Function Strips(c As Control) As IEnumerable(Of ToolStrip)
        ' Collects ToolStrips at every depth, since the Spustit item may sit in a strip inside a
        ' container.
        Return c.Controls.OfType(Of ToolStrip).Concat(c.Controls.Cast(Of Control).SelectMany(Function(x) Strips(x)))
    End Function
End Class
