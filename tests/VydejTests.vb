' Checks that the driver-change form writes the chosen driver to every listed document, then
' clears it with -1. The constructor sets an admin user and the main window. Dispose removes rows
' by the T052- number prefix and the test surname, so the rows a test creates must use them.
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 052 Vydej, the part of it in the build, on the SQL Server stand-in: the change of the delivery
''' driver of issued documents (frmZmenaRidice).
''' </summary>
<Collection("Start")>
Public Class VydejTests
    Implements IDisposable

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052-%'")
        Value("DELETE FROM UZIVATELE WHERE Prijmeni=N'Test 052 Ridic'")
    End Sub

    ''' <summary>The chosen driver goes to every listed document; the first entry takes it away (-1).</summary>
    <Fact>
    Public Sub ZmenaRidice_SetsAndClearsTheDriverOfEveryListedDocument()
        Dim Ridic As Integer = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Ridic) VALUES (N'Jan', N'Test 052 Ridic', 1); SELECT SCOPE_IDENTITY()"))
        Dim Doklady As New Collection
        For i As Integer = 1 To 2
            Doklady.Add(CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Cislo_Dokladu) VALUES (2, 6, GetDate(), N'T052-" & i & "'); SELECT SCOPE_IDENTITY()")))
        Next
        ' The driver comes first and -1 second, so the second pass proves it clears what the first
        ' pass set.
        Dim Ridice As Integer() = {Ridic, -1}
        For Each Chosen As Integer In Ridice
            Using Frm As New IxleZa.Vydej.frmZmenaRidice(Doklady)
                Frm.Show()
                Dim Cbo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Frm, "cboDriver")
                ' First throws if no combo item has the value, so -1 must be one of the offered
                ' items.
                Cbo.SelectedItem = Cbo.Items.Cast(Of Infragistics.Win.ValueListItem).First(Function(x) CInt(x.DataValue) = Chosen)
                Find(Of Button)(Frm, "BtnSave").PerformClick()
                ' DoEvents lets the click's handlers finish before DialogResult is read.
                Application.DoEvents()
                Assert.Equal(DialogResult.OK, Frm.DialogResult)
            End Using
            For Each ID As Integer In Doklady
                ' After the form closes, both documents should hold Ridic, then -1.
                Assert.Equal(Chosen, CInt(Value("SELECT Rozvoz_IDRidic FROM DOKLADY WHERE ID=@ID", ID)))
            Next
        Next
    End Sub
End Class
