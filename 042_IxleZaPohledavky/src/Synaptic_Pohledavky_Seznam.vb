' Shows receivable packages from the SQL Server database in an Infragistics grid and acts on them
' through a toolbar. Nacist builds the query in layers: a base SELECT, the find bar's date and
' text filters, an optional filter that hides archived rows, an optional filter by the user's
' role, and a final ordering. The grid then fires InitializeLayout once to set up columns,
' captions, footer totals and the saved layout, and InitializeRow once per row to apply colours
' and the lock icon. Toolbar clicks dispatch on the tool key to BalikPohledavek operations, and
' Delete, ViewArchived and Aktualizovat reload the list afterwards. Set_Tlacitka enables or
' disables the selection-dependent tools after each load, key press and mouse release.
Imports System.Windows.Forms.DialogResult
Imports System.Data.SqlClient

Imports Ixleza.Controls
Imports Core.NETCore.PohledavkyBaliky
Imports Core.NETCore

''' <summary>
''' Works with the grid Grd, the find bar AxFindBar1 and the toolbar manager UltraToolbarsManager1.
''' Every tool key used in the Select Case and in Set_Tlacitka must exist in the toolbar manager, or
''' the lookup by key fails.
''' </summary>
Public Class Synaptic_Pohledavky_Seznam
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Set to True only after Nacist has loaded the grid without an exception. It stays False if
    ''' the first load fails.
    ''' </summary>
    Public Loaded As Boolean = False
    Public iIDKontakt As Integer = -1 ' Není vybraný partner

    ''' <summary>
    ''' Sets up the find bar before any load. Text filters are "Column:Caption" pairs separated by
    ''' semicolons, the date filter can use Datum or Datum_Ukolu, and Datum is the default date
    ''' column.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AxFindBar1.Init_FindBar("Cislo:Číslo balíku;Nazev_Firmy:Dlužník", "<ALL>", "Datum:Datum zavedení;Datum_Ukolu:Datum úkolu", "Datum")
        ' Both ends of the date range start at the database server's date rather than the client
        ' clock, so the range begins as a single day.
        AxFindBar1.FilterDateFrom = Core.DateTime.ServerDateTime.ServerDate
        AxFindBar1.FilterDateTo = Core.DateTime.ServerDateTime.ServerDate
        ' The grid holds no rows yet, so this starts the Edit, Delete and refresh tools disabled.
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Builds the query by nesting each stage as a derived table, so later WHERE clauses can use
    ''' the aliases from the base SELECT, such as Archivace or ID_Partner. Any exception goes to the
    ''' shared error handler, and the toolbar state is refreshed in every case.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Column order matters because InitializeLayout hides positions 0 to 8 by index: ID,
            ' the five key columns, Archivace, BarvaProvedena and Barva. The empty zamek column
            ' only reserves a cell for the lock icon. LEFT JOINs keep packages that have no
            ' partner, currency, action or solver. Worked cases for Uhrazeno: total 1000 and paid
            ' 0 gives 'NE'; total 1000 and paid 400 gives 'Částečně' with 600 left to pay; total
            ' 1000 and paid 1000 gives 'Uhrazeno'. A null VychoziFormaUhrady falls into the ELSE
            ' branch.
            Dim strQry As String = "SELECT " & _
                       "  DOKLADY_Pohledavky_Baliky.ID, " & _
                       "  DOKLADY_Pohledavky_Baliky.ID_Partner, " & _
                       "  DOKLADY_Pohledavky_Baliky.ID_Stredisko, " & _
                       "  DOKLADY_Pohledavky_Baliky.ID_Provozovna, " & _
                       "  DOKLADY_Pohledavky_Baliky.ID_PosledniAkce, " & _
                       "  DOKLADY_Pohledavky_Baliky.ID_PosledniAkce_Provedena, " & _
                       "  DOKLADY_Pohledavky_Baliky.Archivace , " & _
                       "  AkceProvedena.Barva as BarvaProvedena, " & _
                       "  Akce.Barva as Barva , " & _
                       "  '' as zamek , " & _
                       "  DOKLADY_Pohledavky_Baliky.Cislo, " & _
                       "  v_KONTAKTY_Nazev.Nazev as Nazev_Firmy, " & _
                       "  CASE WHEN v_KONTAKTY_Nazev.VychoziFormaUhrady = " & 1 & " THEN 'HTOVĚ' ELSE 'PŘEVODEM' END as FormaUhrady , " & _
                       "  DOKLADY_Pohledavky_Baliky.PocetDokladu , " & _
                       "  DOKLADY_Pohledavky_Baliky.Datum, " & _
                       "  isnull(DOKLADY_Pohledavky_Baliky.Castka_Celkova,0.0) AS Castka_Celkova, " & _
                       "  isnull(DOKLADY_Pohledavky_Baliky.Castka_Uhrazeno,0.0) AS Castka_Uhrazeno, " & _
                       "  isnull(DOKLADY_Pohledavky_Baliky.Castka_Celkova,0.0) - isnull(DOKLADY_Pohledavky_Baliky.Castka_Uhrazeno,0.0) as Castka_ZbyvaUhradit, " & _
                       " a_Ciselnik.Val_2 as Mena ," & _
                       "  CASE WHEN isnull(Castka_Uhrazeno,0.00) > 0.00 THEN CASE WHEN isnull(Castka_Uhrazeno,0.00) <> isnull(Castka_Celkova,0.00) THEN 'Částečně' ELSE 'Uhrazeno' END ELSE 'NE' END as Uhrazeno, " & _
                       "  AkceProvedena.Nazev as PosledniAkceProvedena , " & _
                       " Akce.Nazev as PosledniAkce , " & _
                       " DOKLADY_Pohledavky_Reseni.Datum as Datum_Ukolu , " & _
                       "  DOKLADY_Pohledavky_Baliky.PocetJednani, " & _
                       "  DOKLADY_Pohledavky_Baliky.Poznamka, " & _
                       "  DOKLADY_Pohledavky_Baliky.Datum_Aktualizace, " & _
                       "	Vlastnik.Uzivatel as VlastnikKarty, " & _
                       "  v_UZIVATELE_Jmeno.Uzivatel as Resitel, " & _
                       "  '(' + PROVOZOVNY_CIS_Strediska.Number + ') - ' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko " & _
                       " FROM " & _
                       "      DOKLADY_Pohledavky_Baliky with (nolock) " & _
                       "           LEFT JOIN " & _
                       "           v_KONTAKTY_Nazev with (nolock) ON DOKLADY_Pohledavky_Baliky.ID_Partner = v_KONTAKTY_Nazev.ID " & _
                       "           LEFT JOIN " & _
                       "           SYSTEM_Kontakty with (nolock) ON DOKLADY_Pohledavky_Baliky.ID_Partner = SYSTEM_Kontakty.ID " & _
                       "           LEFT JOIN " & _
                       "           a_Ciselnik with (nolock) ON DOKLADY_Pohledavky_Baliky.ID_Mena = a_Ciselnik.ID " & _
                       "           LEFT JOIN " & _
                       "           (SELECT * FROM DOKLADY_Pohledavky_CIS_Reseni with (nolock)) AkceProvedena ON DOKLADY_Pohledavky_Baliky.ID_PosledniAkce_Provedena = AkceProvedena.ID" & _
                       "           LEFT JOIN " & _
                       "           (SELECT * FROM DOKLADY_Pohledavky_CIS_Reseni with (nolock)) Akce  ON DOKLADY_Pohledavky_Baliky.ID_PosledniAkce = Akce.ID " & _
                       "           LEFT JOIN " & _
                       "           DOKLADY_Pohledavky_Reseni with (nolock) ON DOKLADY_Pohledavky_Baliky.ID_PosledniReseni = DOKLADY_Pohledavky_Reseni.ID" & _
                       "           LEFT JOIN " & _
                       "           v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=DOKLADY_Pohledavky_Baliky.ID_Resitel" & _
                       "           LEFT JOIN " & _
                       "           v_UZIVATELE_Jmeno Vlastnik ON Vlastnik.ID=SYSTEM_Kontakty.ID_Vlastnik" & _
                       "           LEFT JOIN " & _
                       "           PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY_Pohledavky_Baliky.ID_Stredisko  "

            ' The find bar takes the unfiltered base query and returns it with its current date
            ' range and then its text criteria merged in, before any wrapping is added.
            strQry = AxFindBar1.SQL_GetDateQry(strQry)
            strQry = AxFindBar1.SQL_GetTextQry(strQry)

            ' While the ViewArchived state button is unchecked, only rows whose Archivace is 0 or
            ' null are kept, so a missing flag counts as not archived. When it is checked, every
            ' row is shown.
            If Not CType(UltraToolbarsManager1.Tools("ViewArchived"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                Dim sqlWhere As String
                sqlWhere = " WHERE isnull(Archivace,0)=0 "
                strQry = "SELECT * from (" & strQry & ") DTBLTEXT " & sqlWhere
            End If

            ' Only users whose role ID is above 0 pass through this block. Users with role ID 0 or
            ' below get no role wrapper and see every package that the earlier filters leave.
            If Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                ' With the ZobrazitPouzeOdpovedne option, a row is kept only if its partner is a
                ' contact owned by the current user, or is the central contact of a branch
                ' (Je_Provozovna = 1) owned by that user. The user ID is inserted as an integer.
                If Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Users.User.RoleSectionFilter.KartotekaSkladu) = Users.User.RoleSectionOption.ZobrazitPouzeOdpovedne Then
                    strQry = "SELECT * FROM (" & strQry & ") DTBL " & _
                             " WHERE ID_Partner  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & _
                             Core.CurrentConnection.mdCurrent.User.ID & _
                             " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & _
                             Core.CurrentConnection.mdCurrent.User.ID & _
                             ") "
                Else : strQry = "SELECT * FROM (" & strQry & ") DTBL   "
                End If
            End If
            ' ORDER BY is placed only in the outermost SELECT, because SQL Server rejects ORDER BY
            ' inside a derived table that has no TOP. Higher IDs come first.
            strQry = "SELECT * FROM (" & strQry & ") DTBL  ORDER BY ID Desc"
            Grd.LoadData(strQry, True)

            ' Runs after the load so that column widths fit the data in the rows currently
            ' visible.
            Grd.DisplayLayout.Bands(0).PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
            Loaded = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after a failed load, because a reload can change or clear the selection
            ' that the tools depend on.
            Set_Tlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' The grid fires this when it binds data. Columns are looked up by their SQL alias, and every
    ''' setting sits in one Try block. If an alias is renamed, the lookup throws and every setting
    ''' after it is skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Dim iClmn As Infragistics.Win.UltraWinGrid.UltraGridColumn

        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            ' Two header lines let the captions built with vbNewLine show both of their parts.
            e.Layout.Bands(0).ColHeaderLines = 2

            '======================================================
            '===              Vnitrni data sgridu
            '======================================================              
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            ' Together with the line above, hides columns 0 to 8 by position. They stay in the row
            ' data, where InitializeRow reads Archivace and Barva and the toolbar reads ID.
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            ' Hidden as a column but still shown as the one-line preview set further down.
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

            '======================================================
            '===              Popisky
            '======================================================  
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = "Číslo"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Odběratel"
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Vytvořeno" & vbNewLine & "(datum)"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Aktualizace").Header.Caption = "Aktualizováno" & vbNewLine & "(datum)"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Celkova").Header.Caption = "Částka" & vbNewLine & "celková"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazeno").Header.Caption = "Částka" & vbNewLine & "uhrazená"
            Grd.DisplayLayout.Bands(0).Columns("Castka_ZbyvaUhradit").Header.Caption = "Zbývá" & vbNewLine & "uhradit"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = "Měna"
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.Caption = "Uhrazeno"
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkceProvedena").Header.Caption = "Poslední akce" & vbNewLine & "provedená"
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkce").Header.Caption = "Poslendí akce"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Ukolu").Header.Caption = "Další" & vbNewLine & "úkol"
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma" & vbNewLine & "úhrady"
            Grd.DisplayLayout.Bands(0).Columns("PocetDokladu").Header.Caption = "Doklady" & vbNewLine & "(počet)"
            Grd.DisplayLayout.Bands(0).Columns("PocetJednani").Header.Caption = "Jednání" & vbNewLine & "(počet)"
            Grd.DisplayLayout.Bands(0).Columns("Resitel").Header.Caption = "Řešitel"
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
            Grd.DisplayLayout.Bands(0).Columns("VlastnikKarty").Header.Caption = "Vlastník karty" & vbNewLine & "(obchodník)"

            '======================================================
            '===              Formatovani
            '======================================================    
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Aktualizace").Format = "dd.MM.yyyy"
            ' Spaces in the pattern act as digit-group separators for the three amount columns and
            ' their footer totals.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Celkova").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazeno").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_ZbyvaUhradit").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkceProvedena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkce").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum_Ukolu").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("PocetDokladu").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("PocetJednani").Format = "#0"

            '======================================================
            '===              Zarovnání obsahu buněk
            '======================================================    
            Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Aktualizace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka_Celkova").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_ZbyvaUhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkceProvedena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Ukolu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("PocetDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("PocetJednani").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            '======================================================
            '===              Šířka sloupců
            '======================================================    
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 25
            ' These widths are starting values. The auto-resize in Nacist can change them
            ' afterwards, and the lock column is set again further down.
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 180
            Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 65
            Grd.DisplayLayout.Bands(0).Columns("Datum_Aktualizace").Width = 65
            Grd.DisplayLayout.Bands(0).Columns("Castka_Celkova").Width = 55
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazeno").Width = 55
            Grd.DisplayLayout.Bands(0).Columns("Castka_ZbyvaUhradit").Width = 55
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Width = 40
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkceProvedena").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkce").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Datum_Ukolu").Width = 65


            '======================================================
            '===              Pozice sloupců
            '======================================================   
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1
            ' Sets the visible order after the lock column: number, debtor, payment form, dates,
            ' counts, amounts, currency, paid state, actions and task date.
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Datum_Aktualizace").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("PocetDokladu").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Castka_Celkova").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazeno").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("Castka_ZbyvaUhradit").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkceProvedena").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("PosledniAkce").Header.VisiblePosition = 14
            Grd.DisplayLayout.Bands(0).Columns("Datum_Ukolu").Header.VisiblePosition = 15
            Grd.DisplayLayout.Bands(0).Columns("PocetJednani").Header.VisiblePosition = 16


            '======================================================
            '===              Součty sloupců
            '======================================================   
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' Clear runs first because this handler fires again on each rebinding. Without it the
            ' summaries would pile up, and the indexes 0 to 3 used below would no longer match the
            ' Add order.
            Grd.DisplayLayout.Bands(0).Summaries.Add("Částka celkem", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Celkova"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Uhrazená částka", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazeno"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_ZbyvaUhradit"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            ' Added as a Sum on Cislo, then switched to Count below. The footer therefore shows
            ' how many packages are in the grid, not the sum of PocetDokladu.
            Grd.DisplayLayout.Bands(0).Summaries.Add("Počet dokladů", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Cislo"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(3).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(3).SummaryType = Infragistics.Win.UltraWinGrid.SummaryType.Count
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
            ' A format made only of '#' prints nothing for zero, so an empty grid shows a blank
            ' count, while 42 rows show "42".
            Grd.DisplayLayout.Bands(0).Summaries(3).DisplayFormat = "{0:######}"
            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Součet:"
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.None
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Dotted


            ' Shows the hidden Poznamka text as one preview line under each row, indented 40
            ' pixels.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).AutoPreviewIndentation = 40

            'Vzhled řádku náhledu
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White

            ' The lock column is fixed at 20 pixels, with no filtering and no auto-sizing. This
            ' replaces the width of 25 set earlier, and the header shows only the lock image.
            iClmn = e.Layout.Bands(0).Columns("Zamek")
            iClmn.Header.Caption = ""
            iClmn.Header.Appearance.Image = My.Resources.lock_16
            iClmn.Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            iClmn.Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            iClmn.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            iClmn.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            iClmn.CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            iClmn.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            iClmn.Width = 20
            iClmn.MaxWidth = 20
            iClmn.LockedWidth = True
            iClmn.MinWidth = 20
            iClmn.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

            iClmn = Nothing

            ' Runs after all the defaults above, so any layout it restores under this key is
            ' applied on top of them.
            AxFindBar1.LoadVzhled(Grd, "BALIKY_POHLEDAVEK_V7_V000002")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is loaded. Cell values are turned into numbers with Val(value &amp;
    ''' ""), so a null cell becomes "" and then 0. Any exception is swallowed, so a missing column
    ''' leaves the row unstyled without any message.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' A package with nothing paid gets its remaining amount in bold crimson. A partly paid
            ' row, for example 400 paid of 1000, keeps the default look.
            If Val(e.Row.Cells("Castka_Uhrazeno").Value & "") = 0 Then
                e.Row.Cells("Castka_ZbyvaUhradit").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Castka_ZbyvaUhradit").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End If

            ' The shared lock appearance is created on the first row and then reused by name for
            ' every later row.
            If Not Grd.DisplayLayout.Appearances.Exists("APArchived") Then
                Dim appr As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APArchived")
                appr.Image = My.Resources.lock_16
                Grd.DisplayLayout.Appearances.Add(appr)
            End If
            ' Only a value of exactly 1 marks the row as archived. Any other value leaves the row
            ' unmarked.
            If Val(e.Row.Cells("Archivace").Value & "") = 1 Then
                e.Row.Cells("Zamek").Appearance = Grd.DisplayLayout.Appearances("APArchived")
                e.Row.Appearance.BackColor = Color.PeachPuff
            End If


            ' Barva holds a colour as a signed ARGB integer. For example, -65536 (0xFFFF0000)
            ' gives opaque red. A value of 0 or null leaves the cells with their default colour.
            If Val(e.Row.Cells("Barva").Value & "") <> 0 Then
                e.Row.CellAppearance.BackColor = Color.FromArgb(CInt(Val(e.Row.Cells("Barva").Value & "")))
            End If

        Catch : End Try
    End Sub
    ''' <summary>
    ''' Enables the four tools that need a selection when at least one row is selected, and disables
    ''' them otherwise. The other tools are not changed here.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("RefreshValue").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("RefreshState").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("RefreshValue").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("RefreshState").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so the tool state is checked again.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A mouse release ends a click or drag that may have changed the selection.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit uses only the first selected row. Delete and both refresh actions loop over every
    ''' selected row. Add, Gen, Seting, CreateAutomatic and the two refresh actions do not reload
    ''' the grid, so their effects show only after the next Nacist.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Add"
                    BalikPohledavek.GetInterface.Add()

                Case "Edit"
                    BalikPohledavek.GetInterface.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

                Case "Delete"
                    ' Any answer other than Yes leaves before anything is deleted.
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(230), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' Each ID is read from the selection before Nacist rebuilds the grid,
                        ' because the reload replaces the rows.
                        BalikPohledavek.Delete(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    Nacist()

                ' When the click arrives, the state button has already switched, and Nacist reads
                ' its new Checked value.
                Case "ViewArchived"
                    Me.Nacist()

                Case "Export"
                    ' If the permission check returns False, nothing is exported and no further
                    ' message comes from this code.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(194) = False Then Exit Sub
                    Exporting.DataExporter.ExportGrid(Grd)

                Case "Gen"
                    Dim frm As New FrmGenerator
                    UserInterface.FormManager.Show(frm, Me)

                Case "Seting"
                    ' The settings form loads its data before it is shown modally, so this handler
                    ' waits until the form is closed.
                    Dim frm As New FrmNastaveni
                    frm.Nacist()
                    frm.ShowDialog()

                Case "Aktualizovat"
                    Me.Nacist()


                Case "CreateAutomatic"
                    ' Passes the current session info and True. The list is not reloaded
                    ' afterwards.
                    BalikPohledavek.CreateAutomatic(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, True)


                Case "RefreshValue"
                    ' DoEvents lets the wait cursor paint before the loop, which runs on the UI
                    ' thread and blocks the interface until it ends.
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                    Application.DoEvents()
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' Reports progress as the index out of the selected count. With 3 selected
                        ' rows it reports 0, 1 and 2 of 3.
                        UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i, "Aktualizace balíků pohledávek...")
                        BalikPohledavek.UpdateValue(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                        ' For each package, the total value is updated first and then the paid
                        ' amount.
                        BalikPohledavek.UpdateValuePayed(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    ' Called once without arguments after the loop, before the cursors are reset.
                    UserInterface.MainForm.GetNew.RaiseProgress()
                    Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
                    Application.DoEvents()

                Case "RefreshState"
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                    Application.DoEvents()
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i, "Aktualizace balíků pohledávek...")
                        ' Updates only the state of each selected package. The amounts are left
                        ' unchanged.
                        BalikPohledavek.UpdateState(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    UserInterface.MainForm.GetNew.RaiseProgress()
                    Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
                    Application.DoEvents()
            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the package only if the double-click landed on a row, not on a header, scrollbar or
    ''' empty area. It finds the row by starting from the element last entered by the mouse and
    ''' walking up to a RowUIElement.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim control As Infragistics.Win.UltraWinGrid.UltraGrid

        ' Recast sender to an UltraGrid object so we can access its properties.
        control = sender

        ' Grab a reference to the UIElement where the mouse was clicked.
        Dim element As Infragistics.Win.UIElement = control.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        ' Determine whether or not the element under the mouse is, or is a descendant of, 
        ' a RowUIElement.
        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then

            rowElement = element
        Else

            ' If the element under the mouse is not a RowUIElement, see if any of its 
            ' ancestors are RowUIElements.
            rowElement = element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))

            If rowElement Is Nothing Then Return

        End If

        Try
            ' Because a click selects the whole row, the first selected row is normally the one
            ' that was double-clicked. Errors are ignored, for example when no row is selected.
            BalikPohledavek.GetInterface.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

        Catch : End Try
    End Sub

    ''' <summary>
    ''' Each search from the find bar rebuilds the query with the new criteria and reloads the grid.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Reloads the list when the archive check box changes. Nacist itself reads the toolbar's
    ''' ViewArchived button, not this check box.
    ''' </summary>
    Private Sub ChkArchiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Nacist()
    End Sub
End Class
