' A form that lets the user pick a period (a whole year, a month of a year, or a date range) and
' optionally an item from CboStredisko, asks a shared AccountingResultProfitAnLoss instance to
' generate results for that choice, and then shows the stored rows in Grd. The generator reports
' back through events. OnStart locks the options and the grid and shows the progress bars, and the
' two progress events update them. OnEnd calls Nacist, which loads rows keyed by the generator's
' ID and flags items that have no assigned row. The Print tool hands the same ID to a print form,
' so printing reflects the last generation.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient

Public Class frmRozvaha
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OptRok.Checked = True
        ' Both date pickers start at the current moment, so the date-range option defaults to a
        ' single day until the user changes them.
        DT_Od.Value = Now
        DT_Do.Value = Now
        ' The year combos span 1990 to 2050 and preselect the current year. The month combo
        ' preselects the current month.
        Core.Periody.UI.SeznamMesicu(CboMesic, Now.Month, True, True)
        Core.Periody.UI.SeznamRoku(CboRok, 1990, 2050, Now.Year, True)
        Core.Periody.UI.SeznamRoku(CboRokMesic, 1990, 2050, Now.Year, True)
        ' The -1 passed here is also the value that btnVytvorit sends to Generate when
        ' ChkStredisko is unchecked.
        Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, -1, True, "<všechan střediska>")
        ' Called explicitly so the enabled state of the inputs matches OptRok even if setting
        ' Checked raised no change event.
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Created with the form and disposed in MeDispose. Its ID property links generation to Nacist
    ''' and to the Print tool.
    ''' </summary>
    Private WithEvents ResultGenerator As New AccountingResultProfitAnLoss

#Region "Akce formulare"
    Private Sub MeDispose() Handles Me.Disposed
        ResultGenerator.Dispose()
    End Sub
#End Region
#Region "Akce tlacitek"
    ''' <summary>
    ''' Every call passes True and an empty string first, then -1 or the selected CboStredisko
    ''' value. The overload is picked by the remaining arguments: year plus the comparable-year
    ''' flag, year plus month (both from combos), or the two dates. The three option checks are
    ''' separate Ifs, so each checked option starts its own generation.
    ''' </summary>
    Private Sub btnVytvorit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVytvorit.Click
        If OptRok.Checked Then
            If ChkStredisko.Checked Then
                ResultGenerator.Generate(True, "", CType(CboStredisko.SelectedItem.DataValue, Integer), CType(CboRok.SelectedItem.DataValue, Integer), chkSrovantelnyRok.Checked)
            Else
                ResultGenerator.Generate(True, "", -1, CType(CboRok.SelectedItem.DataValue, Integer), chkSrovantelnyRok.Checked)
            End If
        End If
        If OptMesic.Checked Then
            If ChkStredisko.Checked Then
                ResultGenerator.Generate(True, "", CType(CboStredisko.SelectedItem.DataValue, Integer), CType(CboRokMesic.SelectedItem.DataValue, Integer), CType(CboMesic.SelectedItem.DataValue, Integer))
            Else
                ResultGenerator.Generate(True, "", -1, CType(CboRokMesic.SelectedItem.DataValue, Integer), CType(CboMesic.SelectedItem.DataValue, Integer))
            End If
        End If
        If OptDatum.Checked Then
            If ChkStredisko.Checked Then
                ResultGenerator.Generate(True, "", CType(CboStredisko.SelectedItem.DataValue, Integer), CType(DT_Od.Value, Date), CType(DT_Do.Value, Date))
            Else
                ResultGenerator.Generate(True, "", -1, CType(DT_Od.Value, Date), CType(DT_Do.Value, Date))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Disabling both panels while generation runs stops the user from starting another run or
    ''' using the grid mid-update.
    ''' </summary>
    Private Sub ResultGenerator_OnStart() Handles ResultGenerator.OnStart
        pnResultGrid.Enabled = False
        PGMain.Value = 0
        PGSub.Value = 0
        pnOptions.Enabled = False
        pnProgress.Visible = True
        lblImportInfo.Text = ""
    End Sub
    ''' <summary>
    ''' Maximum is assigned before Value so the new value is checked against the new range rather
    ''' than the previous one. The label text is shared with the sub-progress handler, so whichever
    ''' event fired last wins.
    ''' </summary>
    Private Sub ResultGenerator_MainProgressChanged(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String) Handles ResultGenerator.MainProgressChanged
        PGMain.Maximum = Max
        PGMain.Value = Value
        lblImportInfo.Text = Text
    End Sub

    Private Sub ResultGenerator_SubProgressChanged(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String) Handles ResultGenerator.SubProgressChanged
        PGSub.Maximum = Max
        PGSub.Value = Value
        lblImportInfo.Text = Text
    End Sub

    ''' <summary>
    ''' The grid is reloaded before the panels are re-enabled, so the user never sees the options
    ''' unlocked over stale rows. Both bars are then forced to full.
    ''' </summary>
    Private Sub ResultGenerator_OnEnd() Handles ResultGenerator.OnEnd
        Nacist()
        PGMain.Maximum = 100
        PGMain.Value = 100
        PGSub.Maximum = 100
        PGSub.Value = 100
        lblImportInfo.Text = "Hotovo."
        pnResultGrid.Enabled = True
        pnOptions.Enabled = True
        pnProgress.Visible = False
    End Sub

    Private Sub OptRok_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRok.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptMesic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMesic.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDatum.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Wired to ChkStredisko despite its name. It only re-syncs the CboStredisko enabled state.
    ''' </summary>
    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkStredisko.CheckedChanged
        SetTlacitka()
    End Sub
#End Region
#Region "Nastaveni prvku"
    ''' <summary>
    ''' Enables only the inputs of the checked period option. If none of the three is checked, the
    ''' period inputs keep their previous state. CboStredisko is enabled exactly when ChkStredisko
    ''' is checked.
    ''' </summary>
    Private Sub SetTlacitka()
        If OptRok.Checked = True Then
            CboRok.Enabled = True
            CboMesic.Enabled = False
            CboRokMesic.Enabled = False
            DT_Od.Enabled = False
            DT_Do.Enabled = False
        ElseIf OptMesic.Checked = True Then
            CboRok.Enabled = False
            CboMesic.Enabled = True
            CboRokMesic.Enabled = True
            DT_Od.Enabled = False
            DT_Do.Enabled = False
        ElseIf OptDatum.Checked = True Then
            CboRok.Enabled = False
            CboMesic.Enabled = False
            CboRokMesic.Enabled = False
            DT_Od.Enabled = True
            DT_Do.Enabled = True
        End If
        If ChkStredisko.Checked = True Then
            CboStredisko.Enabled = True
        Else
            CboStredisko.Enabled = False
        End If
    End Sub

#End Region
    ''' <summary>
    ''' The left outer join keeps every row of UCTO_SBL_Rozvaha even when the generator stored no
    ''' item for it under the current ID. Such rows come back with null amounts. JeSoucet is forced
    ''' to 0 when null, so the row styling can read it directly. The column order matters to the
    ''' grid layout, which hides columns 0 and 1 by position.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim Sql As String
            Sql = "SELECT  " & _
                "    UCTO_SBL_Rozvaha.ID, " & _
                "           isnull(UCTO_SBL_Rozvaha.JeSoucet,0) as JeSoucet , " & _
                "           UCTO_SBL_Rozvaha.S_1, " & _
                "           UCTO_SBL_Rozvaha.S_2, " & _
                "           UCTO_SBL_Rozvaha.S_3, " & _
                "           UCTO_SBL_Rozvaha.Nazev, " & _
                "           UCTO_SBL_Rozvaha.Radek, " & _
                "           UCTO_VYKAZ_Rozvaha_Polozky.Castka as Hodnota_Sledovana,  " & _
                "           UCTO_VYKAZ_Rozvaha_Polozky.Castka_Korekce as Korekce , " & _
                "            UCTO_VYKAZ_Rozvaha_Polozky.Castka_Minula as Hodnota_Minula " & _
                " FROM  " & _
                "     UCTO_SBL_Rozvaha with (nolock) " & _
                "           LEFT OUTER JOIN " & _
                "           (SELECT * FROM UCTO_VYKAZ_Rozvaha_Polozky with (nolock) where ID_Rozvaha=" & ResultGenerator.ID & ") UCTO_VYKAZ_Rozvaha_Polozky " & _
                "           ON UCTO_SBL_Rozvaha.ID=UCTO_VYKAZ_Rozvaha_Polozky.ID_Radek "
            Grd.LoadData(Sql, True)

            ' A second query counts this ID's items whose ID_Radek is -1 and shows or clears the
            ' info text accordingly. Its own Try closes the command in Finally whether the count
            ' succeeds or fails.
            Dim cmd As New SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            Try
                cmd.CommandText = "SELECT count(ID)  FROM UCTO_VYKAZ_Rozvaha_Polozky where ID_Radek=-1 AND ID_Rozvaha=@ID_Rozvaha"
                cmd.Parameters.AddWithValue("@ID_Rozvaha", ResultGenerator.ID)
                ' Val turns the scalar count into a number, so any count of 1 or more shows the
                ' message.
                If Val(cmd.ExecuteScalar) > 0 Then
                    InfoLabel1.SetInfoText("V účetním deníku existují položky na účtech bez přiřazeného řádku rozvahy.", Me.Height)
                Else
                    InfoLabel1.ResetInfoText()
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        ' Runs after both Try blocks, so the main form's progress is raised even when loading
        ' failed.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Columns are addressed by the aliases in Nacist's SELECT, so renaming a column there requires
    ''' the same change here.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]

        e.Layout.Override.RowSpacingAfter = 1
        e.Layout.Override.RowSpacingBefore = 1
        e.Layout.Override.RowSizing = RowSizing.AutoFixed
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Override.RowAlternateAppearance.BackColor = Color.White
        ' Positions 0 and 1 are ID and JeSoucet in the SELECT order. They are needed by the code
        ' but not shown.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("S_1").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("S_2").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("S_3").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        Grd.DisplayLayout.Bands(0).Columns("Radek").Header.Caption = "Řádek"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Header.Caption = "Hodnota"
        Grd.DisplayLayout.Bands(0).Columns("Korekce").Header.Caption = "Korekce"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Header.Caption = "Hodnota (minulá)"


        Grd.DisplayLayout.Bands(0).Columns("S_1").Width = 45
        Grd.DisplayLayout.Bands(0).Columns("S_2").Width = 45
        Grd.DisplayLayout.Bands(0).Columns("S_3").Width = 45
        ' Computed from the grid width at layout time. For example, a 1000-pixel grid gives 600.
        ' Because AutoFitStyle is ResizeAllColumns, the grid then scales all widths to fit, so
        ' these act as relative proportions.
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = Grd.Width - 400
        Grd.DisplayLayout.Bands(0).Columns("Radek").Width = 50
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Korekce").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Width = 120

        Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Korekce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]
        Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]
        Grd.DisplayLayout.Bands(0).Columns("Korekce").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]

        Grd.DisplayLayout.Bands(0).Columns("S_1").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("S_2").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("S_3").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Radek").Format = ""
        ' The three amount columns show two decimals with space-separated digit groups, for
        ' example 1234567.5 as 1 234 567 followed by two decimals. The text columns above keep no
        ' format.
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Korekce").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Format = "# ### ##0.00"

    End Sub


    ''' <summary>
    ''' Runs once per row as the grid binds.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending an empty string turns a null cell into "", which Val reads as 0. Only rows
            ' whose JeSoucet is 1 get the bold grey, 10-point, 25-pixel-high styling.
            If Val(e.Row.Cells("JeSoucet").Value & "") = 1 Then
                e.Row.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
                e.Row.CellAppearance.ForeColor = Color.Black
                e.Row.CellAppearance.BackColor = Color.Gainsboro
                e.Row.CellAppearance.FontData.SizeInPoints = 10
                e.Row.Height = 25
            End If
        Catch
            ' Any error is shown per row through a message box rather than stopping the grid from
            ' loading.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Print"
                ' The print form gets the generator ID through its Tag before Nacist is called, so
                ' it loads the same results shown in the grid. It is disposed after the modal
                ' dialog closes.
                Dim Tisk As New Tisk_Vysledovku

                Tisk.Tag = ResultGenerator.ID
                Tisk.Nacist()
                Tisk.ShowDialog()
                Tisk.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the definition form modally and disposes it when closed. The grid is not reloaded
    ''' here.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim F As New frmRozvahaDefinice
        F.ShowDialog()
        F.Dispose()
    End Sub
End Class
