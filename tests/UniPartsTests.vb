' Integration tests for the universal-parts catalogue form, run against the live database. The
' constructor sets the current user, session and main window before every test, because each test
' gets a new instance of the class. Each test seeds rows whose codes or names start with T022F,
' opens the form through Otevrit with one folder selected, and reads the grid through Radky.
' Dispose then deletes every T022F row, so tests stay independent of each other.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 022 UNIPARTS: the universal-parts catalogue (frmUniPartsCatalog) as 020's RunModuleInternal
''' makes it. A folder picked in its structure tree lists the groups linked to it with the stock of
''' the session's warehouse, of the other main warehouses and of the suppliers, and the product that
''' prices each group (the one with the most stock in the session's warehouse).
''' </summary>
<Collection("Start")>
Public Class UniPartsTests
    Implements IDisposable

    Public Sub New(Fixture As StartFixture)
        ' The form reads the user and session through these shared objects, so they must be set
        ' before it is created.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Child rows are deleted first: stock cards, pictures, supplier stock and folder links.
        ' Folders and products follow, and warehouses go last because the cards point at them.
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022F%')")
        Value("DELETE FROM SKLAD_Produkty_Obrazky WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022F%')")
        Value("DELETE FROM SYSTEM_Kontakty_Dodavatele_StavSkladu WHERE Kod_Zbozi LIKE 'T022F%'")
        Value("DELETE FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Slozka IN (SELECT ID FROM SKLAD_Produkty_EshopStructure WHERE Nazev LIKE 'T022F%')")
        Value("DELETE FROM SKLAD_Produkty_EshopStructure WHERE Nazev LIKE 'T022F%'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022F%'")
        Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE Name LIKE 'T022F%'")
    End Sub

    ''' <summary>
    ''' SCOPE_IDENTITY in the same batch returns the ID of the row just inserted by this statement,
    ''' not an ID from a trigger or another session.
    ''' </summary>
    Private Shared Function Insert(Sql As String) As Integer
        Return CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' Str always writes a period as the decimal separator, so the SQL stays valid under any
    ''' Windows culture.
    ''' </summary>
    Private Shared Sub Karta(Produkt As Integer, Sklad As Integer, FIFO As Double, Rezervace As Double)
        Value("INSERT INTO SKLAD_Karty (ID_Produkt, ID_Sklad, MJ_FIFO, MJ_Rezervace) VALUES (" & Produkt & ", " & Sklad & ", " & Str(FIFO) & ", " & Str(Rezervace) & ")")
    End Sub

    ''' <summary>
    ''' Builds a tiny blank bitmap so the picture rows hold real PNG bytes.
    ''' </summary>
    Private Shared Function Png() As Byte()
        Using b As New Drawing.Bitmap(2, 2), m As New IO.MemoryStream
            b.Save(m, Drawing.Imaging.ImageFormat.Png)
            Return m.ToArray
        End Using
    End Function

    ''' <summary>The catalogue opened as RunModuleInternal does; the folder picked in its tree.</summary>
    Private Shared Function Otevrit(Slozka As Integer) As IxleZa.Produkty.frmUniPartsCatalog
        ' ModuleKey is set before Show because the form's load code runs during Show.
        Dim F As New IxleZa.Produkty.frmUniPartsCatalog
        F.ModuleKey = "UNIPARTS"
        F.Show()
        ' Lets the load finish filling the tree before a node is looked up.
        Application.DoEvents()
        Dim Strom = Find(Of UltraTree)(F, "UltraTree1")
        ' Tree nodes are keyed by folder ID as text. Selecting the node loads that folder's groups
        ' into the grid, and the next DoEvents lets that load complete.
        Strom.GetNodeByKey(CStr(Slozka)).Selected = True
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Radky(F As Form) As List(Of UltraGridRow)
        Return Find(Of UltraGrid)(F, "IxleZaGrid1").Rows.Cast(Of UltraGridRow).ToList
    End Function

    <Fact>
    Public Sub UniParts_FolderListsItsPartWithStockAndItsProduct()
        ' The test builds one folder and one group with two products. The group holds a weaker
        ' product A (1 free in warehouse 1) and a stronger product B (5 minus 2 reserved in
        ' warehouse 1, plus 4 in another warehouse), and there is supplier stock of 7.
        Dim Slozka = Insert("INSERT INTO SKLAD_Produkty_EshopStructure (ID_Parent, Nazev) VALUES (-1, 'T022F Brzdy')")
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, TecDoc_BrandName, Eshop_Popis) VALUES (1, 'T022F1', 'T022F Znacka', 'Brzdova desticka')")
        Dim Malo = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", 'T022F1A')")
        Dim Hodne = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", 'T022F1B')")
        Value("INSERT INTO SKLAD_Produkty_EshopStructure_Connection (ID_Skupina, ID_Slozka) VALUES (" & Skupina & ", " & Slozka & ")")
        Karta(Malo, 1, 1, 0)
        Karta(Hodne, 1, 5, 2)
        ' ID_Level 1 makes this a main warehouse, so its stock counts toward the other-warehouses
        ' column.
        Dim Jiny = Insert("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Level, Name) VALUES (1, 'T022F Sklad')")
        Karta(Hodne, Jiny, 4, 0)
        Value("INSERT INTO SYSTEM_Kontakty_Dodavatele_StavSkladu (ID_Skupina, Kod_Zbozi, MJ_Skladem) VALUES (" & Skupina & ", 'T022F1', 7)")
        Using F = Otevrit(Slozka)
            Dim Radek = Radky(F).Single
            Assert.Equal("T022F1", Radek.Cells("Cislo").Value & "")
            Assert.Equal("T022F Znacka", Radek.Cells("Znacka").Value & "")
            ' The expected 4 matches the free stock of both products in warehouse 1: (1 − 0) + (5
            ' − 2).
            Assert.Equal(4.0, CDbl(Radek.Cells("Sklad1").Value))
            Assert.Equal(4.0, CDbl(Radek.Cells("Sklad2").Value))
            Assert.Equal(7.0, CDbl(Radek.Cells("Sklad3").Value))
            ' B is expected as the pricing product because it has more stock than A in the
            ' session's warehouse.
            Assert.Equal(Hodne, CInt(Radek.Cells("IDProdukt").Value))
            ' The PC tool (checked at the start) hides the selling prices, the counter prices stay.
            Dim Sloupce = Find(Of UltraGrid)(F, "IxleZaGrid1").DisplayLayout.Bands(0).Columns
            ' Checks that PC is visible before the click, so the later assert shows the click
            ' itself hid it.
            Assert.False(Sloupce("PC").Hidden)
            ' The toolbar manager is private, and OnToolClick is protected. Reflection fires the
            ' same event a real click on the PC tool would raise.
            Dim Lista = DirectCast(F.GetType.GetField("_IToolbar1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lista, {Lista.Tools("PC")})
            Assert.True(Sloupce("PC").Hidden)
            Assert.True(Sloupce("PC_DPH").Hidden)
            Assert.False(Sloupce("MOC").Hidden)
        End Using
    End Sub

    ''' <summary>
    ''' A group with several pictures is still one row; a group linked to the folder that has no
    ''' product keeps IDProdukt -1, and the groups of another folder are not listed.
    ''' </summary>
    <Fact>
    Public Sub UniParts_OneRowPerGroupAndNoProductKeepsMinusOne()
        ' The first folder gets a group with pictures and a group with no products. The second
        ' folder gets a group that must not be listed.
        Dim Slozka = Insert("INSERT INTO SKLAD_Produkty_EshopStructure (ID_Parent, Nazev) VALUES (-1, 'T022F Filtry')")
        Dim Jina = Insert("INSERT INTO SKLAD_Produkty_EshopStructure (ID_Parent, Nazev) VALUES (-1, 'T022F Oleje')")
        Dim SObrazky = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, 'T022F2')")
        Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & SObrazky & ", 'T022F2A')")
        Dim BezProduktu = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, 'T022F3')")
        Dim Cizi = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, 'T022F4')")
        For Each g In {SObrazky, BezProduktu}
            Value("INSERT INTO SKLAD_Produkty_EshopStructure_Connection (ID_Skupina, ID_Slozka) VALUES (" & g & ", " & Slozka & ")")
        Next
        Value("INSERT INTO SKLAD_Produkty_EshopStructure_Connection (ID_Skupina, ID_Slozka) VALUES (" & Cizi & ", " & Jina & ")")
        ' Picture bytes cannot go into concatenated SQL, so a parameterised command inserts two
        ' pictures for the same group.
        For i = 1 To 2
            Using cn = Core.NETCore.Database.Connection
                Dim cm As New SqlClient.SqlCommand("INSERT INTO SKLAD_Produkty_Obrazky (ID_Produkt, SortIndex, Obrazek) VALUES (@ID, @I, @O)", cn)
                cm.Parameters.AddWithValue("@ID", SObrazky)
                cm.Parameters.AddWithValue("@I", i)
                cm.Parameters.AddWithValue("@O", Png())
                cm.ExecuteNonQuery()
            End Using
        Next
        Using F = Otevrit(Slozka)
            Dim Cisla = Radky(F).Select(Function(r) r.Cells("Cislo").Value & "").ToArray
            ' Two rows, not three, shows the two pictures did not duplicate the group's row.
            Assert.Equal({"T022F2", "T022F3"}, Cisla)
            ' The second row is the group with no products. It keeps IDProdukt -1 and shows zero
            ' stock.
            Assert.Equal(-1, CInt(Radky(F)(1).Cells("IDProdukt").Value))
            Assert.Equal(0.0, CDbl(Radky(F)(1).Cells("Sklad1").Value))
        End Using
    End Sub

End Class
