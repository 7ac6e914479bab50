Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 008 Sklad's jobs through its own screens on the SQL Server stand-in: the import of minima and
''' maxima (tool ImportSklad_MinMax) onto product groups and onto a supplier's stock cards, and the
''' import of stock positions (tool ImportPozice) onto groups and cards; each file has a line whose
''' group does not exist, which the imports skip.
''' </summary>
<Collection("Start")>
Public Class SkladTests
    Implements IDisposable

    Private ReadOnly Soubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "sklad008_" & Process.GetCurrentProcess.Id & ".csv")
    Private ReadOnly IDSklad As Integer
    Private ReadOnly Skupina As Integer
    Private Dodavatel As Integer = -1
    Private Karta As Integer = -1

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The session of the seeded user: centre 1, warehouse 1 (as the login sets it).
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        IDSklad = 1
        Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level) VALUES ('T008A', 'TB008', 1); SELECT SCOPE_IDENTITY()"))
    End Sub

    ''' <summary>A supplier, its variant of the group and the variant's card in the session's warehouse.</summary>
    Private Sub KartaDodavatele()
        Dodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, Archivace) VALUES ('T008 Dodavatel', 1, 0); SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent, ID_Dodavatel) VALUES ('T008V', 2, " & Skupina & ", " & Dodavatel & "); SELECT SCOPE_IDENTITY()"))
        Karta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (" & IDSklad & ", " & Produkt & ", 0); SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM SKLAD_Karty_ChangeHistory WHERE ID_SkladKarta=@ID", Karta)
        Value("DELETE FROM SKLAD_Karty_ChangeHistory WHERE ID_SkladKarta IN (SELECT SKLAD_Karty.ID FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID_Parent=@ID)", Skupina)
        Value("DELETE FROM SKLAD_Karty WHERE ID=@ID OR ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE ID_Parent=" & Skupina & ")", Karta)
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Parent=@ID", Skupina)
        Value("DELETE FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID", Skupina)
        Value("DELETE FROM SKLAD_Karty_Skupiny_PoziceZ WHERE ID_Skupina=@ID", Skupina)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T008%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Dodavatel)
        System.IO.File.Delete(Soubor)
    End Sub

    ''' <summary>
    ''' Opens the import form F as the main window's tool does (after its right), reads the file
    ''' Radky (first line the header; or an Access file's name, read as the form's type reads it), sets
    ''' each combo of Sloupce ("combo:column") to the file's column, checks the option Volba, picks
    ''' the supplier if there is one and starts.
    ''' </summary>
    Private Sub Importovat(Pravo As Integer, F As Form, Radky As String, Sloupce As String(), Volba As String)
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(Pravo))
        Using F
            F.Show()
            If Radky.EndsWith(".mdb") Then
                Find(Of Core.ctlDataSource)(F, "CtlDataSource1").SelectDataFile(Radky)
            Else
                System.IO.File.WriteAllText(Soubor, Radky, Text.Encoding.UTF8)
                Find(Of Core.ctlDataSource)(F, "CtlDataSource1").SelectDataFile(Soubor, "", Core.ctlDataSource.ImportType.CSV)
            End If
            For Each m In Sloupce
                Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, m.Split(":"c)(0))
                Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = m.Split(":"c)(1))
            Next
            Find(Of RadioButton)(F, Volba).Checked = True
            If Dodavatel > 0 Then Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboDodavatel").Value = Dodavatel
            Find(Of Button)(F, "BtnStart").PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ImportMinMax_GroupsGetMinMaxAndLock()
        ' The form reads Access files: MinMax.mdb's one table MinMax (Skupina, Vyrobce, Min, Max) has
        ' the rows T008A, TB008, 2.5, 5 and T008X, TB008, 7, 9.
        Importovat(366, New IxleZa.Sklad.Import_MinMax, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MinMax.mdb"),
                   {"cbo_CisloSkupiny:Skupina", "cbo_Vyrobce:Vyrobce", "cbo_Minimum:Min", "cbo_Maximum:Max"}, "optNaSkupinu")
        Dim Radek = " FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID AND ID_Sklad=" & IDSklad
        Assert.Equal(2.5, CDbl(Value("SELECT MJ_Min" & Radek, Skupina)))
        Assert.Equal(5.0, CDbl(Value("SELECT MJ_Max" & Radek, Skupina)))
        Assert.Equal(1, CInt(Value("SELECT HOLDMIN" & Radek, Skupina)))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_MinMax WHERE MJ_Min=7")))
    End Sub

    <Fact>
    Public Sub ImportMinMax_SupplierCardGetsMinMaxWithHistory()
        KartaDodavatele()
        Importovat(366, New IxleZa.Sklad.Import_MinMax, "Skupina;Vyrobce;Min;Max" & vbCrLf & "T008A;TB008;3;8" & vbCrLf & "T008X;TB008;7;9" & vbCrLf,
                   {"cbo_CisloSkupiny:Skupina", "cbo_Vyrobce:Vyrobce", "cbo_Minimum:Min", "cbo_Maximum:Max"}, "optNaDodavatele")
        Assert.Equal(3.0, CDbl(Value("SELECT Minimum_MJ FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Assert.Equal(8.0, CDbl(Value("SELECT Maximum_MJ FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Assert.Equal(1, CInt(Value("SELECT HoldMin FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        ' The card's history tells the import (ID_Zpusob 1) and its new values.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Karty_ChangeHistory WHERE ID_SkladKarta=@ID AND ID_Zpusob=1 AND New_Min=3 AND New_Max=8", Karta)))
    End Sub

    <Fact>
    Public Sub ImportMinMax_MissingSupplierCardMadeWhenAsked()
        Dodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, Archivace) VALUES ('T008 Dodavatel', 1, 0); SELECT SCOPE_IDENTITY()"))
        Importovat(366, New IxleZa.Sklad.Import_MinMax, "Skupina;Vyrobce;Min;Max" & vbCrLf & "T008A;TB008;4;6" & vbCrLf,
                   {"cbo_CisloSkupiny:Skupina", "cbo_Vyrobce:Vyrobce", "cbo_Minimum:Min", "cbo_Maximum:Max"}, "optNaDodavatele")
        ' With "stock cards" checked (as the form opens), the supplier's variant of the group and
        ' its card in the warehouse are made, and the card gets the file's minimum and maximum.
        Assert.Equal(4.0, CDbl(Value("SELECT SKLAD_Karty.Minimum_MJ FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID_Parent=@ID AND SKLAD_Produkty.ID_Dodavatel=" & Dodavatel & " AND SKLAD_Karty.ID_Sklad=" & IDSklad, Skupina)))
    End Sub

    <Fact>
    Public Sub ImportPozice_GroupPositionWrittenOnce()
        For Each Pozice In {"A-01", "A-02"}
            Importovat(357, New IxleZa.Sklad.Import_Position, "Skupina;Vyrobce;Pozice" & vbCrLf & "T008A;TB008;" & Pozice & vbCrLf & "T008X;TB008;B-9" & vbCrLf,
                       {"cbo_CisloSkupiny:Skupina", "cbo_Vyrobce:Vyrobce", "cbo_Pozice:Pozice"}, "OptSkupina")
        Next
        ' A second import replaces the group's position in the warehouse, it does not add one.
        Assert.Equal("A-02", Value("SELECT Pozice FROM SKLAD_Karty_Skupiny_PoziceZ WHERE ID_Skupina=@ID AND ID_Sklad=" & IDSklad, Skupina))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Karty_Skupiny_PoziceZ WHERE ID_Skupina=@ID", Skupina)))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Karty_Skupiny_PoziceZ WHERE Pozice='B-9'")))
    End Sub

    <Fact>
    Public Sub ImportPozice_SupplierCardPositionWritten()
        KartaDodavatele()
        Importovat(357, New IxleZa.Sklad.Import_Position, "Skupina;Vyrobce;Pozice" & vbCrLf & "T008A;TB008;C-07" & vbCrLf,
                   {"cbo_CisloSkupiny:Skupina", "cbo_Vyrobce:Vyrobce", "cbo_Pozice:Pozice"}, "optDodavatel")
        Assert.Equal("C-07", Value("SELECT Pozice_Zjednodusena FROM SKLAD_Karty WHERE ID=@ID", Karta))
    End Sub
End Class
