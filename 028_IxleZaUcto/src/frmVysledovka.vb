' The form lets the user choose a period (a whole year, one month of a year, or a date range) and
' optionally one cost centre, then asks an AccountingResultEconomic generator to build the
' statement. The generator reports back through events: OnStart locks the options and shows two
' progress bars, the progress events move those bars, and OnEnd calls Nacist and unlocks the form.
' Nacist fills the grid with every statement row, joined to the amounts stored under the
' generator's ID. The grid handlers format columns and highlight total rows. The toolbar exports
' the grid or prints using the same ID.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Imports Core.Ciselniky
Public Class frmVysledovka


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        '--------------------------------------------------------------------------------
        'postaveni pocatecnich vlastnosti, hodnot a pristupu
        '--------------------------------------------------------------------------------        
        OptRok.Checked = True
        ' Both date pickers start at today, so a date-range run without edits covers a single day.
        Me.DT_Od.Value = Now
        Me.DT_Do.Value = Now
        ' The month list starts on the current month.
        Periody.UI.SeznamMesicu(Me.CboMesic, Now.Month, True, True)
        ' Both year lists span 1990 to 2050 and preselect the current year.
        Periody.UI.SeznamRoku(Me.CboRok, 1990, 2050, Now.Year, True)
        Periody.UI.SeznamRoku(Me.CboRokMesic, 1990, 2050, Now.Year, True)
        ' The cost-centre list gets its own placeholder entry. When ChkStredisko is unchecked,
        ' btnVytvorit_Click ignores this list and passes -1 instead.
        Strediska.UI.FillListOfStrediska(Me.CboStredisko, -1, True, "<všechan střediska>")
        ' Called explicitly so the enabled inputs match the OptRok default before the user touches
        ' any option.
        SetTlacitka()

    End Sub

    'private declaration
    Private WithEvents ResultGenerator As New AccountingResultEconomic


    ''' <summary>
    ''' The generator is disposed together with the form, even when a run has failed.
    ''' </summary>
    Private Sub MeDispose() Handles MyBase.Disposed
        '!!!Disposujeme vsechny managery, ktere se pri selhani neuvolni!!!
        ResultGenerator.Dispose()
    End Sub

    ''' <summary>
    ''' The three checks are separate Ifs, not ElseIf. The options are radio buttons, so normally
    ''' exactly one branch calls Generate, and nothing runs if none is checked. Each call passes
    ''' True and an empty string first, then the cost centre, or -1 when ChkStredisko is off. Each
    ''' combo read by the chosen branch must have a selected item, because CInt reads
    ''' SelectedItem.DataValue directly.
    ''' </summary>
    Private Sub btnVytvorit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVytvorit.Click

        If OptRok.Checked = True Then
            If ChkStredisko.Checked = True Then
                ' In year mode, the last argument is the chkSrovantelnyRok flag rather than a
                ' month number.
                ResultGenerator.Generate(True, "", CInt(CboStredisko.SelectedItem.DataValue), CInt(CboRok.SelectedItem.DataValue), chkSrovantelnyRok.Checked)
            Else
                ResultGenerator.Generate(True, "", -1, CInt(CboRok.SelectedItem.DataValue), chkSrovantelnyRok.Checked)
            End If
        End If
        If OptMesic.Checked = True Then
            If ChkStredisko.Checked = True Then
                ' In month mode, the year comes from CboRokMesic rather than CboRok, followed by
                ' the month number.
                ResultGenerator.Generate(True, "", CInt(CboStredisko.SelectedItem.DataValue), CInt(CboRokMesic.SelectedItem.DataValue), CInt(CboMesic.SelectedItem.DataValue))
            Else
                ResultGenerator.Generate(True, "", -1, CInt(CboRokMesic.SelectedItem.DataValue), CInt(CboMesic.SelectedItem.DataValue))
            End If
        End If
        If OptDatum.Checked = True Then
            If ChkStredisko.Checked = True Then
                ' In range mode, two dates are passed, selecting the date overload of Generate.
                ResultGenerator.Generate(True, "", CInt(CboStredisko.SelectedItem.DataValue), CDate(DT_Od.Value), CDate(DT_Do.Value))
            Else
                ResultGenerator.Generate(True, "", -1, CDate(DT_Od.Value), CDate(DT_Do.Value))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Disabling the options and the grid keeps a second Generate from starting, and stops stale
    ''' results being used, while a run is in progress.
    ''' </summary>
    Private Sub ResultGenerator_OnStart() Handles ResultGenerator.OnStart
        Me.pnResultGrid.Enabled = False

        PGMain.Value = 0
        PGSub.Value = 0
        pnOptions.Enabled = False
        pnProgress.Visible = True
        lblImportInfo.Text = ""
    End Sub

    ''' <summary>
    ''' Maximum is set before Value so each value is taken against the range the generator just
    ''' reported. The label shows the latest text from either progress event.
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
    ''' Nacist runs first so the grid already holds the new results when the controls are
    ''' re-enabled. The bars are forced to full, and the panel is then hidden.
    ''' </summary>
    Private Sub ResultGenerator_OnEnd() Handles ResultGenerator.OnEnd

        Call Nacist()

        PGMain.Maximum = 100
        PGMain.Value = 100
        PGSub.Maximum = 100
        PGSub.Value = 100
        lblImportInfo.Text = "Hotovo."

        Me.pnResultGrid.Enabled = True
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
    ''' Despite its name, this handler reacts to ChkStredisko, so toggling the cost-centre filter
    ''' updates which inputs are enabled.
    ''' </summary>
    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkStredisko.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Only the inputs of the checked period option are enabled. If none of the three is checked,
    ''' the combos and pickers keep their previous state. The cost-centre list follows ChkStredisko
    ''' on its own.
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

        If ChkStredisko.Checked = True Then CboStredisko.Enabled = True Else CboStredisko.Enabled = False
    End Sub


    ''' <summary>
    ''' The LEFT OUTER JOIN keeps every row of UCTO_SBL_Vysledovka, so rows without a stored amount
    ''' still appear with empty values. isnull turns a missing JeSoucet into 0. The generator's ID
    ''' is built directly into the query text. The inner Try keeps a failed count query from undoing
    ''' the grid load. The outer Try covers the grid load itself. RaiseProgress runs after both,
    ''' whether or not they failed.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim SQL As String = _
            "SELECT " & _
            "     UCTO_SBL_Vysledovka.ID, " & _
            "           isnull(UCTO_SBL_Vysledovka.JeSoucet,0) as JeSoucet , " & _
            "           UCTO_SBL_Vysledovka.S_1, " & _
            "           UCTO_SBL_Vysledovka.S_2, " & _
            "           UCTO_SBL_Vysledovka.S_3, " & _
            "           UCTO_SBL_Vysledovka.Nazev, " & _
            "           UCTO_SBL_Vysledovka.Radek, " & _
            "           UCTO_VYKAZ_Vysledovka_Polozky.Castka as Hodnota_Sledovana, " & _
            "            UCTO_VYKAZ_Vysledovka_Polozky.Castka_Minula as Hodnota_Minula " & _
            " FROM       UCTO_SBL_Vysledovka with (nolock)" & _
            "           LEFT OUTER JOIN " & _
            "           (SELECT * FROM UCTO_VYKAZ_Vysledovka_Polozky with (nolock) where ID_Vysledovka=" & Me.ResultGenerator.ID & ") UCTO_VYKAZ_Vysledovka_Polozky " & _
            "           ON UCTO_SBL_Vysledovka.ID=UCTO_VYKAZ_Vysledovka_Polozky.ID_Radek "

            Dim cmd As SqlCommand
            Call Me.Grd.LoadData(SQL, True)

            'over existenci radku -1
            cmd = New SqlCommand
            cmd.Connection = Connection

            Try
                ' Items stored with ID_Radek = -1 are amounts with no statement row assigned. They
                ' do not match any grid row, so they are only counted here.
                cmd.CommandText = "SELECT count(ID)  FROM UCTO_VYKAZ_Vysledovka_Polozky where ID_Radek=-1 AND ID_Vysledovka=@ID_Vysledovka"
                cmd.Parameters.AddWithValue("@ID_Vysledovka", Me.ResultGenerator.ID)
                ' Val turns the scalar count into a number. For example, 3 unassigned items give 3
                ' > 0 and show the notice, while 0 clears any earlier notice.
                If Val(cmd.ExecuteScalar) > 0 Then
                    Me.InfoLabel1.SetInfoText("V účetním deníku existují položky na účtech bez přiřazeného řádku výsledovky.", Me.Height)

                Else
                    Me.InfoLabel1.ResetInfoText()
                End If
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                ' In Finally, the command is closed on both success and failure.
                Database.Close(cmd)
            End Try

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        MainForm.GetNew.RaiseProgress()
    End Sub


    ''' <summary>
    ''' Columns 0 and 1 are ID and JeSoucet, by the order of the SELECT in Nacist. They are hidden
    ''' but still present, so InitializeRow can read JeSoucet.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        ' Two header lines leave room for the longer captions, such as the previous-value header.
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.RowSpacingAfter = 1
        e.Layout.Override.RowSpacingBefore = 1

        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        ' Columns are auto-fitted to the grid, so the pixel widths set below mainly give relative
        ' sizes.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Override.RowAlternateAppearance.BackColor = Drawing.Color.White

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        Grd.DisplayLayout.Bands(0).Columns("S_1").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("S_2").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("S_3").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        Grd.DisplayLayout.Bands(0).Columns("Radek").Header.Caption = "Řádek"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Header.Caption = "Hodnota"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Header.Caption = "Hodnota (minulá)"

        Grd.DisplayLayout.Bands(0).Columns("S_1").Width = 45
        Grd.DisplayLayout.Bands(0).Columns("S_2").Width = 45
        Grd.DisplayLayout.Bands(0).Columns("S_3").Width = 45
        ' The name column takes what remains after about 400 pixels for the others. For example, a
        ' grid 1000 wide gives Nazev 600.
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = Grd.Width - 400
        Grd.DisplayLayout.Bands(0).Columns("Radek").Width = 50
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Width = 120

        Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Grd.DisplayLayout.Bands(0).Columns("S_1").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("S_2").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("S_3").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Radek").Format = ""
        ' The amount columns show two decimals, with digit groups separated by the literal spaces
        ' in the pattern.
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Format = "# ### ##0.00"

    End Sub
   
    Private Sub Grd_Ukoly_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" turns a null cell into an empty string, which Val reads as 0. Only rows
            ' with JeSoucet equal to 1 get the bold grey 10-point styling and the taller height.
            If Val(e.Row.Cells("JeSoucet").Value & "") = 1 Then
                e.Row.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.CellAppearance.ForeColor = Color.Black
                e.Row.CellAppearance.BackColor = Color.Gainsboro
                e.Row.CellAppearance.FontData.SizeInPoints = 10
                e.Row.Height = 25
            End If

        Catch ex As Exception
            ' A formatting error is shown in a message box instead of stopping the grid from
            ' loading rows.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            ' The export uses the grid as currently displayed, including any row filters.
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            Case "Print"
                ' The print form receives the generator's ID through Tag. Nacist is called before
                ' ShowDialog so the form opens already filled. The form is disposed once the modal
                ' dialog closes.
                Dim Form As New Tisk_Vysledovku
                Form.Tag = Me.ResultGenerator.ID
                Form.Nacist()
                Form.ShowDialog()
                Form.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' The row-definition editor opens modally and is disposed as soon as it is closed.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim Form As New frmVysledovkaDefinice
        Form.ShowDialog()
        Form.Dispose()
    End Sub
End Class
