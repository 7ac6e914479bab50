Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 022 Produkty's imports and exports that its picture and catalogue-number windows open (frmObrazky,
''' frmTecDocNumbers): the import of product pictures from a folder (Import_Obrazky), their export
''' with the picture list (Export_Obrazky) and the import of further catalogue numbers of groups
''' (Import_TecDocCCNumbers) through the import difference table, with the rows whose group is not
''' found listed.
''' </summary>
<Collection("Start")>
Public Class ProduktyImportyTests
    Implements IDisposable

    Private ReadOnly Slozka As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "obrazky022")

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        If System.IO.Directory.Exists(Slozka) Then System.IO.Directory.Delete(Slozka, True)
        System.IO.Directory.CreateDirectory(Slozka)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Const Nase = " IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022I%')"
        Value("DELETE FROM SKLAD_Produkty_Obrazky WHERE ID_Produkt" & Nase)
        Value("DELETE FROM SKLAD_Produkty_TecDocCCNumbers WHERE ID_Skupina" & Nase)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022I%'")
        System.IO.Directory.Delete(Slozka, True)
        System.IO.File.Delete(ProduktyTests.Soubor)
    End Sub

    Private Shared Function Skupina(Kod As String) As Integer
        Return CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName) VALUES ('" & Kod & "', 'TB022I'); SELECT SCOPE_IDENTITY()"))
    End Function

    Private Function Obrazek(Nazev As String) As String
        Dim Cesta = System.IO.Path.Combine(Slozka, Nazev)
        Using B As New Drawing.Bitmap(4, 3)
            B.Save(Cesta, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return Cesta
    End Function

    <Fact>
    Public Sub ImportObrazky_PictureOfFoundGroupStored()
        Dim A = Skupina("T022I1")
        Obrazek("T022I1.png")
        Dim F As New IxleZa.Produkty.Import_Obrazky
        Find(Of Control)(F, "txtDir").Text = Slozka & "/"
        ' The second row's group does not exist: it is counted as not found.
        ProduktyTests.Importovat(F, "Kod;Znacka;Obrazek;Poradi;Pripona" & vbCrLf & "T022I1;TB022I;T022I1;2;png" & vbCrLf & "T022IX;TB022I;T022I1;1;png" & vbCrLf,
                                 {"cboKod:Kod", "cboVyrobce:Znacka", "cboImage:Obrazek", "cboSortIndex:Poradi", "cboPriponaSouboru:Pripona"})
        Assert.Equal("T022I1.png|png|2", CStr(Value("SELECT Obrazek_Nazev + '|' + Obrazek_Pripona + '|' + convert(varchar, SortIndex) FROM SKLAD_Produkty_Obrazky WHERE ID_Produkt=@ID", A)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Obrazky WHERE ID_Produkt" & " IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022I%')")))
    End Sub

    <Fact>
    Public Sub ImportObrazky_SpacedExtensionFoundAndBareNameStoredOnce()
        Dim A = Skupina("T022I4")
        Obrazek("T022I4.png")
        Dim F As New IxleZa.Produkty.Import_Obrazky
        Find(Of Control)(F, "txtDir").Text = Slozka & "/"
        ' No name alternatives; the extensions are typed with a space after the separator.
        Find(Of Control)(F, "txtAlternatives").Text = ""
        Find(Of Control)(F, "txtExtensions").Text = "jpg; png"
        ProduktyTests.Importovat(F, "Kod;Znacka;Obrazek;Poradi;Pripona" & vbCrLf & "T022I4;TB022I;T022I4;1;png" & vbCrLf,
                                 {"cboKod:Kod", "cboVyrobce:Znacka", "cboImage:Obrazek", "cboSortIndex:Poradi", "cboPriponaSouboru:Pripona"})
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Obrazky WHERE ID_Produkt=@ID", A)))
    End Sub

    <Fact>
    Public Sub ExportObrazky_SelectedPictureSavedAndListed()
        Dim A = Skupina("T022I2")
        Dim ID = Core.Images.BinaryImagesProducts.Insert(Obrazek("zdroj.png"), A, "T022I2.png", "---", 3)
        Dim Cil = System.IO.Path.Combine(Slozka, "export")
        System.IO.Directory.CreateDirectory(Cil)
        Using F As New IxleZa.Produkty.Export_Obrazky(1, New List(Of Integer) From {ID})
            F.Show()
            Find(Of Control)(F, "txtDir").Text = Cil
            Find(Of RadioButton)(F, "optSelected").Checked = True
            ' The export ends with its message "Hotovo.", which is closed.
            CenoveAkceTests.Dialogs(Sub() Find(Of Button)(F, "btnStart").PerformClick(), Sub(d) d.Close())
        End Using
        ' The picture is saved under its name (under Mono the drawing library takes the export's
        ' "folder\name" path literally, so it is looked for below the folder).
        Assert.Single(System.IO.Directory.GetFiles(Slozka, "*T022I2.png", System.IO.SearchOption.AllDirectories))
        Assert.Contains("T022I2;TB022I;T022I2;3", System.IO.File.ReadAllLines(System.IO.Path.Combine(Cil, "_ImageList.csv")))
    End Sub

    <Fact>
    Public Sub ImportTecDocCCNumbers_NumberAddedAndUnfoundGroupListed()
        Dim A = Skupina("T022I3")
        Dim Chyby As String = ""
        Dim F As New IxleZa.Produkty.Import_TecDocCCNumbers
        CenoveAkceTests.Dialogs(Sub() ProduktyTests.Importovat(F, "Cislo;Znacka;TD;TDID;TDZnacka" & vbCrLf & "T022I3;TB022I;ab 12;55;BOSCH" & vbCrLf & "T022IX;TB022I;CD34;56;BOSCH" & vbCrLf,
                                                               {"cbo_Vyrobce:Znacka", "cboTecDocCislo:TD", "cboTecDocID:TDID", "cboTecDocVyrobce:TDZnacka"}),
                                Sub(d)
                                    Chyby = Find(Of Control)(d, "teContent").Text
                                    d.Close()
                                End Sub)
        Assert.Equal("ab 12|55|BOSCH|2", CStr(Value("SELECT TecDocNo + '|' + convert(varchar, TecDocBrandID) + '|' + TecDocBrandName + '|' + convert(varchar, IDType) FROM SKLAD_Produkty_TecDocCCNumbers WHERE ID_Skupina=@ID", A)))
        Assert.Contains("CD34", Chyby)
        Assert.DoesNotContain("ab 12", Chyby)
    End Sub

End Class
