Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports IxleZa.Uzivatele.Uzivatele

''' <summary>
''' Menu key UZIVATELE_PRISTUPY (IxleZa.Uzivatele.Uzivatele.FrmPrehledPristupu) through 007's own
''' code on the SQL Server stand-in: the users' accesses are listed newest first with the user,
''' the right and ANO/NE; the caption's text and date filters narrow the list; Export needs
''' right 268.
''' </summary>
<Collection("Start")>
Public Class UzivateleTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' The start takes the language from the connect dialog (conResp.LangID); a Czech user here.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

#Region "Helpers"
    Private Shared Function Value(Sql As String, ParamArray Args() As Object) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            For i = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A right of its own for a test (UZIVATELE_Opravneni_Seznam has no identity).</summary>
    Private Shared Function NewRight(Nazev As String, Level As Integer) As Integer
        Return CInt(Value("DECLARE @ID int; SELECT @ID = isnull(max(ID), 1000) + 1 FROM UZIVATELE_Opravneni_Seznam; " &
                          "INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (@ID, @p0, @p1); SELECT @ID", Nazev, Level))
    End Function

    Private Shared Function NewAccess(IDUzivatel As Integer, IDOpravneni As Integer, Authorized As Object, Datum As Date) As Integer
        Return CInt(Value("INSERT INTO UZIVATELE_Opravneni_Pristupy (ID_Uzivatel, ID_Opravneni, Authorized, Datum) VALUES (@p0, @p1, @p2, @p3); SELECT SCOPE_IDENTITY()",
                          IDUzivatel, IDOpravneni, Authorized, Datum))
    End Function

    ''' <summary>Opens the screen as MainForm's RunModuleInternal does for UZIVATELE_PRISTUPY.</summary>
    Private Shared Function Open() As FrmPrehledPristupu
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(141) = False Then Return Nothing
        Dim F As New FrmPrehledPristupu
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Grid(F As Form) As Core.IxleZaGrid
        Return Find(Of Core.IxleZaGrid)(F, "Grd")
    End Function

    ''' <summary>The grid's rows by access ID.</summary>
    Private Shared Function Row(F As Form, ID As Integer) As Infragistics.Win.UltraWinGrid.UltraGridRow
        Return Grid(F).Rows.FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    ''' <summary>Presses the caption's search button, as the user does after typing.</summary>
    Private Shared Sub Search(F As Form)
        Find(Of Control)(F, "BtnSearch").GetType().GetMethod("PerformClick").Invoke(Find(Of Control)(F, "BtnSearch"), Nothing)
        Application.DoEvents()
    End Sub

    Private Shared Sub ClickExport(F As Form)
        Dim Area = Find(Of Control)(F, "_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom")
        Dim Item = Area.Controls.OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Export")
        Item.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs Action while a timer acts on the first modal window of type T that shows (Act), and
    ''' returns whether one showed.
    ''' </summary>
    Private Shared Function WithDialog(Of T As Form)(Action As Action, Act As Action(Of T)) As Boolean
        Dim Done As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Done Then Return
                                      Dim Dlg = Application.OpenForms.OfType(Of T).LastOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                      If Dlg Is Nothing Then Return
                                      Done = True
                                      Act(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Application.DoEvents()
            Tick.Stop()
        End Using
        Return Done
    End Function
#End Region

    <Fact>
    Public Sub UZIVATELE_PRISTUPY_ListsAccessesNewestFirst()
        Dim IDRight = NewRight("Kniha jízd", 3)
        Dim Allowed = NewAccess(1, IDRight, 1, Now)
        Dim Refused = NewAccess(1, IDRight, 0, Now)
        Dim NoFlag = NewAccess(1, IDRight, DBNull.Value, Now)

        Using F = Open()
            Dim G = Grid(F)
            Dim Ids = G.Rows.Select(Function(r) CInt(r.Cells("ID").Value)).ToList
            ' Newest (highest ID) first.
            Assert.True(Ids.IndexOf(NoFlag) < Ids.IndexOf(Refused) AndAlso Ids.IndexOf(Refused) < Ids.IndexOf(Allowed))
            Assert.Equal("Správce Admin", Row(F, Allowed).Cells("Uzivatel").Value)
            Assert.Equal("Kniha jízd", Row(F, Allowed).Cells("Nazev").Value)
            Assert.Equal(3, CInt(Row(F, Allowed).Cells("ID_Level").Value))
            ' Authorized 1 shows ANO; 0 and a missing flag show NE.
            Assert.Equal("ANO", Row(F, Allowed).Cells("Opravnen").Value)
            Assert.Equal("NE", Row(F, Refused).Cells("Opravnen").Value)
            Assert.Equal("NE", Row(F, NoFlag).Cells("Opravnen").Value)
            ' The four ID columns are hidden; the others have the part's own captions.
            Dim Cols = G.DisplayLayout.Bands(0).Columns
            Assert.True(Cols("ID").Hidden AndAlso Cols("ID_Uzivatel").Hidden AndAlso Cols("ID_Opravneni").Hidden AndAlso Cols("Authorized").Hidden)
            Assert.Equal("Oprávněn", Cols("Opravnen").Header.Caption)
            Assert.Equal("Úroveň", Cols("ID_Level").Header.Caption)
        End Using
    End Sub

    <Fact>
    Public Sub UZIVATELE_PRISTUPY_SearchesUserAndRightName()
        Dim IDUser = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel, Je_Uzivatel_Aktivni) VALUES (N'Jana', N'Nováková', 1, 1); SELECT SCOPE_IDENTITY()"))
        Dim Token = Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim IDRight = NewRight("Pokladna - storno dokladu " & Token, 2)
        Dim Hers = NewAccess(IDUser, 141, 1, Now)
        Dim Storno = NewAccess(1, IDRight, 1, Now)

        Using F = Open()
            Dim Caption = Find(Of Core.IxlezaCaption)(F, "IxlezaCaption1")
            Caption.SearchText = "Nováková"
            Search(F)
            Assert.NotNull(Row(F, Hers))
            Assert.Null(Row(F, Storno))
            Assert.True(Enumerable.All(Grid(F).Rows, Function(r) CStr(r.Cells("Uzivatel").Value).Contains("Nováková")))

            Caption.SearchText = "storno dokladu " & Token
            Search(F)
            Assert.Equal({Storno}, Grid(F).Rows.Select(Function(r) CInt(r.Cells("ID").Value)).ToArray)
            ' Rows listed after a search get their ANO/NE too.
            Assert.Equal("ANO", Row(F, Storno).Cells("Opravnen").Value)
        End Using
    End Sub

    <Fact>
    Public Sub UZIVATELE_PRISTUPY_ShowsThisMonthUntilTheDateFilterIsOpened()
        Dim IDRight = NewRight("Archiv účetnictví", 1)
        Dim Old = NewAccess(1, IDRight, 1, Date.Today.AddYears(-1))
        Dim Recent = NewAccess(1, IDRight, 1, Date.Today.AddHours(9))

        Using F = Open()
            ' The caption starts on this month.
            Assert.NotNull(Row(F, Recent))
            Assert.Null(Row(F, Old))

            Dim Caption = Find(Of Core.IxlezaCaption)(F, "IxlezaCaption1")
            Caption.DateFromChecked = False
            Search(F)
            Assert.NotNull(Row(F, Old))
            Assert.NotNull(Row(F, Recent))
        End Using
    End Sub

    <Fact>
    Public Sub UZIVATELE_PRISTUPY_ExportNeedsRight268()
        Dim IDUser = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel, Je_Uzivatel_Aktivni) VALUES (N'Petr', N'Dvořák', 1, 1); SELECT SCOPE_IDENTITY()"))
        ' He may open the overview (141) but not export (268).
        NewAccess(IDUser, 141, 1, Now)
        Dim Shown = NewAccess(IDUser, 141, 1, Now)
        Dim Admin = Core.CurrentConnection.mdCurrent.User
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(IDUser, IDUser, -1, "Dvořák", "", False, "", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)

        Try
        Using F = Open()
            Assert.NotNull(F)
            Assert.NotNull(Row(F, Shown))
            Dim Message As Form = Nothing
            ' Refused: a message box, and no file dialog after it.
            Assert.True(WithDialog(Of Form)(Sub() ClickExport(F),
                                            Sub(d)
                                                Message = d
                                                d.Close()
                                            End Sub))
            Assert.Contains("MessageBox", Message.GetType().FullName)
            Assert.Empty(Application.OpenForms.OfType(Of Form).Where(Function(o) o.Modal AndAlso o.Visible))

            ' Granted: the save dialog asks for the file and the listed rows are written to it.
            NewAccess(IDUser, 268, 1, Now)
            Dim FileName = Path.Combine(Path.GetTempPath(), "pristupy-" & Guid.NewGuid.ToString("N") & ".xlsx")
            ' The dialog opens on the current folder: an empty one keeps its listing short.
            Dim Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pristupy-" & Guid.NewGuid.ToString("N"))).FullName
            Dim WasFolder = Environment.CurrentDirectory
            Environment.CurrentDirectory = Folder
            Assert.True(WithDialog(Of Form)(Sub() ClickExport(F),
                                            Sub(d)
                                                ' Mono's dialog lists the folder on a worker thread that must finish before
                                                ' the dialog closes: let it.
                                                Dim Until = Now.AddSeconds(1.5)
                                                Do While Now < Until
                                                    Application.DoEvents()
                                                    Threading.Thread.Sleep(20)
                                                Loop
                                                ' The file name box offers the exporter's name.
                                                Dim Name = d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "Export.xlsx")
                                                Name.Text = FileName
                                                d.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                            End Sub))
            Assert.True(File.Exists(FileName))
            Using Pkg As New OfficeOpenXml.ExcelPackage(New FileInfo(FileName))
                Dim Ws = Pkg.Workbook.Worksheets(1)
                Dim Header = Enumerable.Range(1, Ws.Dimension.End.Column).Select(Function(c) CStr(Ws.Cells(1, c).Value)).ToList
                Assert.Contains("Oprávněn", Header)
                Assert.DoesNotContain("ID_Uzivatel", Header)
                Assert.Equal(Grid(F).Rows.Count + 1, Ws.Dimension.End.Row)
            End Using
            File.Delete(FileName)
            Environment.CurrentDirectory = WasFolder
            Directory.Delete(Folder)
        End Using
        Finally
            Core.CurrentConnection.mdCurrent.User = Admin
        End Try
    End Sub

End Class
