' Builds one parameterised SELECT over SKLAD_Produkty joined to its parent row, names, supplier
' view and base prices, and binds the result to the grid. The three Nacist overloads and the
' search controls only set state: search text, match method, archive switch and search field live
' in the controls, and the stock-structure filter lives in the private fields. Obnovit then reads
' all of it at once, so a structure filter set by one overload stays in force for later text
' searches. Obnovit runs again on the button, on Enter, on the archive check box and after a
' product card is opened.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Produkty.Enums

''' <summary>
''' Seznam karet produktu (SKLAD_Produkty s nadrazenou skupinou, ID_Parent): kod produktu, skupina,
''' znacka, nazev skupiny, dodavatel, nakupni a pultova cena. frmList_Produkty ho plni podle
''' vyberu ve strukture skladu; hledat lze podle kodu nebo nazvu. Dvojklik otevre kartu produktu.
''' </summary>
Public Class ctlProdukty
    Inherits UserControl

    Public WithEvents Grd As New Core.IxleZaGrid
    Friend WithEvents txtHledat As New TextBox
    Friend WithEvents btnHledat As New Button
    Friend WithEvents chkArchiv As New CheckBox
    Friend WithEvents cboOblast As New ComboBox

    ''' <summary>Okno archivace, ktere seznam obnovi po zmene; designer ho nechava prazdne.</summary>
    Public Property FrmArchivace As Form

    Private iFiltr As Boolean = False
    Private iLevel As UrovenSkladu = UrovenSkladu.Vse
    Private iSkupina As Integer = -1
    Private iPodskupina As Integer = -1
    Private iSortiment As Integer = -1
    Private iOnlyNew As Boolean = False
    ''' <summary>
    ''' Only Zacina, Konci, Presne and VsechnaSlova change the pattern Obnovit builds; every other
    ''' value searches for the text anywhere.
    ''' </summary>
    Private iHledatJak As Core.Enums.MetodaHledani = Core.Enums.MetodaHledani.Obsahuje

    Public Sub New()
        Dim Horni As New Panel With {.Dock = DockStyle.Top, .Height = 28}
        txtHledat.SetBounds(4, 4, 200, 20)
        cboOblast.SetBounds(208, 4, 110, 20)
        cboOblast.DropDownStyle = ComboBoxStyle.DropDownList
        ' Index 0 searches P.Kod_Zbozi and index 1 searches N.Nazev; Obnovit and the search
        ' overload depend on this order.
        cboOblast.Items.AddRange({"Kód", "Název"})
        cboOblast.SelectedIndex = 0
        btnHledat.SetBounds(322, 3, 70, 22)
        btnHledat.Text = "Hledat"
        chkArchiv.SetBounds(400, 4, 160, 20)
        chkArchiv.Text = "Včetně archivovaných"
        Horni.Controls.AddRange({txtHledat, cboOblast, btnHledat, chkArchiv})
        txtHledat.Name = "txtHledat" : cboOblast.Name = "cboOblast" : btnHledat.Name = "btnHledat" : chkArchiv.Name = "chkArchiv" : Grd.Name = "Grd"
        Grd.Dock = DockStyle.Fill
        Controls.Add(Grd)
        ' Grd is added before the top panel so the panel docks first and the grid fills the rest;
        ' reversing the order lets the grid cover the panel.
        Controls.Add(Horni)
    End Sub

    ''' <summary>Vsechny nearchivovane produkty.</summary>
    Public Sub Nacist()
        Obnovit()
    End Sub

    ''' <summary>Seznam s hledanym textem; Nehledat jen vyplni text a nic nenacte.</summary>
    Public Sub Nacist(ByVal HledanyText As String, ByVal HledatJak As Core.Enums.MetodaHledani, ByVal ZobrazitArchivovane As Boolean, ByVal Nehledat As Boolean, ByVal OblastHledani As FindOptions)
        txtHledat.Text = HledanyText
        iHledatJak = HledatJak
        ' Changing Checked raises CheckedChanged, which runs Obnovit immediately, even when
        ' Nehledat is True.
        chkArchiv.Checked = ZobrazitArchivovane
        ' Only FindOptions.ByNazev selects the name field; every other option searches by code.
        cboOblast.SelectedIndex = If(OblastHledani = FindOptions.ByNazev, 1, 0)
        If Not Nehledat Then Obnovit()
    End Sub

    ''' <summary>Produkty skupin vybrane urovne struktury skladu (Filter False: vsechny).</summary>
    Public Sub Nacist(ByVal Filter As Boolean, ByVal Level As UrovenSkladu, ByVal Skupina As Integer, ByVal Podskupina As Integer, ByVal Sortiment As Integer, ByVal OnlyNew As Boolean)
        ' With Filter False the stored level ids are kept but Obnovit ignores them.
        iFiltr = Filter
        iLevel = Level
        iSkupina = Skupina
        iPodskupina = Podskupina
        iSortiment = Sortiment
        iOnlyNew = OnlyNew
        Obnovit()
    End Sub

    Private Sub Obnovit()
        ' The inner join to parent row S means products without a parent row never appear. Group
        ' code, brand and name come from S, while supplier and purchase price come from P. Retail
        ' price is level 0 with no area; a product without one shows NULL.
        Dim qry As String = "SELECT P.ID, P.Kod_Zbozi AS Kod_Produktu, S.Kod_Zbozi AS Skupina, S.TecDoc_BrandName AS Znacka, N.Nazev, D.Nazev AS Dodavatel, " &
                            "P.Cena_Nakupni AS NakupniCena, C.Cena_Prodejni AS PultovaCena, isnull(P.Archivace,0) AS Archivace " &
                            "FROM SKLAD_Produkty P JOIN SKLAD_Produkty S ON S.ID=P.ID_Parent " &
                            "LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID=S.ID_Nazev " &
                            "LEFT JOIN v_KONTAKTY_Nazev D ON D.ID=P.ID_Dodavatel " &
                            "LEFT JOIN (SELECT ID_Produkt, Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1) C ON C.ID_Produkt=P.ID " &
                            "WHERE (@Archiv=1 OR isnull(P.Archivace,0)=0)"
        Dim cm As New SqlCommand With {.Connection = Database.Connection}
        cm.Parameters.AddWithValue("@Archiv", If(chkArchiv.Checked, 1, 0))
        If iFiltr Then
            ' Vse, or any level not listed, adds no condition even when Filter is True.
            Select Case iLevel
                Case UrovenSkladu.Skupina : qry &= " AND S.ID_Skupina=@Uroven" : cm.Parameters.AddWithValue("@Uroven", iSkupina)
                Case UrovenSkladu.Podskupina : qry &= " AND S.ID_Podskupina=@Uroven" : cm.Parameters.AddWithValue("@Uroven", iPodskupina)
                Case UrovenSkladu.Sortiment : qry &= " AND S.ID_Sortiment=@Uroven" : cm.Parameters.AddWithValue("@Uroven", iSortiment)
            End Select
        End If
        If iOnlyNew Then qry &= " AND isnull(S.IsNew,0)=1"
        Dim Text As String = Trim(txtHledat.Text)
        If Text <> "" Then
            Dim Pole As String = If(cboOblast.SelectedIndex = 1, "N.Nazev", "P.Kod_Zbozi")
            ' VsechnaSlova requires every word: 'brzd desk' adds two LIKE terms with '%brzd%' and
            ' '%desk%'. The other methods use the whole trimmed text as one term.
            Dim Slova As String() = If(iHledatJak = Core.Enums.MetodaHledani.VsechnaSlova, Text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries), {Text})
            For i As Integer = 0 To Slova.Length - 1
                qry &= " AND " & Pole & " LIKE @H" & i
                Select Case iHledatJak
                    Case Core.Enums.MetodaHledani.Zacina : cm.Parameters.AddWithValue("@H" & i, Slova(i) & "%")
                    Case Core.Enums.MetodaHledani.Konci : cm.Parameters.AddWithValue("@H" & i, "%" & Slova(i))
                    ' Exact match still uses LIKE, so % or _ typed by the user act as wildcards.
                    Case Core.Enums.MetodaHledani.Presne : cm.Parameters.AddWithValue("@H" & i, Slova(i))
                    Case Else : cm.Parameters.AddWithValue("@H" & i, "%" & Slova(i) & "%")
                End Select
            Next
        End If
        cm.CommandText = qry & " ORDER BY P.Kod_Zbozi"
        Try
            Dim Tbl As New DataTable
            Using da As New SqlDataAdapter(cm)
                da.Fill(Tbl)
            End Using
            ' On failure the grid keeps its previous data, and the command is closed either way.
            Grd.DataSource = Tbl
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cm)
        End Try
    End Sub

    Private Sub btnHledat_Click(sender As Object, e As EventArgs) Handles btnHledat.Click
        Obnovit()
    End Sub

    Private Sub txtHledat_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHledat.KeyDown
        If e.KeyCode = Keys.Enter Then Obnovit()
    End Sub

    Private Sub chkArchiv_CheckedChanged(sender As Object, e As EventArgs) Handles chkArchiv.CheckedChanged
        Obnovit()
    End Sub

    ''' <summary>Otevre kartu vybraneho produktu a seznam pak obnovi.</summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        ' GetNew may be Nothing, and then nothing opens; the list reloads only after Open has been
        ' called.
        If Grd.SelectedID > 0 AndAlso Core.NETCore.Produkty.Produkt.GetNew IsNot Nothing Then
            Core.NETCore.Produkty.Produkt.GetNew.Open(Grd.SelectedID)
            Obnovit()
        End If
    End Sub
End Class
