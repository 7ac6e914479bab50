' Lists stock transfers between warehouses in a grid and lets the user add, edit, delete, export
' and refresh them from a toolbar. Nacist builds one SQL string in layers: the base query, then a
' filter chosen by the user's role, then the caption control's date and text filters, then an
' ordering wrapper. It hands the result to the grid's asynchronous loader. The load start and end
' events disable and re-enable the caption and toolbar, and Set_Tlacitka then toggles Edit and
' Delete from the selection. The grid's layout and row events shape the columns and mark performed
' transfers with a lock icon.
Imports Core
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Core.NETCore.Users
Imports Core.NETCore.Warehouse
Imports Core.NETCore


Public Class Synaptic_Prevody

    ''' <summary>
    ''' The second argument of each caption column is a column name that Nacist's query produces
    ''' (Cislo, Popis, Datum), so the names here and in the query must stay in step.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddSearchColumn("Číslo převodu", "Cislo")
        IxlezaCaption1.AddSearchColumn("Popis", "Popis")
        IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum")

    End Sub

    ''' <summary>
    ''' Rebuilds the whole query on every call, from search, refresh or after a delete, and starts
    ''' an asynchronous grid load; it returns before the rows arrive.
    ''' </summary>
    Sub Nacist()
        ' S is rewritten several times, and each stage wraps the previous text as a derived table,
        ' so later WHERE clauses can use the aliases defined in the inner SELECT.
        Dim S As String
        Try
            ' Provedeno is 1 when both ID_Vydejka and ID_Prijemka are positive, 2 when only
            ' ID_Vydejka is, and 0 otherwise, with NULL treated as -1. For example, Vydejka 5 with
            ' Prijemka NULL gives 2, and Vydejka NULL gives 0 whatever Prijemka holds. Status uses
            ' the same tests plus Uzavreno to pick one of four texts. Cid joins the total item
            ' count with the count of items having ID_Prijemka > 0, and a transfer with no items
            ' shows 0 for both. The two item subqueries sum amounts per ID, with CastkaSklad
            ' computed as unit purchase price times quantity, rounded to two decimals.
            S = "SELECT " & _
            "     DOKLADY_Prevody.ID," & _
            "      DOKLADY_Prevody.ID_DruhPrijmu, " & _
            "      DOKLADY_Prevody.ID_DruhVydeje, " & _
            "      DOKLADY_Prevody.ID_SkladZdroj, " & _
            "      DOKLADY_Prevody.ID_SkladCil, " & _
            "      DOKLADY_Prevody.ID_Mena," & _
            "   CASE WHEN isnull(ID_Vydejka,-1)> 0 AND isnull(ID_Prijemka,-1)> 0 THEN 1 WHEN isnull(ID_Vydejka,-1)> 0 AND isnull(ID_Prijemka,-1) < 1 THEN 2 ELSE 0 END as Provedeno," & _
            "  		'' as ImgLocked ," & _
            "   DOKLADY_Prevody.Cislo, " & _
            "    CASE WHEN isnull(ID_Vydejka,-1)> 0 AND isnull(ID_Prijemka,-1)> 0 AND isnull(Uzavreno,0) = 1 THEN 'Uzavřeno' WHEN isnull(ID_Vydejka,-1)> 0 AND isnull(ID_Prijemka,-1)> 0 AND isnull(Uzavreno,0) = 0 THEN 'Přijato - neuzavřeno' WHEN isnull(ID_Vydejka,-1)> 0 AND isnull(ID_Prijemka,-1) < 1 THEN 'Vyskladněno (na cestě)' ELSE 'Koncept' END as Status," & _
            "   DOKLADY_Prevody.Datum, " & _
            "    ZS.Number + '-' + ZS.Name as SkladZdroj, " & _
            "    CS.Number + '-' + CS.Name as SkladCil, " & _
            "    'Celkem : ' + LTRIM(RTRIM(convert(nchar(8),isnull(PocetPolozek.Cid,0)))) + ', naskladněno : ' + LTRIM(RTRIM(convert(nchar(8),isnull(PocetPolozekN.Cid,0)))) as Cid ," & _
            "   DOKLADY_Prevody.Castka ," & _
            "   Vydejka_Polozky.CastkaCelkem as VydejkaCastkaCelkem," & _
            "   Vydejka_Polozky.CastkaSklad as VydejkaCastkaSklad," & _
            "   Prijemka_Polozky.CastkaSklad as PrijemkaCastkaSklad," & _
            "   a_Ciselnik.Val_2 as Mena," & _
            "   DOKLADY_Prevody.ID_Uzivatel, " & _
            "    std_Uzivatele.Uzivatel, " & _
            "    DOKLADY_Prevody.Popis," & _
            "   DOKLADY_Prijemky.Datum as Datum_prijmu" & _
            " FROM " & _
            "      DOKLADY_Prevody with (nolock)" & _
            "           LEFT OUTER JOIN           " & _
            "           PROVOZOVNY_CIS_Sklady as ZS with (nolock)" & _
            "           ON DOKLADY_Prevody.ID_SkladZdroj=ZS.ID" & _
            "           LEFT OUTER JOIN           " & _
            "           PROVOZOVNY_CIS_Sklady as CS with (nolock)" & _
            "           ON DOKLADY_Prevody.ID_SkladCil=CS.ID" & _
            "           LEFT OUTER JOIN           " & _
            "           a_Ciselnik with (nolock)" & _
            "           ON DOKLADY_Prevody.ID_Mena=a_Ciselnik.ID" & _
            "           LEFT OUTER JOIN           " & _
            "           std_Uzivatele with (nolock)" & _
            "           ON DOKLADY_Prevody.ID_Uzivatel=std_Uzivatele.ID" & _
            "           LEFT OUTER JOIN           " & _
            "           DOKLADY_Prijemky with (nolock)" & _
            "           ON  DOKLADY_Prijemky.ID = DOKLADY_Prevody.ID_Prijemka" & _
            "           LEFT OUTER JOIN           " & _
            "           (SELECT Count(ID) as CID, ID_Prevod from DOKLADY_Prevody_Polozky with (nolock)  GROUP BY ID_Prevod) PocetPolozek           " & _
            "           ON DOKLADY_Prevody.ID=PocetPolozek.ID_Prevod" & _
            "           LEFT OUTER JOIN           " & _
            "           (SELECT Count(ID) as CID, ID_Prevod from (SELECT * FROM DOKLADY_Prevody_Polozky with (nolock) WHERE isnull(ID_Prijemka,0)>0) DTBL GROUP BY ID_Prevod) PocetPolozekN           " & _
            "           ON DOKLADY_Prevody.ID=PocetPolozekN.ID_Prevod" & _
            "           LEFT OUTER JOIN           " & _
            "           (SELECT ID_Prijemka ID, sum(Cena_Celkem_PoSleve) as CastkaCelkem, convert(decimal(20,2),sum(Cena_MJ_Nakupni * Mnozstvi_Vydej )) as CastkaSklad FROM DOKLADY_Polozky WHERE ID_Prijemka > 0 GROUP BY ID_Prijemka) Vydejka_Polozky           " & _
            "           ON Vydejka_Polozky.ID = ID_Vydejka" & _
            "           LEFT OUTER JOIN           " & _
            "           (SELECT ID_Prijemka ID, sum(Cena_Celkem_PoSleve) as CastkaCelkem, convert(decimal(20,2),sum(Cena_MJ_Nakupni * Mnozstvi_Prijem )) as CastkaSklad FROM DOKLADY_Polozky WHERE ID_Prijemka > 0 GROUP BY ID_Prijemka) Prijemka_Polozky           " & _
            "           ON Prijemka_Polozky.ID = ID_Prijemka" & _
            "           "

            ' Role filtering applies only when the user has a role ID above zero; otherwise the
            ' query is wrapped unfiltered. A role option not listed in the Select Case leaves S
            ' unwrapped before the caption filters are applied.
            If User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                Select Case User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.Prevody_mezi_sklady)

                    Case User.RoleSectionOption.Plny_pristup
                        S = "SELECT * FROM (" & S & ") DTBL   "
                    Case User.RoleSectionOption.Omezene_jen_sklady
                        ' Keeps transfers whose source or target warehouse is the session
                        ' warehouse. For example, with session warehouse 3, a transfer from 3 to 7
                        ' and one from 7 to 3 both appear.
                        S = "SELECT * FROM (" & S & ") DTBL  WHERE (ID_SkladZdroj=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " OR ID_SkladCil=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " ) "
                    Case User.RoleSectionOption.Omezene_jen_vlastni
                        ' Keeps only transfers whose ID_Uzivatel equals the logged-in user's ID.
                        S = "SELECT * FROM (" & S & ") DTBL  WHERE ID_Uzivatel = " & CurrentConnection.mdCurrent.User.ID & ""
                    Case User.RoleSectionOption.Omezeni_vlastni_nebo_sklad
                        ' Either condition suffices: the user's own transfers, or those
                        ' touching the session warehouse.
                        S = "SELECT * FROM (" & S & ") DTBL  WHERE (ID_Uzivatel = " & CurrentConnection.mdCurrent.User.ID & " OR ID_SkladZdroj=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " OR ID_SkladCil=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") "
                    ' Produces the same warehouse condition as Omezene_jen_sklady.
                    Case User.RoleSectionOption.Zakazano
                        S = "SELECT * FROM (" & S & ") DTBL  WHERE (ID_SkladZdroj=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " OR ID_SkladCil=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") "
                End Select

            Else
                S = "SELECT * FROM (" & S & ") DTBL "
            End If

            ' The caption control rewrites S with its date filter and then its text filter, each
            ' taking the current SQL and returning a new string.
            S = IxlezaCaption1.SQL_GetDateQry(S)
            S = IxlezaCaption1.SQL_GetTextQry(S)

            ' The final wrapper puts ORDER BY outside all filtering layers, so the newest IDs come
            ' first whatever filters were added inside.
            S = "select * from (" & S & ") DTBL3 ORDER BY ID Desc "


            ' Completion is signalled through OnAsyncLoadStart and OnAsyncLoadEnd, which lock and
            ' unlock the caption and toolbar around the load.
            Grd.LoadDataAsync(S, True, Me.ParentForm)

        Catch ex As Exception
            ' Any failure while building or starting the load is reported here, and the grid keeps
            ' whatever it showed before.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up the default column layout, adds sum rows, applies the stored layout, and finally
    ''' configures the lock-icon column.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Columns 0 to 6 are hidden by position: the ID columns, ID_Mena and Provedeno, in the
        ' order of the inner SELECT. The SELECT * wrappers keep that order, so inserting a column
        ' near the top of the query would shift which columns get hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        ' Amount and receipt-date columns are hidden by name; they are still loaded and summed, so
        ' the stored layout or the user can show them.
        e.Layout.Bands(0).Columns("VydejkaCastkaCelkem").Hidden = True
        e.Layout.Bands(0).Columns("VydejkaCastkaSklad").Hidden = True
        e.Layout.Bands(0).Columns("PrijemkaCastkaSklad").Hidden = True
        e.Layout.Bands(0).Columns("Datum_prijmu").Hidden = True

        e.Layout.Bands(0).Columns("Cislo").Header.Caption = "Číslo" & vbNewLine & "převodu"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum" & vbNewLine & "zavedení"
        e.Layout.Bands(0).Columns("SkladZdroj").Header.Caption = "Zdrojový" & vbNewLine & "sklad"
        e.Layout.Bands(0).Columns("SkladCil").Header.Caption = "Cílový" & vbNewLine & "sklad"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Zavedl"
        e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
        e.Layout.Bands(0).Columns("Cid").Header.Caption = "Obsah"
        e.Layout.Bands(0).Columns("Castka").Header.Caption = "Částka"
        e.Layout.Bands(0).Columns("VydejkaCastkaCelkem").Header.Caption = "Částka celkem" & vbNewLine & "(výdejka)"
        e.Layout.Bands(0).Columns("VydejkaCastkaSklad").Header.Caption = "Částka skladová" & vbNewLine & "(výdejka)"
        e.Layout.Bands(0).Columns("PrijemkaCastkaSklad").Header.Caption = "Částka" & vbNewLine & "(příjemka)"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        e.Layout.Bands(0).Columns("Datum_prijmu").Header.Caption = "Datum" & vbNewLine & "příjmu"

        ' Display formats only; the query already rounds the warehouse amounts to two decimals.
        e.Layout.Bands(0).Columns("Cislo").Format = "#####0"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VydejkaCastkaCelkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VydejkaCastkaSklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("PrijemkaCastkaSklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Datum_prijmu").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("Cislo").Width = 100
        e.Layout.Bands(0).Columns("Datum").Width = 80
        e.Layout.Bands(0).Columns("SkladZdroj").Width = 240
        e.Layout.Bands(0).Columns("SkladCil").Width = 240
        e.Layout.Bands(0).Columns("Uzivatel").Width = 120
        e.Layout.Bands(0).Columns("Popis").Width = 180

        e.Layout.Bands(0).Columns("Cid").Width = 160
        e.Layout.Bands(0).Columns("Castka").Width = 100
        e.Layout.Bands(0).Columns("VydejkaCastkaCelkem").Width = 120
        e.Layout.Bands(0).Columns("VydejkaCastkaSklad").Width = 120
        e.Layout.Bands(0).Columns("PrijemkaCastkaSklad").Width = 120
        e.Layout.Bands(0).Columns("Mena").Width = 45

        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VydejkaCastkaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VydejkaCastkaSklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("PrijemkaCastkaSklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("SkladZdroj").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("SkladZdroj").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("SkladCil").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("SkladCil").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Sum summaries are added for the four amount columns, including the hidden ones.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", IxleZaGrid.SummaryField.SummaryFormat.Celkova_castka)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "VydejkaCastkaCelkem", IxleZaGrid.SummaryField.SummaryFormat.Celkova_castka)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "VydejkaCastkaSklad", IxleZaGrid.SummaryField.SummaryFormat.Celkova_castka)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "PrijemkaCastkaSklad", IxleZaGrid.SummaryField.SummaryFormat.Celkova_castka)

        ' The stored layout is loaded after the defaults above. The ImgLocked settings that follow
        ' come after it, so they are the last values set in this handler.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SEZNAM_SKLADOVYCH_PREVODU_1051_0df511452006")

        e.Layout.Bands(0).Columns("ImgLocked").Header.Caption = ""
        e.Layout.Bands(0).Columns("ImgLocked").Header.Appearance.Image = My.Resources.lock_16
        e.Layout.Bands(0).Columns("ImgLocked").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ImgLocked").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).Columns("ImgLocked").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ImgLocked").SortIndicator = SortIndicator.None
        ' Puts the lock column right after the first visible position, next to the transfer
        ' number.
        e.Layout.Bands(0).Columns("ImgLocked").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("ImgLocked").Width = 30
        e.Layout.Bands(0).Columns("ImgLocked").LockedWidth = True
        e.Layout.Bands(0).Columns("ImgLocked").MinWidth = 30
    End Sub

    ''' <summary>
    ''' Runs for each loaded row and attaches the lock image to rows whose transfer has at least
    ''' been issued.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try
            ' The named appearance is created on the first row only and reused for every later
            ' row, rather than building one image appearance per row.
            If Grd.DisplayLayout.Appearances.Exists("PrevodUzavren") = False Then
                Dim appe2 As New Appearance("PrevodUzavren")
                appe2.Image = My.Resources.lock_16
                appe2.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appe2)
            End If

            ' Appending "" turns a DBNull into an empty string, which Val reads as 0. Provedeno
            ' values 1 (issued and received) and 2 (in transit) both get the lock; 0 (draft) does
            ' not.
            If Val(e.Row.Cells("Provedeno").Value & "") > 0 Then
                e.Row.Cells("ImgLocked").Appearance = Grd.DisplayLayout.Appearances("PrevodUzavren")
            End If

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Edit and Delete are enabled only while at least one grid row is selected. This runs after
    ''' every load and on every selection change.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Opens the transfer whose ID is in the first selected row; the grid allows single-row
    ''' selection only.
    ''' </summary>
    Sub Edit()
        Transfer.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))
    End Sub
    ''' <summary>
    ''' Deletion is refused when TestDeleting returns False for the selected transfer, and the user
    ''' is told why. Otherwise the user confirms, and the list reloads only if Transfer's Delete
    ''' reports success.
    ''' </summary>
    Sub [Delete]()
        If PCLPrevody.TestDeleting(Val(Grd.Selected.Rows(0).Cells("ID").Value)) = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Vybraný převod již obsahuje položky, které prošly skladem. Tento převod nelze odstranit.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný interní převod?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Transfer.GetNew.Delete(Val(Grd.Selected.Rows(0).Cells("ID").Value)) = True Then
                Me.Nacist()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key, and any exception is shown to the user as a message. Add
    ''' opens a new transfer without reloading the list, so it appears only after Aktualizovat or a
    ''' search.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim key As String

        Try
            key = e.Tool.Key
            Select Case key

                Case "Edit"
                    Edit()
                Case "Delete"
                    [Delete]()

                Case "Export"
                    ' Export ends silently when the access check returns False.
                    If AccessRightManager.OveritOpravneni(167) = False Then Exit Sub
                    DataExporter.ExportGrid(Grd)

                Case "Add"
                    Transfer.GetNew.Add()
                Case "Aktualizovat"
                    Me.Nacist()

            End Select
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Each search request from the caption re-runs the full query with the current search inputs.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch

        Nacist()
    End Sub

    ''' <summary>
    ''' Re-enables the controls disabled at load start, then recomputes the button states for the
    ''' new rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Disables searching and the toolbar while a load runs, so no second load or action on a stale
    ''' row can start.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps the Edit and Delete buttons in line with the current selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opening a row from the grid goes through the same Edit path as the toolbar button.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

End Class
