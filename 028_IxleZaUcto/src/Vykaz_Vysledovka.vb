' A form that shows one report from a list of reports, built on the UCTO_SBL_Vysledovka template
' rows. The list control raises a selection event carrying the report ID, and the handler loads
' the grid from it. Loading joins every template row with the amounts stored for that report, then
' checks for unassigned items and shows a warning when any exist. Sum rows are restyled as the
' grid initializes each row. The stored ID is shared by loading and printing, so Print works on
' whichever report was last loaded.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Partial Public Class Vykaz_Vysledovka

    ''' <summary>
    ''' Holds the ID of the report last loaded into the grid. It stays -1 until a selection arrives,
    ''' and the Print tool passes it to the print form.
    ''' </summary>
    Dim iIDVykaz As Integer = -1

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Reloads only the list control. The grid is filled later, when that control raises
    ''' OnSelectionChange.
    ''' </summary>
    Public Sub Nacist()
        Vykaz_Vysledovka_Seznam1.Nacist()
    End Sub

    ''' <summary>
    ''' The ID is stored before the query runs, so the warning check and Print use it even if
    ''' loading fails. For ID 5, every template row is returned once, with Castka and Castka_Minula
    ''' from the items whose ID_Vysledovka is 5. Template rows without such an item get null
    ''' amounts.
    ''' </summary>
    Private Sub Nacist(ByVal IDVykaz As Integer)
        iIDVykaz = IDVykaz
        Try
            Dim strSQL As String
            Dim da As System.Data.SqlClient.SqlDataAdapter
            Dim ds As New System.Data.DataSet

            ' isnull turns a missing JeSoucet into 0, so the InitializeRow test always gets a
            ' number. ID and JeSoucet must stay the first two columns, because InitializeLayout
            ' hides columns 0 and 1 by position.
            strSQL = "SELECT " & _
                "     UCTO_SBL_Vysledovka.ID,  " & _
                "          isnull(UCTO_SBL_Vysledovka.JeSoucet,0) as JeSoucet ,  " & _
                "          UCTO_SBL_Vysledovka.S_1,  " & _
                "          UCTO_SBL_Vysledovka.S_2,  " & _
                "          UCTO_SBL_Vysledovka.S_3,  " & _
                "          UCTO_SBL_Vysledovka.Nazev,  " & _
                "          UCTO_SBL_Vysledovka.Radek,  " & _
                "          UCTO_VYKAZ_Vysledovka_Polozky.Castka as Hodnota_Sledovana,   " & _
                "          UCTO_VYKAZ_Vysledovka_Polozky.Castka_Minula as Hodnota_Minula  " & _
                "FROM   " & _
                "    UCTO_SBL_Vysledovka  " & _
                "    LEFT OUTER JOIN  " & _
                "    (SELECT * FROM UCTO_VYKAZ_Vysledovka_Polozky where ID_Vysledovka=" & IDVykaz & ") UCTO_VYKAZ_Vysledovka_Polozky " & _
                "    ON UCTO_SBL_Vysledovka.ID=UCTO_VYKAZ_Vysledovka_Polozky.ID_Radek "

            da = New System.Data.SqlClient.SqlDataAdapter(strSQL, Core.NETCore.Database.Connection)
            ds.Clear()
            da.Fill(ds, "tbl")
            ' Binding the data set raises InitializeLayout, which sets the captions, widths and
            ' formats by column name.
            Me.Grd.SetDataBinding(ds, "tbl")
            Core.NETCore.Database.Close(da)
            ' Forces InitializeRow to run for every row, so the sum-row styling is applied after
            ' each reload.
            Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)

            'Upozornění na neumístěný řádek
            Dim rsData As New ADODB.Recordset
            ' Items with ID_Radek = -1 have no template row. If any exist for the current report,
            ' the info label shows the warning; otherwise an earlier warning is cleared.
            rsData.Open("SELECT ID  FROM UCTO_VYKAZ_Vysledovka_Polozky where ID_Radek=-1 AND ID_Vysledovka=" & iIDVykaz, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsData.EOF Then
                InfoLabel1.SetInfoText("V účetním deníku existují položky na účtech bez přiřazeného řádku výsledovky.", Me.Height)
            Else
                InfoLabel1.ResetInfoText()
            End If
            rsData.Close()
            rsData = Nothing

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' This runs after the Catch as well, so progress is raised whether or not loading
        ' succeeded.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' The columns are addressed by name after the first two, so renaming a query alias breaks this
    ''' handler.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        'Vlastnosti gridu
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.RowSpacingAfter = 1
        e.Layout.Override.RowSpacingBefore = 1
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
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
        ' The name column takes the space left over. For example, a grid 900 wide gives a 500-wide
        ' name column.
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = Grd.Width - 400
        Grd.DisplayLayout.Bands(0).Columns("Radek").Width = 50
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Width = 120

        Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.TextHAlign = HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.TextHAlign = HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.TextHAlign = HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.TextHAlign = HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.TextHAlign = HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.TextHAlign = HAlign.Right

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
        ' The spaces in this pattern are literal group separators, so 1234567.5 is shown as "1 234
        ' 567.50".
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Format = "# ### ##0.00"
    End Sub
    Private Sub Grd_Ukoly_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Concatenating with "" turns a null into an empty string, which Val reads as 0. Only
            ' a JeSoucet of exactly 1 gets the sum-row look.
            If Val(e.Row.Cells("JeSoucet").Value & "") = 1 Then
                e.Row.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.CellAppearance.ForeColor = Color.White
                e.Row.CellAppearance.BackColor = Color.Silver
                e.Row.CellAppearance.FontData.SizeInPoints = 10
                e.Row.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                e.Row.Height = 25
            End If
        Catch
            ' Errors are shown in a message box rather than passed on, because this handler runs
            ' once for each row.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            ' The print form gets the current report ID through Tag and must be loaded before it
            ' is shown. It is disposed once the modal dialog closes.
            Case "Print"
                Dim sTisk As New Tisk_Vysledovku
                sTisk.Tag = iIDVykaz
                sTisk.Nacist()
                sTisk.ShowDialog()
                sTisk.Dispose()
        End Select
    End Sub
    Private Sub Vykaz_Vysledovka_Seznam1_OnSelectionChange(ByVal IDVykaz As Integer) Handles Vykaz_Vysledovka_Seznam1.OnSelectionChange
        ' IDs of zero or less disable the grid but still reload it with -1.
        If IDVykaz > 0 Then
            Grd.Enabled = True
            Nacist(IDVykaz)
        Else
            Grd.Enabled = False
            Nacist(-1)
        End If
    End Sub
End Class
