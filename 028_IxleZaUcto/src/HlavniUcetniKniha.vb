' Shows a grid of per-account balances and turnovers for one year, built from the journal table
' UCTO_Denik and optionally limited to one Stredisko. Nacist builds a single T-SQL batch from the
' year, month, month-range and Stredisko combos and hands it to the grid for asynchronous loading.
' Grd_InitializeLayout then arranges the returned columns under captioned header groups with sum
' footers. The load start and end events switch the toolbar and tool panel off and on, and the end
' event groups rows by Skupina. Set_Tlacitka keeps the buttons in step with the selection, and the
' toolbar handler opens detail, inventory, print and transfer forms using the same combo values.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore
Public Class HlavniUcetniKniha


    ''' <summary>
    ''' Fills the filter combos before any load. Year and month default to the current ones, the
    ''' range defaults to months 1 through 12, and Stredisko gets an extra first entry labelled
    ''' "&lt;všechny&gt;" whose value is -1. Nacist reads all five combos, so they must be filled
    ''' first.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Periody.UI.SeznamRoku(cboRok, Now.Year, False)
        Periody.UI.SeznamMesicu(cboMesic, Now.Month, False, False)

        Periody.UI.SeznamMesicu(cboMesicOd, 1, False, False)
        Periody.UI.SeznamMesicu(cboMesicDo, 12, False, False)

        NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, -1, True, "<všechny>")

    End Sub
    ''' <summary>
    ''' Builds and starts the grid query for the current filters. The first statement collects every
    ''' account that appears on either side of a journal row in the chosen year. The main SELECT
    ''' then LEFT JOINs ten grouped sums onto that list. Because every sum is joined to the account
    ''' list, an account with no rows in a given period still appears, with 0.00 in that column. Any
    ''' exception, including a combo with no selection, goes to the shared error handler instead of
    ''' propagating.
    ''' </summary>
    Public Sub Nacist()

        Try


            ' A value above zero adds "AND ID_Stredisko=n" to every subquery below. A value of
            ' zero or less, such as the -1 of the "<všechny>" entry, leaves the data unfiltered.
            Dim ID_Stredisko As Integer = cboStredisko.SelectedItem.DataValue
            Dim Dotaz As String = ""

            ' The four combo values are declared once as batch variables, and every subquery
            ' reuses them instead of repeating the literals.
            Dotaz &= "DECLARE @Rok int ; SET @Rok = " & CInt(cboRok.SelectedItem.DataValue) & " "
            Dotaz &= "DECLARE @Mesic int ; SET @Mesic = " & CInt(cboMesic.SelectedItem.DataValue) & " "
            Dotaz &= "DECLARE @MesicOd int ; SET @MesicOd = " & CInt(cboMesicOd.SelectedItem.DataValue) & " "
            Dotaz &= "DECLARE @MesicDo int ; SET @MesicDo = " & CInt(cboMesicDo.SelectedItem.DataValue) & " "
            ' UCTO_Denik has separate MD and DL account columns, so the account list is the UNION
            ' of both. UNION removes duplicates, which the UNIQUE constraint requires. A NULL
            ' account becomes '000000', so rows without an account are collected under that code
            ' rather than dropped.
            Dotaz &= "DECLARE @Acc Table (Ucet char(6) UNIQUE NONCLUSTERED (Ucet)) "
            Dotaz &= "INSERT INTO @Acc (UCET) " &
                     "select isnull(UCT_MD_Raw,'000000') as Ucet FROM UCTO_Denik  with (nolock) WHERE Year(Datum)=@Rok  " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") &
                     "union " &
                     "select isnull(UCT_DL_Raw,'000000') as Ucet FROM UCTO_Denik  with (nolock) WHERE Year(Datum)=@Rok " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "")

            ' The tab separates the INSERT from the following SELECT. When the Stredisko filter is
            ' present, the INSERT text ends in a number, so without the tab the result would run
            ' together as "=5SELECT" and fail to parse.
            Dotaz &= Chr(9)
            Dotaz &= Chr(9) & Chr(9)
            ' Column order matters: ID and Inventarizovat come first because Grd_InitializeLayout
            ' hides columns 0 and 1 by position.
            Dotaz &= "SELECT	UCTO_Predkontace.ID , "
            Dotaz &= "				UCTO_Predkontace.Inventarizovat , " & vbCrLf
            Dotaz &= "				'' as InventIco, " & vbCrLf
            ' Skupina is the first three characters of the account, for example "311" for account
            ' "311000". The grid is grouped by this column after each load.
            Dotaz &= "				Left(Ucty.Ucet,3) as Skupina, " & vbCrLf
            Dotaz &= "				Ucty.Ucet, " & vbCrLf
            ' PS is the MD sum minus the DL sum of rows flagged PocitatvPocatecnimStavu = 1. For
            ' example, 1000.00 MD and 300.00 DL give 700.00.
            Dotaz &= "				isnull(PSMD.Castka,0.00)  - isnull(PSDL.Castka,0.00) as PS, " & vbCrLf & " "

            ' The month columns sum only the single month @Mesic. The year columns further down
            ' sum months @MesicOd through @MesicDo.
            Dotaz &= "				isnull(ObratMDMesic.Castka,0.00) as ObratMesicMD, " & vbCrLf
            Dotaz &= "				isnull(ObratDLMesic.Castka,0.00) as ObratMesicDL, " & vbCrLf
            Dotaz &= "				isnull(ObratMDMesic.Castka,0.00)  - isnull(ObratDLMesic.Castka,0.00) as ObratMesicCelkem, " & vbCrLf & " "

            Dotaz &= "				isnull(ObratMDRok.Castka,0.00) as ObratRokMD, " & vbCrLf
            Dotaz &= "				isnull(ObratDLRok.Castka,0.00) as ObratRokDL, " & vbCrLf
            Dotaz &= "				isnull(ObratMDRok.Castka,0.00)  - isnull(ObratDLRok.Castka,0.00) as ObratRokCelkem, " & vbCrLf & vbCrLf

            Dotaz &= "				" & vbCrLf
            ' ObratZustatek is PS plus the whole-year MD minus DL from the KS joins, independent
            ' of the month range. For example, PS 700.00 plus 500.00 MD minus 200.00 DL gives
            ' 1000.00.
            Dotaz &= "				(isnull(PSMD.Castka,0.00)  - isnull(PSDL.Castka,0.00)) + (isnull(ObratMDKS.Castka,0.00)  - isnull(ObratDLKS.Castka,0.00)) as ObratZustatek, " & vbCrLf
            ' The "Převedeno" figure uses only rows whose ID_TypOperace is above zero. Those rows
            ' are excluded from every other turnover column.
            Dotaz &= "				isnull(ObratMDPrevod.Castka,0.00)  - isnull(ObratDLPrevod.Castka,0.00) as ObratPrevedenoCelkem, " & vbCrLf
            Dotaz &= "				" & vbCrLf
            ' The name comes from the UCTO_Predkontace row whose Cislo equals the account, with ''
            ' when there is none. Each matching UCTO_Predkontace row yields its own grid row.
            Dotaz &= "				isnull(UCTO_Predkontace.Nazev ,'') as NazevUctu " & vbCrLf
            Dotaz &= " " & vbCrLf

            '          KDO
            Dotaz &= "FROM	@Acc Ucty " & vbCrLf

            ' Each LEFT JOIN pairs an MD sum grouped by UCT_MD_Raw with a DL sum grouped by
            ' UCT_DL_Raw. Both sides are joined back to the account list on the account code.
            Dotaz &= "		LEFT JOIN " & vbCrLf

            '          PS 
            Dotaz &= "		(SELECT UCT_MD_Raw as Ucet, sum (UCT_MD_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND PocitatvPocatecnimStavu =1 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " GROUP BY UCT_MD_Raw) PSMD ON PSMD.Ucet = Ucty.Ucet  " & vbCrLf
            Dotaz &= "		LEFT JOIN " & vbCrLf
            Dotaz &= "		(SELECT UCT_DL_Raw as Ucet, sum (UCT_DL_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND PocitatvPocatecnimStavu =1 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " GROUP BY UCT_DL_Raw) PSDL ON PSDL.Ucet = Ucty.Ucet  " & vbCrLf & " "


            '          ROK
            Dotaz &= "		LEFT JOIN " & vbCrLf
            ' The year-range sums treat a NULL PocitatvPocatecnimStavu as 0 and a NULL
            ' ID_TypOperace as -1. As a result, rows with either field NULL are counted as
            ' ordinary turnover. If the "from" month is after the "to" month, no rows match and
            ' these columns are 0.00.
            Dotaz &= "		(SELECT UCT_MD_Raw as Ucet, sum (UCT_MD_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND Month(Datum)>=@MesicOd AND  Month(Datum)<=@MesicDo " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0)  GROUP BY UCT_MD_Raw) ObratMDRok ON ObratMDRok.Ucet = Ucty.Ucet  " & vbCrLf
            Dotaz &= "		LEFT JOIN " & vbCrLf
            Dotaz &= "		(SELECT UCT_DL_Raw as Ucet, sum (UCT_DL_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND Month(Datum)>=@MesicOd AND  Month(Datum)<=@MesicDo " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(PocitatvPocatecnimStavu,0) = 0  AND isnull(ID_TypOperace,-1)  in (-1,0)  GROUP BY UCT_DL_Raw) ObratDLRok ON ObratDLRok.Ucet = Ucty.Ucet  " & vbCrLf & " "

            '          MESIC
            Dotaz &= "		LEFT JOIN " & vbCrLf
            ' The same exclusions as the year range apply here: PS rows are left out, and only
            ' ID_TypOperace -1 or 0 (NULL counts as -1) is included.
            Dotaz &= "		(SELECT UCT_MD_Raw as Ucet, sum (UCT_MD_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND Month(Datum)=@Mesic AND isnull(PocitatvPocatecnimStavu,0) = 0 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(ID_TypOperace,-1) in (-1,0)  GROUP BY UCT_MD_Raw) ObratMDMesic ON ObratMDMesic.Ucet = Ucty.Ucet  " & vbCrLf
            Dotaz &= "		LEFT JOIN " & vbCrLf
            Dotaz &= "		(SELECT UCT_DL_Raw as Ucet, sum (UCT_DL_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND Month(Datum)=@Mesic AND isnull(PocitatvPocatecnimStavu,0) = 0 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(ID_TypOperace,-1) in (-1,0)  GROUP BY UCT_DL_Raw) ObratDLMesic ON ObratDLMesic.Ucet = Ucty.Ucet  " & vbCrLf & " "


            '          KS
            Dotaz &= "		LEFT JOIN " & vbCrLf
            ' These are the whole-year sums of ordinary turnover that feed ObratZustatek. They
            ' ignore both month selections.
            Dotaz &= "		(SELECT UCT_MD_Raw as Ucet, sum (UCT_MD_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND isnull(PocitatvPocatecnimStavu,0) = 0 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(ID_TypOperace,-1)  in (-1,0)  GROUP BY UCT_MD_Raw) ObratMDKS ON ObratMDKS.Ucet = Ucty.Ucet  " & vbCrLf
            Dotaz &= "		LEFT JOIN " & vbCrLf
            Dotaz &= "		(SELECT UCT_DL_Raw as Ucet, sum (UCT_DL_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND isnull(PocitatvPocatecnimStavu,0) = 0 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & "  AND isnull(ID_TypOperace,-1)  in (-1,0)  GROUP BY UCT_DL_Raw) ObratDLKS ON ObratDLKS.Ucet = Ucty.Ucet  " & vbCrLf & " "


            '          ZM
            Dotaz &= "		LEFT JOIN " & vbCrLf
            ' These are the whole-year sums of rows with ID_TypOperace above zero. They feed
            ' ObratPrevedenoCelkem only.
            Dotaz &= "		(SELECT UCT_MD_Raw as Ucet, sum (UCT_MD_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND isnull(PocitatvPocatecnimStavu,0) = 0 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(ID_TypOperace,-1) > 0  GROUP BY UCT_MD_Raw) ObratMDPrevod ON ObratMDPrevod.Ucet = Ucty.Ucet  " & vbCrLf
            Dotaz &= "		LEFT JOIN " & vbCrLf
            Dotaz &= "		(SELECT UCT_DL_Raw as Ucet, sum (UCT_DL_Castka) as Castka FROM UCTO_Denik with (nolock) WHERE Year(Datum)=@Rok AND isnull(PocitatvPocatecnimStavu,0) = 0 " & IIf(ID_Stredisko > 0, " AND ID_Stredisko=" & ID_Stredisko.ToString, "") & " AND isnull(ID_TypOperace,-1) > 0  GROUP BY UCT_DL_Raw) ObratDLPrevod ON ObratDLPrevod.Ucet = Ucty.Ucet  " & vbCrLf & " "

            '          NAZVY
            Dotaz &= "		LEFT JOIN " & vbCrLf
            ' This join is keyed on Cislo and supplies the ID, Inventarizovat and Nazev columns of
            ' the result.
            Dotaz &= "		UCTO_Predkontace with (nolock) on UCTO_Predkontace.Cislo = Ucty.Ucet  " & vbCrLf
            Dotaz &= "" & vbCrLf

            ' The grid runs the batch asynchronously. Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd
            ' bracket the load, so the toolbar is disabled until the data arrives.
            Grd.LoadDataAsync(Dotaz, True, Me.ParentForm)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the account detail via Edit, routing any exception to the shared error handler.
    ''' </summary>
    Private Sub Grd_Ukoly_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Edit()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the toolbar tools to match the current selection. With nothing selected, four tools
    ''' are disabled and the method returns. DeniUctOper and DenikSumy are enabled for any selected
    ''' row, including Skupina group rows, because the toolbar handler has a branch for group rows.
    ''' Edit and Delete are enabled only when the first selected row is a data row.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Me.Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("DeniUctOper").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("DenikSumy").SharedProps.Enabled = False
            Exit Sub
        Else
            Me.UltraToolbarsManager1.Tools("DeniUctOper").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("DenikSumy").SharedProps.Enabled = True


            If Me.Grd.Selected.Rows(0).IsDataRow Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Refreshes the toolbar state after a mouse action on the grid.
    ''' </summary>
    Private Sub Grd_Ukoly_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Refreshes the toolbar state after a key action on the grid.
    ''' </summary>
    Private Sub Grd_Ukoly_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Opens the journal form modally for the selected month, year and the Ucet of the selected
    ''' row.
    ''' </summary>
    Public Sub Edit()
        Dim _frm As FrmDenikUcetnichOperaci

        _frm = New FrmDenikUcetnichOperaci(cboMesic.SelectedItem.DataValue, cboRok.SelectedItem.DataValue, Grd.SelectedValue("Ucet"))
        _frm.ShowDialog()
    End Sub
   
    ''' <summary>
    ''' Reloads the grid when the find bar raises its Find event.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Most forms receive the current year and month combo
    ''' values, so they reflect the filters on screen rather than the loaded data if the combos were
    ''' changed without reloading.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            ' Shows the account-replacement dialog modally and disposes it whatever the result.
            Case "ReplaceAccounts"
                Dim MyFrm As New frmZamenaUctu
                If MyFrm.ShowDialog() = DialogResult.OK Then
                End If
                MyFrm.Dispose()

            Case "Collapse"
                Grd.Rows.CollapseAll(False)

            Case "Expand"
                Grd.Rows.ExpandAll(False)

            ' For a Skupina group row there is no single account, so the Skupina value is read
            ' from the first data row under the group. For a data row, the selected Ucet is passed
            ' instead. The last constructor argument is False here and True for the sums tool.
            Case "DeniUctOper"

                If Grd.Selected.Rows(0).IsGroupByRow Then

                    Dim skupina As String = Grd.Selected.Rows(0).ChildBands(0).Rows(0).Cells("Skupina").Value
                    Dim Frm1 As New FrmDenikUcetnichOperaci(cboMesic.SelectedItem.DataValue, cboRok.SelectedItem.DataValue, skupina, False)

                    Core.NETCore.UserInterface.FormManager.Show(Frm1, Me)
                Else
                    Dim ucet As String = Grd.SelectedValue("Ucet")
                    Dim Frm2 As New FrmDenikUcetnichOperaci(cboMesic.SelectedItem.DataValue, cboRok.SelectedItem.DataValue, ucet, False)

                    Core.NETCore.UserInterface.FormManager.Show(Frm2, Me)
                End If

            ' This mirrors the DeniUctOper branch but passes True as the last argument to the
            ' journal form.
            Case "denikSumy"
                If Grd.Selected.Rows(0).IsGroupByRow Then
                    Dim skupina As String = Grd.Selected.Rows(0).ChildBands(0).Rows(0).Cells("Skupina").Value
                    Dim Frm1 As New FrmDenikUcetnichOperaci(cboMesic.SelectedItem.DataValue, cboRok.SelectedItem.DataValue, skupina, True)
                    Core.NETCore.UserInterface.FormManager.Show(Frm1, Me)
                Else
                    Dim ucet As String = Grd.SelectedValue("Ucet")
                    Dim Frm2 As New FrmDenikUcetnichOperaci(cboMesic.SelectedItem.DataValue, cboRok.SelectedItem.DataValue, ucet, True)
                    Core.NETCore.UserInterface.FormManager.Show(Frm2, Me)
                End If


            ' Opens the inventory form for the selected row's account and the selected year.
            Case "Inventarizace"
                Dim Skupina As String = Grd.SelectedValue("Skupina")
                Dim Ucet As String = Grd.SelectedValue("Ucet")
                Dim Frm2 As New AddInventarizace(cboRok.SelectedItem.DataValue, Ucet)
                Core.NETCore.UserInterface.FormManager.Show(Frm2, Me)

            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)

            Case "Tisk"
                ' Opens the print form, which receives no filter values from this screen.
                Dim Frm2 As New Tisk_HlavniUcetniKniha
                Core.NETCore.UserInterface.FormManager.Show(Frm2, Me)

            Case "Tools_Differ_DPH_UCTO"
                ' This form takes the year first and then the month, the reverse of the order used
                ' by the journal form.
                Dim Frm2 As New frmRozdil_DPH_UCTO(cboRok.SelectedItem.DataValue, cboMesic.SelectedItem.DataValue)
                Core.NETCore.UserInterface.FormManager.Show(Frm2, Me)

            Case "PrevodZustatku"
                ' The transfer dialog always receives the calendar year before the current one,
                ' not the year chosen in the combo. The grid is reloaded only when the dialog
                ' returns OK.
                Dim MyFrm As New frmPrevodZustatku(Now.Year - 1)

                If MyFrm.ShowDialog() = DialogResult.OK Then
                    Nacist()
                End If
                MyFrm.Dispose()


            Case "Aktualizovat"
                Nacist()


        End Select

    End Sub

    ''' <summary>
    ''' Reloads the grid with the current filter values.
    ''' </summary>
    Private Sub btnNacist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacist.Click
        Nacist()
    End Sub
 
    Private Sub Grd_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles Grd.InitializeGroupByRow

    End Sub
    ''' <summary>
    ''' Runs whenever the grid builds its layout, which follows each load. Header groups are created
    ''' on the first run. On later runs only their captions are rewritten, so the year and month
    ''' texts always match the current combos. For example, a selected month M and year Y give the
    ''' caption "Měsíční obrat (M.Y)".
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy


        With e.Layout.Bands(0)
            ' Hides ID and Inventarizovat, the first two columns of the SELECT. Inventarizovat is
            ' still read in Grd_InitializeRow to choose the icon.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True

            ' Group rows show only the group value, for example " 311", without the column name.
            .Override.GroupByRowDescriptionMask = " [value]"

            If Not .Groups.Exists("gUcet") Then .Groups.Add("gUcet", "Obecné")
            If Not .Groups.Exists("gPS") Then .Groups.Add("gPS", "PS " & cboRok.SelectedItem.DisplayText) Else .Groups("gPS").Header.Caption = "PS " & cboRok.SelectedItem.DisplayText
            If Not .Groups.Exists("gMesic") Then .Groups.Add("gMesic", "Měsíční obrat (" & Me.cboMesic.SelectedItem.DisplayText & "." & cboRok.SelectedItem.DisplayText & ")") Else .Groups("gMesic").Header.Caption = "Měsíční obrat (" & Me.cboMesic.SelectedItem.DisplayText & "." & cboRok.SelectedItem.DisplayText & ")"
            If Not .Groups.Exists("gRok") Then .Groups.Add("gRok", "Roční obrat (" & Me.cboMesicOd.SelectedItem.DisplayText & "." & cboRok.SelectedItem.DisplayText & "-" & Me.cboMesicDo.SelectedItem.DisplayText & "." & cboRok.SelectedItem.DisplayText & ")") Else .Groups("gRok").Header.Caption = "Roční obrat (" & Me.cboMesicOd.SelectedItem.DisplayText & "." & cboRok.SelectedItem.DisplayText & "-" & Me.cboMesicDo.SelectedItem.DisplayText & "." & cboRok.SelectedItem.DisplayText & ")"
            If Not .Groups.Exists("gOther") Then .Groups.Add("gOther", "KS " & cboRok.SelectedItem.DisplayText) Else .Groups("gOther").Header.Caption = "KS " & cboRok.SelectedItem.DisplayText


            ' InventIco is an empty string column that serves only as an image cell.
            ' Grd_InitializeRow assigns the icon per row.
            With .Columns("InventIco")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.ACC_InventarizeD_16
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.VisiblePosition = 1
                .Width = 30
                .LockedWidth = True
                .MinWidth = 30
                .Group = .Band.Groups("gUcet")
            End With

            With .Columns("Skupina")
                .Header.Caption = "Skupina"
                .Width = 60
                .MinWidth = 60
                .MaxWidth = 60
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColor = Color.DimGray
                .Group = .Band.Groups("gUcet")
            End With


            With .Columns("Ucet")
                .Header.Caption = "Účet"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                ' Ucet stays visible while rows are grouped.
                .HiddenWhenGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gUcet")
            End With


            With .Columns("NazevUctu")
                .Header.Caption = "Název účtu"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Width = 280
                .Group = .Band.Groups("gUcet")
            End With


            ' Grouping is disabled on every amount column, so only the account columns can be
            ' dragged into the group-by area.
            With .Columns("PS")
                .Header.Caption = "Počáteční stav"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gPS")
            End With

            With .Columns("ObratMesicMD")
                .Header.Caption = "Obrat MD"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gMesic")
            End With


            With .Columns("ObratMesicDL")
                .Header.Caption = "Obrat DL"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gMesic")
            End With

            With .Columns("ObratMesicCelkem")
                .Header.Caption = "Obrat"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gMesic")
                .Hidden = False
            End With


            With .Columns("ObratRokMD")
                .Header.Caption = "Obrat MD"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gRok")
            End With


            With .Columns("ObratRokDL")
                .Header.Caption = "Obrat DL"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gRok")
            End With

            With .Columns("ObratRokCelkem")
                .Header.Caption = "Obrat"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gRok")
                .Hidden = False
            End With


            With .Columns("ObratZustatek")
                .Header.Caption = "Zůstatek"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColor = Color.Crimson
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gOther")
            End With

            With .Columns("ObratPrevedenoCelkem")
                .Header.Caption = "Převedeno"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColor = Color.DimGray
                .Width = 80
                .MaxWidth = 150
                .AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                .Group = .Band.Groups("gOther")
            End With


        End With


        ' Adds sum footers for eight amount columns. PS gets no sum footer.
        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratMesicMD", IxleZaGrid.SummaryField.SummaryFormat.Formatted)
        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratMesicDL", IxleZaGrid.SummaryField.SummaryFormat.Formatted)
        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratMesicCelkem", IxleZaGrid.SummaryField.SummaryFormat.Formatted)

        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratRokMD", IxleZaGrid.SummaryField.SummaryFormat.Formatted)
        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratRokDL", IxleZaGrid.SummaryField.SummaryFormat.Formatted)
        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratRokCelkem", IxleZaGrid.SummaryField.SummaryFormat.Formatted)

        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratZustatek", IxleZaGrid.SummaryField.SummaryFormat.Formatted)
        Grd.SummariesAdd(UltraWinGrid.SummaryType.Sum, "ObratPrevedenoCelkem", IxleZaGrid.SummaryField.SummaryFormat.Formatted)

        ' Applies the stored grid appearance under this key after the column defaults and
        ' summaries have been set.
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "HAED_ACCOUNTING_BOOK_7_1_294")


        e.Layout.Override.SummaryFooterAppearance.BackColor = Color.Transparent
        e.Layout.Override.SummaryFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True


        ' Group rows start expanded, so each Skupina shows its accounts as soon as the load
        ' finishes.
        e.Layout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
        e.Layout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(220, 220, 220)
        e.Layout.Override.GroupByRowAppearance.BackColor2 = Color.Silver
        e.Layout.Override.GroupByRowAppearance.BorderColor = Color.Silver
        e.Layout.Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        e.Layout.Override.GroupByRowAppearance.ForeColor = Color.Black
        e.Layout.Override.GroupByRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Override.GroupBySummaryValueAppearance.ForeColor = Color.Black
        e.Layout.Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
        e.Layout.Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.FixedOnTop

    End Sub
    ''' <summary>
    ''' For each row, shows the inventory icon in InventIco when Inventarizovat equals 1. The shared
    ''' "AllowInventarize" appearance is created once, on the first row, and reused afterwards.
    ''' Appending "" before Val turns a DBNull value into 0, so a NULL flag shows no icon.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Grd.InitializeRow

        If Not Grd.DisplayLayout.Appearances.Exists("AllowInventarize") Then
            Dim RulesCopy As New Infragistics.Win.Appearance("AllowInventarize")
            RulesCopy.Image = My.Resources.ACC_Inventarize_16
            Grd.DisplayLayout.Appearances.Add(RulesCopy)
        End If


        If Val(e.Row.Cells("Inventarizovat").Value & "") = 1 Then
            e.Row.Cells("InventIco").Appearance = Grd.DisplayLayout.Appearances("AllowInventarize")
        End If

    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' After each load, sorts ascending by Skupina with group-by turned on, which produces the
        ' group rows that the toolbar handler and Set_Tlacitka distinguish. It then re-enables the
        ' tools switched off by Grd_OnAsyncLoadStart.
        Grd.DisplayLayout.Bands.Item(0).SortedColumns.Add(Grd.DisplayLayout.Bands.Item(0).Columns("Skupina"), False, True)
        UltraToolbarsManager1.Enabled = True
        pnTools.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Disables the toolbar and tool panel while a load is running, so tools that read the
    ''' selection or reload cannot run mid-load.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        pnTools.Enabled = False
    End Sub

    ''' <summary>
    ''' Refreshes the toolbar state whenever the grid selection changes.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
