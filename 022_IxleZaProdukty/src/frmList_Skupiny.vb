' Lists top-level product cards (rows of SKLAD_Produkty with no parent) with brand, name and
' counter price. The list is narrowed by the warehouse-structure tree on the left, the search box
' and the archive checkbox. Every trigger ends in Obnovit, which builds one parameterised SELECT
' from the form fields and rebinds the grid. The tree's OnItemSelect handler sets those fields,
' and the second constructor presets the search before an optional refresh. A double-click either
' closes the dialog with OK, so the caller can read Grd.SelectedID, or opens the card and reloads
' the list.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Produkty.Enums

''' <summary>
''' Seznam karet skupin (SKLAD_SEZNAM_CISEL): karty skupin zbozi (SKLAD_Produkty bez nadrazene
''' skupiny) s kodem, znackou, nazvem a pultovou cenou, vlevo struktura skladu, ktera je filtruje;
''' hledat lze podle kodu nebo nazvu. Dvojklik otevre kartu skupiny; ve vyberu (Vyber) ji misto
''' toho vrati volajicimu (DialogResult.OK, Grd.SelectedID).
''' </summary>
Public Class frmList_Skupiny
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Docked left; its OnItemSelect event sets the level filter that Obnovit applies.
    ''' </summary>
    Friend WithEvents CtlStruktura1 As New ctlStruktura
    ''' <summary>
    ''' Public so that a caller of the selection dialog can read SelectedID after it returns OK.
    ''' </summary>
    Public WithEvents Grd As New Core.IxleZaGrid
    Friend WithEvents txtHledat As New TextBox
    Friend WithEvents btnHledat As New Button
    Friend WithEvents chkArchiv As New CheckBox
    Friend WithEvents cboOblast As New ComboBox

    ''' <summary>
    ''' Set only in the constructor; decides whether a double-click returns the row or opens the
    ''' card.
    ''' </summary>
    Private ReadOnly iVyber As Boolean
    Private iFiltr As Boolean = False
    ''' <summary>
    ''' iFiltr, iLevel and iID are written only by the tree handler; while iFiltr is False, level
    ''' and ID are ignored.
    ''' </summary>
    Private iLevel As UrovenSkladu = UrovenSkladu.Vse
    ''' <summary>
    ''' ID at the selected level; values below 1 select cards with no value at that level.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' True restricts the list to rows with Je_Sluzba = 1; False restricts it to rows with
    ''' Je_Sluzba = 0.
    ''' </summary>
    Private iOstatni As Boolean = False
    Private iOnlyNew As Boolean = False
    ''' <summary>
    ''' Decides the LIKE pattern in Obnovit and whether the search text is split into words.
    ''' </summary>
    Private iHledatJak As Core.Enums.MetodaHledani = Core.Enums.MetodaHledani.Obsahuje

    ''' <summary>Seznam; Vyber: okno vyberu karty skupiny.</summary>
    Public Sub New(ByVal Vyber As Boolean)
        iVyber = Vyber
        Text = "Karty skupin"
        Name = "frmList_Skupiny"
        Size = New Size(940, 530)
        Dim Horni As New Panel With {.Dock = DockStyle.Top, .Height = 28}
        txtHledat.SetBounds(4, 4, 200, 20)
        cboOblast.SetBounds(208, 4, 110, 20)
        cboOblast.DropDownStyle = ComboBoxStyle.DropDownList
        cboOblast.Items.AddRange({"Kód", "Název"})
        ' Index 1 searches N.Nazev; any other index searches S.Kod_Zbozi.
        cboOblast.SelectedIndex = 0
        btnHledat.SetBounds(322, 3, 70, 22)
        btnHledat.Text = "Hledat"
        chkArchiv.SetBounds(400, 4, 160, 20)
        chkArchiv.Text = "Včetně archivovaných"
        txtHledat.Name = "txtHledat" : cboOblast.Name = "cboOblast" : btnHledat.Name = "btnHledat" : chkArchiv.Name = "chkArchiv" : Grd.Name = "Grd" : CtlStruktura1.Name = "CtlStruktura1"
        Horni.Controls.AddRange({txtHledat, cboOblast, btnHledat, chkArchiv})
        Grd.Dock = DockStyle.Fill
        CtlStruktura1.Dock = DockStyle.Left
        CtlStruktura1.Width = 233
        CtlStruktura1.ViewOtherCards = True
        ' Docking is laid out from the last added control backwards, so Horni takes the top, the
        ' tree the left, and Grd fills the rest; changing the add order changes the layout.
        Controls.Add(Grd)
        Controls.Add(CtlStruktura1)
        Controls.Add(Horni)
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Fills the tree before the first query runs.
        CtlStruktura1.Nacist()
        ' First load with the defaults: no structure filter, non-service cards, archived cards
        ' hidden, no search text.
        Obnovit()
    End Sub

    ''' <summary>Okno vyberu s hledanym textem; Nehledat jen vyplni text.</summary>
    Public Sub New(ByVal HledanyText As String, ByVal TypKarty As TypKarty, ByVal HledatJak As Core.Enums.MetodaHledani, ByVal ZobrazitArchivovane As Boolean, ByVal Nehledat As Boolean, ByVal OblastHledani As FindOptions, ByVal Vyber As Boolean)
        ' The base constructor has already run one query with empty search text; the lines below
        ' override its settings.
        Me.New(Vyber)
        txtHledat.Text = HledanyText
        iHledatJak = HledatJak
        iOstatni = (TypKarty = TypKarty.OstatniKarty)
        ' If this changes Checked, CheckedChanged runs Obnovit immediately, before the search area
        ' is set on the next line.
        chkArchiv.Checked = ZobrazitArchivovane
        ' Any option other than ByNazev searches by code.
        cboOblast.SelectedIndex = If(OblastHledani = FindOptions.ByNazev, 1, 0)
        If Not Nehledat Then Obnovit()
    End Sub

    Private Sub CtlStruktura1_OnItemSelect(ByVal Filter As Boolean, ByVal Level As UrovenSkladu, ByVal Skupina As Integer, ByVal Podskupina As Integer, ByVal Sortiment As Integer, ByVal TypKarty As TypKarty, ByVal OnlyNew As Boolean) Handles CtlStruktura1.OnItemSelect
        iFiltr = Filter
        iLevel = Level
        ' Picks the ID that matches the level, e.g. Level = Podskupina with Podskupina = 12 gives
        ' iID = 12; Skupina and every other level take the Skupina argument.
        iID = If(Level = UrovenSkladu.Sortiment, Sortiment, If(Level = UrovenSkladu.Podskupina, Podskupina, Skupina))
        iOstatni = (TypKarty = TypKarty.OstatniKarty)
        iOnlyNew = OnlyNew
        Obnovit()
    End Sub

    ''' <summary>
    ''' Rebuilds the SQL from the current field values on every call, so the tree, the button,
    ''' Enter, the checkbox and a return from a card all give the same result for the same state.
    ''' </summary>
    Private Sub Obnovit()
        ' ID_Parent below 1 (or null) keeps only top-level cards; the subquery takes price level 0
        ' with no area as the counter price, and the LEFT JOIN still shows cards that have no such
        ' price, with a null price.
        Dim qry As String = "SELECT S.ID, S.Kod_Zbozi, S.TecDoc_BrandName AS Znacka, N.Nazev, S.Nazev_2, C.Cena_Prodejni AS PultovaCena, isnull(S.Archivace,0) AS Archivace " &
                            "FROM SKLAD_Produkty S LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID=S.ID_Nazev " &
                            "LEFT JOIN (SELECT ID_Produkt, Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1) C ON C.ID_Produkt=S.ID " &
                            "WHERE isnull(S.ID_Parent,0)<1 AND isnull(S.Je_Sluzba,0)=@Sluzba AND (@Archiv=1 OR isnull(S.Archivace,0)=0)"
        Dim cm As New SqlCommand With {.Connection = Database.Connection}
        cm.Parameters.AddWithValue("@Sluzba", If(iOstatni, 1, 0))
        cm.Parameters.AddWithValue("@Archiv", If(chkArchiv.Checked, 1, 0))
        ' Without the tree filter, the level columns are not restricted at all.
        If iFiltr Then
            ' Any level other than Sortiment or Podskupina, including Vse, filters on ID_Skupina.
            Dim Sloupec As String = If(iLevel = UrovenSkladu.Sortiment, "S.ID_Sortiment", If(iLevel = UrovenSkladu.Podskupina, "S.ID_Podskupina", "S.ID_Skupina"))
            ' The tree's node of cards without a group gives group -1.
            qry &= If(iID < 1, " AND isnull(" & Sloupec & ",-1)<1", " AND " & Sloupec & "=@Uroven")
            cm.Parameters.AddWithValue("@Uroven", iID)
        End If
        If iOnlyNew Then qry &= " AND isnull(S.IsNew,0)=1"
        Dim Text As String = Trim(txtHledat.Text)
        If Text <> "" Then
            Dim Pole As String = If(cboOblast.SelectedIndex = 1, "N.Nazev", "S.Kod_Zbozi")
            ' VsechnaSlova splits on spaces, e.g. "brzd kotouc" adds two LIKE conditions joined
            ' with AND, each using the contains pattern; every other mode uses the whole trimmed
            ' text as one pattern.
            Dim Slova As String() = If(iHledatJak = Core.Enums.MetodaHledani.VsechnaSlova, Text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries), {Text})
            For i As Integer = 0 To Slova.Length - 1
                ' Parameters are numbered @H0, @H1 and so on, one per word, so the names never
                ' collide.
                qry &= " AND " & Pole & " LIKE @H" & i
                Select Case iHledatJak
                    Case Core.Enums.MetodaHledani.Zacina : cm.Parameters.AddWithValue("@H" & i, Slova(i) & "%")
                    Case Core.Enums.MetodaHledani.Konci : cm.Parameters.AddWithValue("@H" & i, "%" & Slova(i))
                    ' Presne adds no wildcards but still uses LIKE, so % or _ typed by the user
                    ' still act as wildcards.
                    Case Core.Enums.MetodaHledani.Presne : cm.Parameters.AddWithValue("@H" & i, Slova(i))
                    Case Else : cm.Parameters.AddWithValue("@H" & i, "%" & Slova(i) & "%")
                End Select
            Next
        End If
        ' Sorting by card code is applied after all filters have been appended.
        cm.CommandText = qry & " ORDER BY S.Kod_Zbozi"
        Try
            Dim Tbl As New DataTable
            Using da As New SqlDataAdapter(cm)
                da.Fill(Tbl)
            End Using
            ' The grid is rebound only on success; after an error it keeps the previous rows.
            Grd.DataSource = Tbl
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' In Finally, so the connection is released after an error as well.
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

    ''' <summary>Ve vyberu vrati vybranou kartu, jinak ji otevre a seznam obnovi.</summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        ' A SelectedID below 1 means no card row is selected, and the double-click is ignored.
        If Grd.SelectedID < 1 Then Exit Sub
        If iVyber Then
            ' Setting DialogResult closes the modal form; the caller then reads Grd.SelectedID.
            DialogResult = DialogResult.OK
        ElseIf Core.NETCore.Produkty.Skupina.GetNew IsNot Nothing Then
            Core.NETCore.Produkty.Skupina.GetNew.Open(Grd.SelectedID)
            ' Reloads after Open returns so the list reflects the card's current data.
            Obnovit()
        End If
    End Sub
End Class
