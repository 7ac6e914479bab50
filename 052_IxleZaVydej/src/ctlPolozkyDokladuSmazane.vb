' Shows the line items of one document that are stored in the storno table, in an Infragistics
' grid, and offers refresh and export from a toolbar. The public Nacist stores the document id and
' calls the private Nacist, which builds the query, loads the grid and reports the row count
' through event_OnCountChange. The grid's InitializeLayout handler then shapes the columns, and
' InitializeRow colours each row by its recorded action. Refresh reuses the stored id, so
' Nacist(id) must be called first; until then the id is 0.
Option Explicit On
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports IxleZa.EDI.Structures.Bussiness
Imports Ixleza.DataProvider
Imports Core.NETCore.Exporting

Public Class ctlPolozkyDokladuSmazane

    ''' <summary>
    ''' Document id shared by both Nacist overloads. The public one sets it and the toolbar refresh
    ''' reads it again.
    ''' </summary>
    Private IDDoklad As Integer

    ''' <summary>
    ''' Raised after each successful load with the grid's row count. It is not raised when loading
    ''' fails, because the Catch block only shows a message.
    ''' </summary>
    Public Event event_OnCountChange(ByVal count As Integer)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Entry point for callers. The parameter has the same name as the field, so Me is needed to
    ''' store it before reloading.
    ''' </summary>
    Public Sub Nacist(ByVal IDDoklad As Integer)
        Me.IDDoklad = IDDoklad
        Nacist()
    End Sub

    ''' <summary>
    ''' Builds the query and loads the grid. The id is an Integer concatenated into the WHERE
    ''' clause, so only digits reach the SQL text. Every join is LEFT, so a line whose product,
    ''' group, supplier, name, unit or user is missing still appears, with those columns null.
    ''' isnull(ID_PolozkaZdroj,-1) = -1 keeps rows where that column is null or -1.
    ''' </summary>
    Private Sub Nacist()
        Try

            ' The order of the first seven columns matters: the layout handler hides columns 0 to
            ' 6 by index. StavPolozky is selected as empty text so the grid has a column for it.
            ' Cena_Nakupni is unit purchase price times quantity, for example 12.50 x 4 = 50.00.
            ' Kod_Skupiny is the group code plus a space plus the supplier abbreviation, or an
            ' empty string when there is no supplier. ltrim removes the leading space when the
            ' name is missing.
            Dim qry As String = "SELECT      DOKLADY_Polozky_Storno.ID," & _
           "            DOKLADY_Polozky_Storno.ID_Prijemka," & _
           "             DOKLADY_Polozky_Storno.ID_Produkt," & _
           "             DOKLADY_Polozky_Storno.ID_SkladKarta," & _
           "            DOKLADY_Polozky_Storno.ID_Doklad," & _
           "            DOKLADY_Polozky_Storno.Deleted_IDAction," & _
           "            '' as StavPolozky, " & _
           "            Skupiny.Kod_Zbozi + ' ' + ISNULL(SYSTEM_Kontakty.JeDodavatel_Zkratka, '') AS Kod_Skupiny, " & _
           "            Produkty.Kod_Zbozi AS Kod_Produktu, " & _
           "            Produkty.TecDoc_BrandName AS Znacka ," & _
           "             ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as Nazev_Polozky, " & _
           "            DOKLADY_Polozky_Storno.Mnozstvi_Vydej ," & _
           "             a_Ciselnik.Val_3 AS MJednotka_Zkratka, " & _
           "            DOKLADY_Polozky_Storno.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Nakupni," & _
           "            DOKLADY_Polozky_Storno.Cena_MJ_PoSleve, " & _
           "            DOKLADY_Polozky_Storno.Cena_Celkem_PoSleve," & _
           "            a_Ciselnik.Val_4 AS MJednotka_Format, " & _
           "            v_UZIVATELE_Jmeno.Uzivatel as Odstranil," & _
           "            DOKLADY_Polozky_Storno.Deleted_Date " & _
           " FROM       DOKLADY_Polozky_Storno" & _
           "            LEFT JOIN" & _
           "            (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky_Storno.ID_Produkt" & _
           "            LEFT JOIN" & _
           "            (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Skupiny.ID=Produkty.ID_Parent" & _
           "            LEFT JOIN" & _
           "            SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel" & _
           "            LEFT JOIN" & _
           "            SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev" & _
           "            LEFT JOIN" & _
           "            a_Ciselnik with (nolock) ON DOKLADY_Polozky_Storno.ID_MJednotka = a_Ciselnik.ID" & _
           "            LEFT JOIN" & _
           "            v_UZIVATELE_Jmeno ON DOKLADY_Polozky_Storno.Deleted_IDUzivatel=v_UZIVATELE_Jmeno.ID" & _
           " WHERE      DOKLADY_Polozky_Storno.ID_Doklad=" & IDDoklad & " AND " & _
           "           isnull(DOKLADY_Polozky_Storno.ID_PolozkaZdroj,-1) = -1 "
            Grd.LoadData(qry, True)
            ' Counts the rows just loaded, so listeners see the count after every refresh as well.
            RaiseEvent event_OnCountChange(Grd.Rows.Count)
        Catch ex As Exception
            ' Errors are shown with the method name and full exception text rather than rethrown,
            ' so callers never see the failure.
            MsgboxTranslated("Chyba v : " & MethodBase.GetCurrentMethod().ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout after data is bound. Clicking a cell selects the whole
    ''' row, and Extended lets several rows be selected at once.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Override.RowSelectors = DefaultableBoolean.True
        e.Layout.AutoFitStyle = UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = True
        ' Two header lines let the captions below that are joined with vbNewLine show on two rows.
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Override.ExpansionIndicator = UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        e.Layout.RowConnectorStyle = UltraWinGrid.RowConnectorStyle.Dotted
        e.Layout.Override.SummaryFooterCaptionVisible = DefaultableBoolean.False

        e.Layout.Bands(0).Override.AllowRowFiltering = DefaultableBoolean.True

        ' Hidden by position, not by name. These are ID through StavPolozky, in query order, so
        ' reordering the SELECT changes which columns disappear.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        ' The format column is hidden while the unit abbreviation stays visible next to the
        ' quantity.
        e.Layout.Bands(0).Columns("MJednotka_Format").Hidden = True
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Hidden = False

        e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Znacka").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = HAlign.Center

        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("StavPolozky").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cena_Nakupni").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns("Deleted_Date").Header.Caption = "Datum" & vbNewLine & "operace"
        e.Layout.Bands(0).Columns("Odstranil").Header.Caption = "Provedl"

        ' "#0.00" keeps at least one integer digit and two decimals, for example 3 shows as 3.00.
        ' The spaced pattern groups thousands, for example 1234567.5 shows as 1 234 567.50.
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Format = "#0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Deleted_Date").Format = "dd.MM.yyyy"

        ' Captions come from Translator by numeric key, and two-part captions are split across the
        ' two header lines.
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = Translator.LocalizedString(660) & vbNewLine & Translator.LocalizedString(661)
        e.Layout.Bands(0).Columns("Kod_Produktu").Header.Caption = Translator.LocalizedString(662) & vbNewLine & Translator.LocalizedString(663)
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(664)
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(665) & vbNewLine & Translator.LocalizedString(667)

        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(668)
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(669) & vbNewLine & Translator.LocalizedString(670)
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(671) & vbNewLine & Translator.LocalizedString(672)
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.Caption = Translator.LocalizedString(673)
        e.Layout.Bands(0).Columns("StavPolozky").Header.Caption = Translator.LocalizedString(674)
        e.Layout.Bands(0).Columns("Cena_Nakupni").Header.Caption = Translator.LocalizedString(675) & vbNewLine & Translator.LocalizedString(676)

        ' Sets the left-to-right order of the visible item columns. Columns not listed here keep
        ' the grid's default placement.
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Kod_Produktu").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Znacka").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Cena_Nakupni").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("StavPolozky").Header.VisiblePosition = 10

        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Width = 25

        ' Group and product codes are shown bold in Tahoma so the identifying columns stand out.
        e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Name = "Tahoma"
    End Sub

    ''' <summary>
    ''' Styles each row by Deleted_IDAction. Appending "" turns a null into an empty string, which
    ''' Val reads as 0. No case matches 0, so such rows keep the default look. Actions 1 and 2 share
    ''' gray text and the rename icon. Action 3 gets crimson text and the recycle bin icon on the
    ''' group code cell.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Select Case CInt(Val(e.Row.Cells("Deleted_IDAction").Value & ""))
            Case 1 ''SMAZANO
                e.Row.Appearance.ForeColor = Color.Gray
                e.Row.Cells("Kod_Skupiny").Appearance.Image = My.Resources.Rename_16
            Case 2 ''UPRAVENO
                e.Row.Appearance.ForeColor = Color.Gray
                e.Row.Cells("Kod_Skupiny").Appearance.Image = My.Resources.Rename_16
            Case 3 ''STORNOVÁNO
                e.Row.Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Kod_Skupiny").Appearance.Image = My.Resources.RecycleBin_16
        End Select
    End Sub

    ''' <summary>
    ''' Refresh reruns the private Nacist with the stored id, so the count event fires again. Export
    ''' passes the grid to DataExporter. Any other tool key is ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Refresh"
                Nacist()

            Case "Export"
                DataExporter.ExportGrid(Grd)
        End Select

    End Sub

End Class
