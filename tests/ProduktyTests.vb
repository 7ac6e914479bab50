Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 022 Produkty's jobs through its own screens on the SQL Server stand-in: the archiving of
''' product groups from a file (tool tools_Archivace), both ways.
''' </summary>
<Collection("Start")>
Public Class ProduktyTests
    Implements IDisposable

    Private ReadOnly Soubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "archivace022.csv")

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(New NoMainForm)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022%'")
        System.IO.File.Delete(Soubor)
    End Sub

    Private Shared Function Skupina(Kod As String, Archivace As Integer) As Integer
        Return CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, Archivace) VALUES ('" & Kod & "', 'TB022', " & Archivace & "); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>Runs the import of the file's rows (Skupina;Znacka) in the given mode.</summary>
    Private Sub Importovat(Radky As String, Archivovat As Boolean)
        System.IO.File.WriteAllText(Soubor, "Skupina;Znacka" & vbCrLf & Radky, Text.Encoding.UTF8)
        Using F As New IxleZa.Produkty.Import_Archivace
            F.Show()
            Find(Of Core.ctlDataSource)(F, "CtlDataSource1").SelectDataFile(Soubor, "", Core.ctlDataSource.ImportType.CSV)
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cbo_Znacka").SelectedIndex = 1
            Find(Of RadioButton)(F, If(Archivovat, "optArchivace", "optAktivace")).Checked = True
            Find(Of Button)(F, "BtnStart").PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ToolsArchivace_GroupsInFileArchived()
        Dim A = Skupina("T022A", 0), B = Skupina("T022B", 0)
        ' The second row names a group that does not exist: it is skipped.
        Importovat("T022A;TB022" & vbCrLf & "T022X;TB022" & vbCrLf, True)
        Assert.Equal(1, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & A)))
        Assert.Equal(0, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & B)))
    End Sub

    <Fact>
    Public Sub ToolsArchivace_ActivationReturnsGroupOnlyWithItsBrand()
        Dim A = Skupina("T022A", 1), B = Skupina("T022B", 1)
        ' A group is found by its code together with its brand; B's row names another brand.
        Importovat("T022A;TB022" & vbCrLf & "T022B;XX" & vbCrLf, False)
        Assert.Equal(0, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & A)))
        Assert.Equal(1, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & B)))
    End Sub
End Class
