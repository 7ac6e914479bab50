Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 016 Manager on the SQL Server stand-in: the contact centre's basket (AX_Manager_Kosik, as
''' frmContactCenter hosts it) and its list (ctlKosik). The contact centre itself (MANAGER_1) is
''' still out of the build (it hosts 052's and 053's lists that are out).
''' </summary>
<Collection("Start")>
Public Class ManagerTests
    Implements IDisposable

    ' The program runs in Czech: the list writes its dates as the Czech culture does.
    Private ReadOnly Kultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private Const Ours = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016%')"

    Public Sub New(Fixture As StartFixture)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = Kultura
        Value("DELETE FROM SKLAD_Kosik WHERE ID_Zakaznik" & Ours)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016%'")
    End Sub

    Private Shared Function Insert(Sql As String) As Integer
        Return CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' The basket adds nothing until the contact centre has initialised it; then it puts the
    ''' product in the current customer's basket, and its list shows that customer's items of
    ''' today only: not another customer's, not yesterday's.
    ''' </summary>
    <Fact>
    Public Sub BasketListsTheCustomersItemsOfToday()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016G')")
        Dim Produkt = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'TEST016P')")
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016 A', 0, 1)")
        Dim Jiny = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016 B', 0, 1)")
        Using F As New Form
            Dim K As New IxleZa.Manager.AX_Manager_Kosik With {.IDPartner = Zakaznik}
            F.Controls.Add(K)
            F.Show()
            Assert.Equal(-1, K.Add(Produkt, 0, 0, 0, False, 0, 0, 0))
            K.IsInitialized = True
            Dim Vcera = K.Add(Produkt, 0, 0, 0, False, 0, 0, 0)
            Value("UPDATE SKLAD_Kosik SET Datum=dateadd(day, -1, Datum) WHERE ID=@ID", Vcera)
            Dim Dnes = K.Add(Produkt, 2, 0, 0, False, 0, 0, 0)
            K.IDPartner = Jiny
            K.Add(Produkt, 0, 0, 0, False, 0, 0, 0)
            K.IDPartner = Zakaznik
            K.Nacist(0, "", False)
            Application.DoEvents()
            Dim Rows = Find(Of UltraGrid)(K, "IxleZaGrid1").Rows.Cast(Of UltraGridRow).ToList
            Assert.Equal({Dnes}, Rows.Select(Function(r) CInt(r.Cells("ID").Value)).ToArray)
            Assert.Equal("TEST016P", Rows(0).Cells("Kod_Produktu").Value & "")
            Assert.Equal(2.0, CDbl(Rows(0).Cells("Mnozstvi_Pozadavek").Value))
        End Using
    End Sub
End Class
