' Shows one salary proposal in a two-level grid: each item row gives a person, group, base pay,
' summed detail amounts split by the PomerovanoDny flag and the resulting pay, with that item's
' detail lines nested beneath. Choosing a proposal in CtlNavrhy1 stores its ID and calls Nacist.
' Nacist fills two tables into one DataSet, links them with a relation and binds the grid to it.
' Grid key and mouse events keep the "print selected" tool in step with the selection. Toolbar
' clicks export the grid, open print forms for the stored proposal ID, or reload it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Mzdy.ctlNavrhy
Imports Core.NETCore
Imports Ixleza.Mzdy.MainModule

Public Class frmNavrhMezd

    ''' <summary>
    ''' Holds the ID from the last OnSelect. Until then both queries and the print forms receive the
    ''' initial -1 unchanged.
    ''' </summary>
    Private iIDNavrh As Integer = -1


    Private Sub frmNavrhMezd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the selector list is filled here, so the grid stays empty until the first OnSelect.
        CtlNavrhy1.Nacist()

    End Sub


    Private Sub CtlNavrhy1_OnSelect(ByVal ID As Integer) Handles CtlNavrhy1.OnSelect

        ' The ID must be stored before Nacist runs, because both queries and every print action
        ' read this field.
        Me.iIDNavrh = ID

        Nacist()

    End Sub


    ''' <summary>
    ''' Rebuilds the grid for iIDNavrh and then refreshes the toolbar state. An error is passed to
    ''' the handler, and the cursor reset after the Try block still runs, so the wait cursor never
    ''' sticks.
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents around the cursor change lets pending messages be processed, so the wait cursor
        ' appears before the blocking queries start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim iAdapter1 As SqlClient.SqlDataAdapter = Nothing
        Dim iAdapter2 As SqlClient.SqlDataAdapter = Nothing
        Try

            ' The inner join to v_UZIVATELE_Jmeno drops items without a matching person, while the
            ' left joins keep items with no employment or group (Skupina is then null). Two
            ' derived tables sum detail Castka per item, one for PomerovanoDny=0 and one for =1.
            ' An item with no detail of a kind gets null there, not 0. For example, details of
            ' 1000 (flag 0), 500 and 200 (flag 1) give NepomerovanaCastka 1000 and
            ' PomerovanaCastka 700.
            Dim iSQL1 As String = "SELECT " & _
                                      "    MZDY_Navrhy_Polozky.ID, " & _
                                      "    MZDY_Navrhy_Polozky.ID_Osoba, " & _
                                      "    MZDY_Navrhy_Polozky.ID_PracovniPomer , " & _
                                      "    v_UZIVATELE_Jmeno.Uzivatel, " & _
                                      "    MZDY_CIS_Skupiny.Nazev as Skupina , " & _
                                      "    MZDY_Navrhy_Polozky.ZakladniPlat, " & _
                                      "    CastkaNepomerovana.Castka as NepomerovanaCastka , " & _
                                      "    CastkaPomerovana.Castka as PomerovanaCastka , " & _
                                      "    MZDY_Navrhy_Polozky.HrubyPlat" & _
                                      " FROM      " & _
                                      " MZDY_Navrhy_Polozky" & _
                                      " JOIN " & _
                                      " v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=MZDY_Navrhy_Polozky.ID_Osoba " & _
                                      " LEFT JOIN " & _
                                      " PERSONALISTIKA_PracovniPomer ON PERSONALISTIKA_PracovniPomer.ID=MZDY_Navrhy_Polozky.ID_PracovniPomer " & _
                                      " LEFT JOIN " & _
                                      " MZDY_CIS_Skupiny ON MZDY_CIS_Skupiny.ID=PERSONALISTIKA_PracovniPomer.ID_MzdovaSkupina " & _
                                      "            " & _
                                      " LEFT JOIN " & _
                                      " (SELECT Sum(Castka) as Castka, ID_Polozka FROM (SELECT * FROM MZDY_Navrhy_Polozky_Detaily WHERE PomerovanoDny=0) MZDY_Navrhy_Polozky_Detaily GROUP BY ID_Polozka) CastkaNepomerovana " & _
                                      " ON CastkaNepomerovana.ID_Polozka=MZDY_Navrhy_Polozky.ID " & _
                                      " LEFT JOIN " & _
                                      " (SELECT Sum(Castka) as Castka, ID_Polozka FROM (SELECT * FROM MZDY_Navrhy_Polozky_Detaily WHERE PomerovanoDny=1) MZDY_Navrhy_Polozky_Detaily GROUP BY ID_Polozka) CastkaPomerovana " & _
                                      " ON CastkaPomerovana.ID_Polozka=MZDY_Navrhy_Polozky.ID " & _
                                      " WHERE " & _
                                      " ID_Navrh=" & Me.iIDNavrh


            ' Detail rows are limited to items of the same proposal that Tbl1 lists (same join to
            ' v_UZIVATELE_Jmeno), so every child row has a parent in Tbl1.
            Dim iSQL2 As String = "SELECT " & _
                              " MZDY_Navrhy_Polozky_Detaily.ID, " & _
                              " MZDY_Navrhy_Polozky_Detaily.ID_Polozka, " & _
                              " MZDY_Navrhy_Polozky_Detaily.PomerovanoDny, " & _
                              " MZDY_Navrhy_Polozky_Detaily.Nazev, " & _
                              " MZDY_Navrhy_Polozky_Detaily.Popis, " & _
                              " MZDY_Navrhy_Polozky_Detaily.Podminky, " & _
                              " MZDY_Navrhy_Polozky_Detaily.Text , " & _
                              " MZDY_Navrhy_Polozky_Detaily.Castka " & _
                              " FROM " & _
                              " MZDY_Navrhy_Polozky_Detaily " & _
                              " JOIN " & _
                              " (SELECT MZDY_Navrhy_Polozky.ID FROM MZDY_Navrhy_Polozky JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=MZDY_Navrhy_Polozky.ID_Osoba WHERE MZDY_Navrhy_Polozky.ID_Navrh=" & Me.iIDNavrh & ") DTBL ON DTBL.ID=MZDY_Navrhy_Polozky_Detaily.ID_Polozka"


            Dim iDataset As New DataSet
            iAdapter1 = New SqlClient.SqlDataAdapter(iSQL1, Database.Connection)
            iAdapter2 = New SqlClient.SqlDataAdapter(iSQL2, Database.Connection)
            iDataset.Clear()

            iAdapter1.Fill(iDataset, "Tbl1")
            iAdapter2.Fill(iDataset, "Tbl2")

            ' The relation makes the grid show Tbl2 rows as band 1 under their item.
            ' Grd_InitializeLayout, Set_Tlacitka and Grd_InitializeRow all rely on that band
            ' index.
            iDataset.Relations.Add(iDataset.Tables("Tbl1").Columns("ID"), iDataset.Tables("Tbl2").Columns("ID_Polozka"))

            ' Binding raises InitializeLayout and then InitializeRow for each row, so captions,
            ' formats and icons are applied here.
            Grd.SetDataBinding(iDataset, "Tbl1")


            Grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.None)


            ' The rows were just replaced, so the print-selected tool is re-evaluated against the
            ' new selection.
            Set_Tlacitka()

        Catch ex As Exception

            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            ' The adapters are closed in Finally so this also happens when a Fill or the relation
            ' throws.
            Database.Close(iAdapter1)
            Database.Close(iAdapter2)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' The TiskPrehledyVybrane tool is enabled only when the first selected row is in band 0. The
    ''' click handler reads that row's ID as an item ID, so a selected detail row (band 1) or an
    ''' empty selection disables it.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("TiskPrehledyVybrane").SharedProps.Enabled = False

        Else
            If Grd.Selected.Rows(0).Band.Index > 0 Then
                Me.UltraToolbarsManager1.Tools("TiskPrehledyVybrane").SharedProps.Enabled = False
            Else
                Me.UltraToolbarsManager1.Tools("TiskPrehledyVybrane").SharedProps.Enabled = True
            End If

        End If

    End Sub


    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' CheckOnDisplay shows an expansion indicator only on items that actually have detail
        ' rows.
        e.Layout.Override.ExpansionIndicator = ShowExpansionIndicator.CheckOnDisplay
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            ' Positions 0 to 2 are ID, ID_Osoba and ID_PracovniPomer, following the column order
            ' in iSQL1. Reordering that SELECT would hide different columns.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True

            .Columns("Uzivatel").Header.Caption = "Osoba"
            .Columns("Skupina").Header.Caption = "Skupina"
            .Columns("ZakladniPlat").Header.Caption = "Základní" & vbCrLf & "plat"
            .Columns("NepomerovanaCastka").Header.Caption = "Pohyblivá složka" & vbCrLf & "(nepoměrovaná)"
            .Columns("PomerovanaCastka").Header.Caption = "Pohyblivá složka" & vbCrLf & "(poměrovaná)"
            .Columns("HrubyPlat").Header.Caption = "Výsledný" & vbCrLf & "plat"

            .Columns("Uzivatel").Width = 180

            .Columns("ZakladniPlat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("HrubyPlat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NepomerovanaCastka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("PomerovanaCastka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Digits are grouped in threes with spaces and two decimals, so 1234567.5 is shown as
            ' 1 234 567.50.
            .Columns("ZakladniPlat").Format = "# ### ##0.00"
            .Columns("HrubyPlat").Format = "# ### ##0.00"
            .Columns("NepomerovanaCastka").Format = "# ### ##0.00"
            .Columns("PomerovanaCastka").Format = "# ### ##0.00"

            .Columns("Uzivatel").CellAppearance.FontData.Bold = DefaultableBoolean.True

        End With

        With e.Layout.Bands(1)

            ' Positions 0 to 2 here are ID, ID_Polozka and PomerovanoDny, following the column
            ' order in iSQL2.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True

            ' Popis is hidden as a column but still shown, as the grey preview text under each
            ' detail row configured below.
            .Columns("Podminky").Hidden = True
            .Columns("Text").Hidden = True
            .Columns("Popis").Hidden = True

            .Columns("Nazev").Header.Caption = "Položka"
            .Columns("Popis").Header.Caption = "Popis"
            .Columns("Podminky").Header.Caption = "Podmínky"
            .Columns("Text").Header.Caption = "Text"
            .Columns("Castka").Header.Caption = "Částka"

            .Columns("Nazev").Width = 450
            .Columns("Castka").Width = 120
            .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Castka").Format = "# ### ##0.00"

            .AutoPreviewEnabled = True
            .AutoPreviewField = "Popis"
            ' The preview is capped at ten lines, so a long Popis is cut off rather than making
            ' the row arbitrarily tall.
            .AutoPreviewMaxLines = 10

            .Override.RowPreviewAppearance.ForeColor = Color.Gray


        End With

    End Sub

    ''' <summary>
    ''' Detail rows with PomerovanoDny equal to 1 get an icon in their Castka cell. Item rows (band
    ''' 0) are left untouched.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow

        If e.Row.Band.Index = 1 Then
            ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a null
            ' flag gets no icon.
            If Val(e.Row.Cells("PomerovanoDny").Value & "") = 1 Then

                e.Row.Cells("Castka").Appearance.Image = My.Resources.Info_16

            End If

        End If

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Keys that match no Case are ignored.
        Select Case e.Tool.Key
            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)

            Case "TiskSeznamu"
                Dim iFTisk_Navrh As New frmTisk_Navrh(Me.iIDNavrh)
                iFTisk_Navrh.Show(Me)

            Case "TiskPrehledyVybrane"

                ' This relies on Set_Tlacitka having enabled the tool only for a band-0 selection,
                ' so Rows(0) exists and its ID is an item ID from Tbl1.
                Dim iFTisk As New frmTisk_Listky(CInt(Grd.Selected.Rows(0).Cells("ID").Value), Me.iIDNavrh)
                iFTisk.Show(Me)

            Case "TiskPrehledyVsechny"

                Dim iFTisk As New frmTisk_Listky_Vsechny(Me.iIDNavrh)
                iFTisk.Show(Me)

            Case "Aktualizovat"
                ' Reloads the same iIDNavrh, picking up changes made in the database since the
                ' last load.
                Nacist()

        End Select

    End Sub


    ''' <summary>
    ''' Calling Set_Tlacitka on key and mouse down and up keeps the tool state in step with
    ''' selection changes made by keyboard or click.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown

        Set_Tlacitka()

    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp

        Set_Tlacitka()

    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown

        Set_Tlacitka()

    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp

        Set_Tlacitka()

    End Sub


End Class
