' Builds a monthly per-employee turnover report in a grid, with each employee's sales normalised
' to a fixed 20-day working month plus counts of calls and worked days. The constructor defaults
' the find bar to the previous month. Pressing the find bar's button runs Nacist, which builds and
' runs one SQL query from the find bar's year and month and binds the result to Grd. The binding
' makes Grd_InitializeLayout apply captions, alignment and number formats to the columns by their
' SQL aliases. The toolbar handler exports, charts or manages access, reusing sNAME and sGUID as
' the access-rights key.
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Core.NETCore.Users.AdvancedAccess
Imports Core.NETCore.Database
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Interfaces

Public Class obrat_Zamestanci
#Region " advanced access "
    ''' <summary>
    ''' Display name handed to the access manager, together with sGUID, both as the checked name and
    ''' as the management dialog title.
    ''' </summary>
    Public Shared ReadOnly Property sNAME As String
        Get
            Return "Perosnální statistiky  - Obrat zaměstnanců"
        End Get
    End Property
    ''' <summary>
    ''' Fixed identifier under which the access checks and restriction management for this report
    ''' are stored.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "3D209634-838C-11DF-92F8-0102DFD72085"
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Shows a busy task while the query runs, and reloads Grd with one row per employee who has
    ''' turnover in the selected month.
    ''' </summary>
    Private Sub Nacist()
        Dim Mesic As String
        Dim Sql As String

        ' Year 1 is a placeholder, since the date only supplies the month name for the message. A
        ' UCTMesic outside 1–12 makes this constructor throw before the Try is reached.
        Dim dt As New DateTime(1, AxFindBar1.UCTMesic, 1)
        Mesic = dt.ToString("MMMM")


        Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Generování přehledu", "Generování přehledu", _
        "Probíhá generování přehledu : Obraty zaměstnanců za období : " & vbNewLine & Mesic & " - " & AxFindBar1.UCTRok & ". Generování může trvat i několik minut v závislosti na rozsahu data.")

        Sql = "  "
        ' Standard month length used both as the target for normalisation and as the fallback when
        ' no worked days are recorded.
        Sql &= "DECLARE @PracovniDny int ; SET @PracovniDny = 20  "
        ' Year and month are written into the script as literal numbers from the find bar.
        Sql &= "  DECLARE  @Rok int ; SET  @Rok = " & AxFindBar1.UCTRok & ""
        Sql &= "  DECLARE  @Mesic int ; SET  @Mesic = " & AxFindBar1.UCTMesic & ""
        Sql &= "  select  v_UZIVATELE_Jmeno.ID,     "
        Sql &= "          v_UZIVATELE_Jmeno.Uzivatel,         "
        Sql &= "          isnull(Funkce.Val_1,'') as Funkce, 		     "
        Sql &= "          ObratyVydej.Castka as Obrat , 		     "
        ' Scales turnover to a full 20-day month. For example, 30000 earned in 15 worked days
        ' gives 30000 / 15 * 20 = 40000, and the next column gives 40000 / 20 = 2000 per day.
        ' Without worked-day records the divisor falls back to 20, so PD_Obrat equals Obrat.
        Sql &= "          (ObratyVydej.Castka / isnull(Prace.Odpracovane,@PracovniDny) * @PracovniDny) as PD_Obrat, 		     "
        Sql &= "          (ObratyVydej.Castka / isnull(Prace.Odpracovane,@PracovniDny) * @PracovniDny) /  @PracovniDny as PD_Obrat_Den, 		     "
        Sql &= "          @PracovniDny as PracovniDny , 		   "
        Sql &= "          isnull(Prace.Odpracovane,@PracovniDny) as Odpracovane , 		     "
        ' 'ANO' marks rows whose worked days came from task sheets, and 'NE' marks rows that use
        ' the 20-day fallback.
        Sql &= "          CASE WHEN Prace.Odpracovane is null THEN 'NE' ELSE 'ANO' END as ValidDays ,  "
        Sql &= "          isnull(Hovory.PocetHovoru,0) as PocetHovoru, 	 "
        ' Both operands are integers, so the division truncates: 45 calls over 20 days gives 2.
        ' The zero guard returns 0 instead of dividing.
        Sql &= "          CASE WHEN isnull(Hovory.PocetHovoru,0) = 0 OR isnull(Prace.Odpracovane,@PracovniDny) = 0 THEN 0 ELSE isnull(Hovory.PocetHovoru,0) / isnull(Prace.Odpracovane,@PracovniDny) END as PocetHovoruDen  "
        Sql &= "  FROM 	  v_UZIVATELE_Jmeno     "
        ' Sums discounted item totals per seller from the month's non-cancelled documents whose
        ' item movement type is 2 and whose issue type is flagged for statistics.
        Sql = Sql & "   LEFT JOIN            (SELECT Sum(Castka) as Castka , ID_Prodejce FROM                (SELECT DOKLADY_Polozky.Cena_Celkem_PoSleve as Castka, DOKLADY_Polozky.ID_Prodejce FROM DOKLADY_Prijemky LEFT JOIN DOKLADY_Polozky  ON  DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID JOIN  DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID                WHERE    Year(DOKLADY_Prijemky.Datum)=@Rok AND Month(DOKLADY_Prijemky.Datum)=@Mesic AND (DOKLADY_Polozky.ID_DruhPohybu = " & 2 & ") AND                ISNULL(DOKLADY_Prijemky.Je_Storno, 0) = 0 AND                DOKLADY_CIS_Druh_Vydeje.Statistiky = 1 ) ObratyVydej GROUP BY ID_Prodejce ) ObratyVydej    ON ObratyVydej.ID_Prodejce=v_UZIVATELE_Jmeno.ID "
        Sql &= "		     Left Join               "
        ' Counts the month's call log entries per user, limited to direction 1 and evaluation 1.
        ' The nolock hint reads without waiting for locks, so uncommitted rows can be counted.
        Sql &= "			(SELECT count(ID) as PocetHovoru, ID_User FROM (SELECT * FROM (SELECT * from NETCOM_PhoneLines_Log with (nolock) where year(RingStart)=@Rok and month(RingStart)=@Mesic) Hovory where ID_Smer=1 and id_Vyhodnoceni=1) Hovory GROUP BY ID_User )  Hovory   "
        Sql &= "			ON v_UZIVATELE_Jmeno.ID = Hovory.ID_User            "
        Sql &= "			Left Join              "
        ' Counts task-sheet rows of work-flagged task types per employee and employment
        ' relationship. An employee with several relationships in the month therefore joins once
        ' per relationship.
        Sql &= "			(SELECT Count(PRACOVNIVykazy_UkoloveListy.ID) as Odpracovane , ID_Zamestnanec,ID_PracovniPomer  FROM (SELECT * FROM PRACOVNIVykazy_UkoloveListy with (nolock) where Rok=@Rok AND Mesic = @Mesic) PRACOVNIVykazy_UkoloveListy JOIN (SELECT * from PRACOVNIVYKAZY_DruhPrace with (nolock) where JePrace=1)PRACOVNIVYKAZY_DruhPrace  "
        Sql &= "			ON PRACOVNIVYKAZY_DruhPrace.ID=PRACOVNIVykazy_UkoloveListy.DruhPrace  "
        Sql &= "			GROUP BY ID_Zamestnanec,ID_PracovniPomer) Prace              "
        ' The employment relationship leads to the job-title lookup, and Funkce shows an empty
        ' string when it is missing.
        Sql &= "			ON v_UZIVATELE_Jmeno.ID = Prace.ID_Zamestnanec             Left Join             PERSONALISTIKA_PracovniPomer             ON Prace.ID_PracovniPomer = PERSONALISTIKA_PracovniPomer.ID             "
        Sql &= "			LEFT JOIN a_Ciselnik Funkce             ON PERSONALISTIKA_PracovniPomer.Funkce = Funkce.ID              "
        ' Keeps only users with turnover in the month, so employees who only made calls or only
        ' worked are left out.
        Sql &= "	WHERE ObratyVydej.Castka is not null "
        Sql &= "	  order by 	v_UZIVATELE_Jmeno.Uzivatel "

        ' The find bar returns the final text that is executed, replacing the assembled script.
        Sql = AxFindBar1.SQL_GetTextQry(Sql)
        Try
            Dim Tbl As SqlDataAdapter
            Dim Ds As New DataSet
            Tbl = New SqlDataAdapter(Sql, Connection)
            ' The timeout is in seconds and is set very high because the report can run for
            ' minutes.
            Tbl.SelectCommand.CommandTimeout = 80000
            Tbl.Fill(Ds, "Tbl")
            ' Clearing the old source and bindings before rebinding makes the grid rebuild its
            ' layout, which fires Grd_InitializeLayout for the new columns.
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()
            Grd.SetDataBinding(Ds, "Tbl")
            Close(Tbl)
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' Runs after both success and a handled error, so the busy task is hidden in both cases.
        Core.NETCore.UserInterface.UI.TaskHide()

    End Sub

    Private Sub SetTlacitka()
    End Sub


    ''' <summary>
    ''' Only a search started by the find bar's button reloads data. Other raise sources are
    ''' ignored.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Select Case e
            Case Core.AXFindBar.FindEventRaiseBy.Button
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Columns are looked up by the aliases from Nacist's SELECT, so renaming an alias there makes
    ''' these lookups fail and ends in the message in Catch.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            ' Two header lines fit the captions, which are built below as two localized parts
            ' joined by CR/LF.
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Column 0 is the user ID. It is hidden because it is only the join key.
            e.Layout.Bands(0).Columns(0).Hidden = True

            e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "Uzivatel")
            e.Layout.Bands(0).Columns("Funkce").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "Funkce")
            e.Layout.Bands(0).Columns("Obrat").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "Obrat") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "Obrat1")
            e.Layout.Bands(0).Columns("PD_Obrat").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PD_Obrat") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PD_Obrat1")
            e.Layout.Bands(0).Columns("PD_Obrat_Den").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PD_Obrat_Den") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PD_Obrat_Den1")
            e.Layout.Bands(0).Columns("PracovniDny").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PracovniDny") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PracovniDny1")
            e.Layout.Bands(0).Columns("Odpracovane").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "Odpracovane") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "Odpracovane1")
            e.Layout.Bands(0).Columns("ValidDays").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "ValidDays") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "ValidDays1")

            e.Layout.Bands(0).Columns("PocetHovoru").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PocetHovoru")
            e.Layout.Bands(0).Columns("PocetHovoruDen").Header.Caption = EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PocetHovoruDen") & _
                                                                Chr(13) & Chr(10) & EpsLang.LangRes("PersonalniStatistiky", "obrat_Zamestanci", "PocetHovoruDen1")


            e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Funkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Obrat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("PD_Obrat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("PD_Obrat_Den").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("PracovniDny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Odpracovane").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("ValidDays").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("PocetHovoru").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("PocetHovoruDen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            e.Layout.Bands(0).Columns("Uzivatel").Format = ""
            e.Layout.Bands(0).Columns("Funkce").Format = ""
            e.Layout.Bands(0).Columns("Obrat").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("PD_Obrat").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("PD_Obrat_Den").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("PracovniDny").Format = "#0"
            e.Layout.Bands(0).Columns("Odpracovane").Format = "#0"
            e.Layout.Bands(0).Columns("ValidDays").Format = ""
            e.Layout.Bands(0).Columns("PocetHovoru").Format = "#0"
            e.Layout.Bands(0).Columns("PocetHovoruDen").Format = "#0"


            e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


            ' Loads the stored look for this grid under a fixed key after the defaults above are
            ' set, so saved user settings can override them.
            AxFindBar1.LoadVzhled(Grd, "OBRATY_ZAMESTNANCI_5645445748df9498")

            ' Moves to the first row after every rebinding.
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)

        Catch
            Ixleza.Controls.UI.MsgboxTranslated("Chyba pri initialize row : " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AxFindBar1.FilterDateFrom = Now()
        AxFindBar1.FilterDateTo = Now()

        ' Defaults to the previous month. In January the month wraps to 12 and the year drops by
        ' one, so January 2025 opens December 2024.
        If Now.Month = 1 Then
            AxFindBar1.UCTMesic = 12
            AxFindBar1.UCTRok = Now.Year - 1
        Else
            AxFindBar1.UCTMesic = Now.Month - 1
            AxFindBar1.UCTRok = Now.Year
        End If
        AxFindBar1.Init_FindBar("Uzivatel:Jméno", "<ALL>", "Datum:Datum", "Datum")

    End Sub

    ''' <summary>
    ''' Export and Restrictions check access under sGUID first and do nothing when access is denied.
    ''' Graf needs no check.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                If AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.provedeni, sNAME, sNAME) = False Then Exit Sub
                Exporting.DataExporter.ExportGrid(Grd)
            Case "Graf"
                ' Charts only the Obrat column against Uzivatel, using rows still visible after
                ' grid filtering, then switches to the second tab, where Graf1 is shown.
                Dim Col As New Collection()
                Col.Add("Obrat")
                Graf1.Init(Grd, "Uzivatel", Col, Graf.ViewRowType.VisibleRows)
                UltraTabControl1.Tabs(1).Selected = True
            Case "Restrictions"
                If AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.nastaveni, sNAME, sNAME) = False Then Exit Sub
                ' Opens the access management for this report's GUID and name. It requires the
                ' settings right, while export requires the execution right.
                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End Select
    End Sub
End Class
