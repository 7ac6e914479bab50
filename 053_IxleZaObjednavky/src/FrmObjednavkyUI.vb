' Shows a filtered list of orders from the database in an Infragistics grid and lets the user
' open, add, delete, export or refresh them. The constructor registers filter columns on the side
' bar and does the first load. The public Nacist stores the filter parameters in fields and the
' private Nacist rebuilds the SQL from those fields plus the bar's date and text conditions, so
' every later refresh repeats the same filter. Toolbar and grid events call Open, Add or Delete on
' the order interface and reload only when that call reports success. Set_Tlacitka keeps Edit and
' Delete enabled only while a row is selected, and closing with OK is blocked until one is.
Option Strict Off
Option Explicit On


Public Class FrmObjednavkyUI

    ''' <summary>
    ''' A value of -1 means no contact filter; the private Nacist wraps the query with an ID_Kontakt
    ''' condition only when the value differs from -1.
    ''' </summary>
    Dim iIDKontakt As Integer = -1

    ''' <summary>
    ''' These fields hold the last parameters passed to the public Nacist, so search, refresh and
    ''' post-edit reloads reuse them. The initial values are overwritten in the constructor.
    ''' </summary>
    Dim iIDTyp As Core.NETCore.Objednavky.Enums.TypObjednavky = Core.NETCore.Objednavky.Enums.TypObjednavky.Prijata
    Dim iDatumOd As Date = Now
    Dim iDatumDo As Date = Now
    ''' <summary>
    ''' When True, the query adds isnull(OBJEDNAVKY.Je_Vyrizeno,0)=0, so a NULL in that column
    ''' counts the same as 0.
    ''' </summary>
    Dim iOpenOnly As Boolean


    Public Sub New(ByVal IDKontakt As Integer, ByVal Typ As Core.NETCore.Objednavky.Enums.TypObjednavky, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal OpenOnly As Boolean)
        ' InitializeComponent has to run first because it creates IFormMainBar1. The filter
        ' columns are registered before the first Nacist call, which asks the bar to extend the
        ' query.
        MyBase.New()

        InitializeComponent()

        ' přidání sloupců pro datumové filtrování v levém panelu
        Me.IFormMainBar1.AddDateColumn("Datum", "Datum")
        ' přidání sloupců pro textové filtrování v levém panelu
        Me.IFormMainBar1.AddSearchColumn("Číslo objednávky", "Cislo_Objednavky")
        ' The second arguments are the result column names, including the alias Dodavatel, so
        ' these must stay in step with the aliases in the SELECT in Nacist.
        Me.IFormMainBar1.AddSearchColumn("Dodavatel", "Dodavatel")

        Nacist(IDKontakt, Typ, DatumOd, DatumDo, OpenOnly)

    End Sub

    ''' <summary>
    ''' Public entry point that reapplies a new filter to an existing form. It stores the
    ''' parameters, passes the date range to the bar, and reloads.
    ''' </summary>
    Public Sub Nacist(ByVal IDKontakt As Integer, ByVal Typ As Core.NETCore.Objednavky.Enums.TypObjednavky, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal OpenOnly As Boolean)
        iIDKontakt = IDKontakt
        iIDTyp = Typ
        iDatumOd = DatumOd
        iDatumDo = DatumDo

        ' The fields iDatumOd and iDatumDo are not used in the SQL. The date condition comes from
        ' the bar through SQL_GetDateQry, so the range has to be set here to take effect.
        Me.IFormMainBar1.DateFrom = iDatumOd
        Me.IFormMainBar1.DateTo = iDatumDo

        iOpenOnly = OpenOnly

        Nacist()
    End Sub


    ''' <summary>
    ''' Reloads the grid from the stored fields and the bar's current filters; every refresh path in
    ''' the form ends here.
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents around the cursor change lets pending messages run, so the wait cursor actually
        ' shows before the query blocks the UI thread. The restore after the Try runs on both
        ' success and error.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try

            Dim oCmd As System.Data.SqlClient.SqlCommand
            Dim Qry As String
            Dim QryWh As String


            ' LEFT JOINs keep orders whose lookups are missing. The Polozky subquery counts items
            ' per order and sums Mnozstvi. For 3 items totalling 12, PocetPolozek becomes 'Položky
            ' : 3 (12) '. An order with no items has no Polozky row, so the concatenation yields
            ' NULL under SQL Server's default NULL handling. Amounts are turned from NULL into 0.
            ' Rows are limited to the session's stredisko and ID_Typ=2, with the open-only
            ' condition appended by IIf.
            Qry = "SELECT " & _
                "    OBJEDNAVKY.ID, " & _
                "    OBJEDNAVKY.ID_Typ, " & _
                "    OBJEDNAVKY.ID_Kontakt, " & _
                "    OBJEDNAVKY.ID_Stredisko, " & _
                "    OBJEDNAVKY.Stav AS ID_Stav, " & _
                "    PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " & _
                "    std_Kontakty.Nazev_Firmy AS Dodavatel, " & _
                "    std_Kontakty.JeDodavatel_Zkratka AS DodavatelZkratka, " & _
                "    OBJEDNAVKY.Cislo_Objednavky, " & _
                "    OBJEDNAVKY.Datum, " & _
                "    OBJEDNAVKY.Termin, " & _
                "    OBJEDNAVKY.Datum_Odeslani AS Odeslani_Datum, " & _
                "    'Položky : ' + ltrim(rtrim(convert(nchar(10),Polozky.PocetPolozek))) + ' (' + ltrim(rtrim(convert(nchar(30),convert(int,Polozky.Mnozstvi)))) + ') ' as PocetPolozek , " & _
                "    a_Ciselnik.Val_1 AS Odeslani_Zpusob," & _
                "    std_Uzivatele.Uzivatel," & _
                "    isnull(OBJEDNAVKY.Castka,0) as Castka , " & _
                "    cMena.Val_2 as Mena, " & _
                "    isnull(OBJEDNAVKY.Castka_Cizi,0) as Castka_Cizi, " & _
                "    cMenaCizi.Val_2 as MenaCizi, " & _
                "    OBJEDNAVKY.Poznamka " & _
                " FROM " & _
                "    OBJEDNAVKY " & _
                "       LEFT OUTER JOIN " & _
                "    a_Ciselnik ON a_Ciselnik.ID = OBJEDNAVKY.ID_OdeslaniZpusob " & _
                "       LEFT OUTER JOIN " & _
                "    std_Uzivatele ON OBJEDNAVKY.ID_Uzivatel = std_Uzivatele.ID " & _
                "       LEFT OUTER JOIN " & _
                "    OBJEDNAVKY_CIS_Stavy ON OBJEDNAVKY.Stav = OBJEDNAVKY_CIS_Stavy.ID " & _
                "       LEFT OUTER JOIN " & _
                "    std_Kontakty ON OBJEDNAVKY.ID_Kontakt = std_Kontakty.ID " & _
                "       LEFT OUTER JOIN " & _
                "    PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                "       LEFT OUTER JOIN " & _
                "    (SELECT Count(ID) as PocetPolozek,sum(Mnozstvi) as Mnozstvi,  ID_Objednavka FROM OBJEDNAVKY_Polozky GROUP BY ID_Objednavka) Polozky  " & _
                "    ON OBJEDNAVKY.ID=Polozky.ID_Objednavka " & _
                "       LEFT OUTER JOIN " & _
                "    a_Ciselnik as cMena ON  OBJEDNAVKY.ID_Mena=cMena.ID " & _
                "       LEFT OUTER JOIN " & _
                "    a_Ciselnik as cMenaCizi ON  OBJEDNAVKY.ID_MenaCizi=cMenaCizi.ID" & _
                " WHERE " & _
                "    ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " AND OBJEDNAVKY.ID_Typ=2 " & _
                    IIf(iOpenOnly, " AND isnull(OBJEDNAVKY.Je_Vyrizeno,0)=0 ", "")



            ' Each call returns a rewritten query that is assigned back, so the text conditions
            ' are applied on top of the query that already has the date conditions.
            Qry = Me.IFormMainBar1.SQL_GetDateQry(Qry)
            Qry = Me.IFormMainBar1.SQL_GetTextQry(Qry)


            ' The whole query is wrapped as the derived table DTBL3, so a fresh WHERE can be added
            ' whatever the bar appended. ID_Kontakt is in the inner select list, so the outer
            ' query can see it. For iIDKontakt=15 the query ends with DTBL3 WHERE ID_Kontakt=15.
            If iIDKontakt <> -1 Then
                QryWh = " WHERE ID_Kontakt=" & CStr(iIDKontakt) & " "
                Qry = "SELECT * from (" & Qry & ") DTBL3 " & QryWh
            End If


            oCmd = New System.Data.SqlClient.SqlCommand(Qry, Core.NETCore.Database.Connection)

            ' Load reads the whole result into the table. The Finally releases the command even if
            ' reading fails, and the exception then reaches the outer Catch.
            Dim dtb As New DataTable()
            Try
                dtb.Load(oCmd.ExecuteReader())
            Finally
                Core.NETCore.Database.Close(oCmd)
            End Try

            ' Binding raises InitializeLayout, which looks up columns by their aliases, so
            ' renaming an alias in the SELECT breaks the layout code.
            Me.Grd.DataSource = dtb

            ' The date columns are made read-only in the bound table, so grid edits cannot change
            ' them.
            dtb.Columns("Odeslani_Datum").ReadOnly = True
            dtb.Columns("Datum").ReadOnly = True
            dtb.Columns("Termin").ReadOnly = True

            ' Selecting the first row before Set_Tlacitka leaves Edit and Delete enabled whenever
            ' there are rows. It also means an OK close right after loading passes the selection
            ' check.
            If Me.Grd.Rows.Count > 0 Then
                Me.Grd.Rows(0).Selected = True
            End If
            Set_Tlacitka()


        Catch e As Exception

            ' DataSource is assigned only after a successful load, so after an error the grid
            ' keeps its previous rows.
            Core.NETCore.UI.ErrorHandler.HandleErr(e, Reflection.MethodBase.GetCurrentMethod())

        End Try
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Columns 0 to 5 are hidden by position. They are ID, ID_Typ, ID_Kontakt, ID_Stredisko,
    ''' ID_Stav and Stredisko in the SELECT order, so reordering the SELECT changes which columns
    ''' are hidden.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Clicking selects whole rows and extended selection allows several at once. Edit, Delete
        ' and double-click act only on the first selected row.
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeadersVisible = True
        ' Two header lines are needed because several captions below join two localized strings
        ' with vbCrLf.
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True

        e.Layout.Bands(0).Columns("Poznamka").Hidden = True
        e.Layout.Bands(0).Columns("Stredisko").Hidden = True
        e.Layout.Bands(0).Columns("Termin").Hidden = True


        ' Stredisko
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(202)

        ' Dodavatel
        e.Layout.Bands(0).Columns("DodavatelZkratka").Header.Caption = Translator.LocalizedString(203)

        ' Dodavatel
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(204)

        ' Číslo objednávky
        e.Layout.Bands(0).Columns("Cislo_Objednavky").Header.Caption = Translator.LocalizedString(205) & vbCrLf & Translator.LocalizedString(206)

        ' Datum
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(207) & vbCrLf & Translator.LocalizedString(208)

        e.Layout.Bands(0).Columns("Odeslani_Datum").Header.Caption = Translator.LocalizedString(209) & vbCrLf & Translator.LocalizedString(210)

        e.Layout.Bands(0).Columns("PocetPolozek").Header.Caption = Translator.LocalizedString(211) & vbCrLf & Translator.LocalizedString(212)

        e.Layout.Bands(0).Columns("Odeslani_Zpusob").Header.Caption = Translator.LocalizedString(213) & vbCrLf & Translator.LocalizedString(214)

        e.Layout.Bands(0).Columns("Termin").Header.Caption = Translator.LocalizedString(215) & vbCrLf & Translator.LocalizedString(216)

        ' Uživatel
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(217)

        ' Castka
        e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(218)
        ' Mena
        e.Layout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(219)

        ' Castka
        e.Layout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(220) & vbCrLf & Translator.LocalizedString(221)
        ' Mena
        e.Layout.Bands(0).Columns("MenaCizi").Header.Caption = Translator.LocalizedString(222) & vbCrLf & Translator.LocalizedString(223)

        ' In the amount format the spaces are literal group separators: 1234567.5 shows as 1 234
        ' 567, then the culture's decimal separator, then 50.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Odeslani_Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Termin").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Mena").Format = ""
        e.Layout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("MenaCizi").Format = ""

        ' The gaps in the position numbers, such as 5 and 11, are left for columns that are not
        ' positioned explicitly.
        e.Layout.Bands(0).Columns("Cislo_Objednavky").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Odeslani_Datum").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Termin").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("DodavatelZkratka").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("PocetPolozek").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Odeslani_Zpusob").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Castka").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Mena").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("MenaCizi").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 17


        e.Layout.Bands(0).Columns("Cislo_Objednavky").Width = 85
        e.Layout.Bands(0).Columns("Odeslani_Datum").Width = 80
        e.Layout.Bands(0).Columns("Datum").Width = 80
        e.Layout.Bands(0).Columns("Termin").Width = 80
        e.Layout.Bands(0).Columns("PocetPolozek").Width = 150
        e.Layout.Bands(0).Columns("Dodavatel").Width = 250
        Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").Width = 250
        e.Layout.Bands(0).Columns("DodavatelZkratka").Width = 45
        e.Layout.Bands(0).Columns("Castka").Width = 80
        e.Layout.Bands(0).Columns("Mena").Width = 45
        e.Layout.Bands(0).Columns("Castka_Cizi").Width = 80
        e.Layout.Bands(0).Columns("MenaCizi").Width = 45
        e.Layout.Bands(0).Columns("Cislo_Objednavky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Odeslani_Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Termin").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Odeslani_Zpusob").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("DodavatelZkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MenaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Cislo_Objednavky").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Objednavky").CellAppearance.FontData.Name = "Arial"
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Enables Edit and Delete only while at least one row is selected, because both act on
    ''' Selected.Rows(0).
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The selection mostly changes through keys and clicks, so both handlers re-evaluate the
    ''' buttons afterwards.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the first selected order, but only if the pointer was last over a row or something
    ''' inside one. Double-clicking a header or empty space therefore does nothing. The grid is
    ''' reloaded only when Open returns True.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oGrid As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim oEl As Infragistics.Win.UIElement
        Dim oRUI As Infragistics.Win.UltraWinGrid.RowUIElement

        oGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        oEl = oGrid.DisplayLayout.UIElement.LastElementEntered

        If TypeOf oEl Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            oRUI = DirectCast(oEl, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Clicks usually land on a cell or text element, so the handler searches up the
            ' element tree for the containing row.
            oRUI = DirectCast(oEl.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If oRUI Is Nothing Then
                Exit Sub
            End If
        End If

        If Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, Grd.Selected.Rows(0).Cells("ID").Value) Then
            Nacist()
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Each action reloads only when the called operation reports success. Export leaves the
        ' list unchanged.
        Select Case e.Tool.Key

            Case "Edit"
                If Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, Grd.Selected.Rows(0).Cells("ID").Value) Then
                    Nacist()
                End If

            Case "Export"

                ' Export is allowed only when the access-right check passes; the grid itself is
                ' exported, with its current layout.
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(159) = False Then Exit Sub

                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Exit Sub


            Case "Add"
                ' A positive return value from Add is treated as success.
                If Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Add() > 0 Then
                    Nacist()
                End If


            Case "Delete"

                ' Any answer other than Yes cancels the delete.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybranou objednávku?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

                If Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Delete(Grd.Selected.Rows(0).Cells("ID").Value) Then
                    Nacist()
                End If

            Case "Aktualizovat"
                ' Refresh reruns the query with the stored parameters and the bar's current
                ' filters.
                Nacist()

        End Select
    End Sub

    ''' <summary>
    ''' Closing with OK requires a selected row. Otherwise the form shows a message, resets
    ''' DialogResult and cancels the close, so the user stays on the form.
    ''' </summary>
    Private Sub FrmObjednavkyUI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' zkontrolovat vyber rozpracovaneho dokladu
            If Me.Grd.Selected.Rows.Count = 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    Private Sub IFormMainBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFormMainBar1.Click

    End Sub

    ''' <summary>
    ''' A search from the bar reloads with its new conditions. The contact and open-only filters
    ''' from the fields still apply.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub
End Class
