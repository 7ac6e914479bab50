' Shows one selected report as a grid of balance-sheet rows. The list control
' Vykaz_Rozvaha_Seznam1 raises OnSelectionChange. The private Nacist(ID) then stores the report ID
' in iIDVykaz, joins every row of UCTO_SBL_Rozvaha with that report's amounts from
' UCTO_VYKAZ_Rozvaha_Polozky and binds the result to Grd. The layout and row handlers then style
' the bound columns and the total rows. The toolbar exports the grid or prints the report held in
' iIDVykaz, so Print uses whatever the last selection loaded.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Exporting

Public Class Vykaz_Rozvaha

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the report currently shown, with -1 meaning none is selected. Nacist(ID) sets it, and
    ''' the Print tool passes it on, so it must track the last selection.
    ''' </summary>
    Private iIDVykaz As Integer = -1

#Region " Načítání "

    ''' <summary>
    ''' Reloads only the list control, and the grid follows through its selection event.
    ''' </summary>
    Public Sub Nacist()
        Me.Vykaz_Rozvaha_Seznam1.Nacist()
    End Sub

    ''' <summary>
    ''' The report filter sits inside the joined subquery and not in an outer WHERE, so every
    ''' template row is kept. For example, with ID 5 a template row that has no item for report 5
    ''' still appears, with empty amount cells.
    ''' </summary>
    Private Sub Nacist(ByVal ID As Integer)
        ' Stored before the query runs, so a failed load still leaves the new ID for the Print
        ' tool.
        iIDVykaz = ID

        Try
            Dim sSql As String
            sSql = "SELECT " & _
                    "     UCTO_SBL_Rozvaha.ID, " & _
                    "     UCTO_SBL_Rozvaha.JeSoucet, " & _
                    "     UCTO_SBL_Rozvaha.S_1, " & _
                    "     UCTO_SBL_Rozvaha.S_2, " & _
                    "     UCTO_SBL_Rozvaha.S_3, " & _
                    "     UCTO_SBL_Rozvaha.Nazev, " & _
                    "     UCTO_SBL_Rozvaha.Radek, " & _
                    "     UCTO_VYKAZ_Rozvaha_Polozky.Castka as Hodnota_Sledovana, " & _
                    "     UCTO_VYKAZ_Rozvaha_Polozky.Castka_Korekce as Korekce , " & _
                    "     UCTO_VYKAZ_Rozvaha_Polozky.Castka_Minula as Hodnota_Minula " & _
                    " FROM " & _
                    "     UCTO_SBL_Rozvaha " & _
                    "    LEFT OUTER JOIN " & _
                    "     (SELECT * FROM UCTO_VYKAZ_Rozvaha_Polozky where ID_Rozvaha=" & iIDVykaz & ") UCTO_VYKAZ_Rozvaha_Polozky " & _
                    "     ON UCTO_SBL_Rozvaha.ID=UCTO_VYKAZ_Rozvaha_Polozky.ID_Radek "


            Dim dtbAdapter As SqlDataAdapter
            Dim dtbData As DataSet
            dtbData = New DataSet
            dtbAdapter = New SqlDataAdapter(sSql, Database.Connection)


            dtbData.Clear()

            ' The table name "tbl" must match the one passed to SetDataBinding below.
            dtbAdapter.Fill(dtbData, "tbl")

            Grd.SetDataBinding(dtbData, "tbl")
            ' The grid is bound to the DataSet, which holds the rows without a live connection, so
            ' closing the adapter after binding does not empty the grid.
            Database.Close(dtbAdapter)

            'Uzavrena obdobi
            Dim rs As New ADODB.Recordset
            ' Runs on a separate ADO connection and looks for this report's items stored with
            ' ID_Radek = -1. If any exist, the info label shows a warning that the journal has
            ' items on accounts with no balance-sheet row assigned.
            rs.Open("SELECT ID  FROM UCTO_VYKAZ_Rozvaha_Polozky where ID_Radek=-1 AND ID_Rozvaha=" & iIDVykaz, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Not rs.EOF Then
                InfoLabel1.SetInfoText("V účetním deníku existují položky na účtech bez přiřazeného řádku rozvahy.", Me.Height)
            Else
                InfoLabel1.ResetInfoText()
            End If

            rs.Close()
            rs = Nothing


        Catch ex As Exception
            ' Any failure in either query lands here, so the grid and label may keep what an
            ' earlier selection loaded.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

        ' Placed after the Try block so progress is raised on success and on failure.
        MainForm.GetNew().RaiseProgress()
    End Sub

#End Region

    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = HeaderClickAction.Select
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = HAlign.Center


        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True

        e.Layout.Override.RowSpacingAfter = 1
        e.Layout.Override.RowSpacingBefore = 1

        ' Columns are hidden by position, which follows the SELECT order (ID, then JeSoucet), so
        ' reordering the query changes what is hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        'Popisky
        Me.Grd.DisplayLayout.Bands(0).Columns("S_1").Header.Caption = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("S_2").Header.Caption = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("S_3").Header.Caption = ""

        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        Me.Grd.DisplayLayout.Bands(0).Columns("Radek").Header.Caption = "Řádek"
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Header.Caption = "Hodnota"
        Me.Grd.DisplayLayout.Bands(0).Columns("Korekce").Header.Caption = "Korekce"
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Header.Caption = "Hodnota (minulá)"


        'Sirky
        Me.Grd.DisplayLayout.Bands(0).Columns("S_1").Width = 45
        Me.Grd.DisplayLayout.Bands(0).Columns("S_2").Width = 45
        Me.Grd.DisplayLayout.Bands(0).Columns("S_3").Width = 45

        ' Nazev takes the grid width left over after a fixed 400. A 1000-wide grid, for example,
        ' gives a 600-wide name column at layout time.
        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = Grd.Width - 400
        Me.Grd.DisplayLayout.Bands(0).Columns("Radek").Width = 50
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Width = 120
        Me.Grd.DisplayLayout.Bands(0).Columns("Korekce").Width = 120
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Width = 120

        'Zarovnani
        Me.Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.TextHAlign = HAlign.Center
        Me.Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.TextHAlign = HAlign.Center
        Me.Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.TextHAlign = HAlign.Center

        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
        Me.Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.TextHAlign = HAlign.Center
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.TextHAlign = HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Columns("Korekce").CellAppearance.TextHAlign = HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.TextHAlign = HAlign.Right

        'Tucne
        Me.Grd.DisplayLayout.Bands(0).Columns("S_1").CellAppearance.FontData.Bold = DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands(0).Columns("S_2").CellAppearance.FontData.Bold = DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands(0).Columns("S_3").CellAppearance.FontData.Bold = DefaultableBoolean.True

        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = DefaultableBoolean.False
        Me.Grd.DisplayLayout.Bands(0).Columns("Radek").CellAppearance.FontData.Bold = DefaultableBoolean.False
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").CellAppearance.FontData.Bold = DefaultableBoolean.False
        Me.Grd.DisplayLayout.Bands(0).Columns("Korekce").CellAppearance.FontData.Bold = DefaultableBoolean.False
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").CellAppearance.FontData.Bold = DefaultableBoolean.False

        'Format
        Me.Grd.DisplayLayout.Bands(0).Columns("S_1").Format = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("S_2").Format = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("S_3").Format = ""

        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("Radek").Format = ""
        ' The three amount columns are right-aligned and shown with two decimal places.
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Sledovana").Format = "# ### ##0.00"
        Me.Grd.DisplayLayout.Bands(0).Columns("Korekce").Format = "# ### ##0.00"
        Me.Grd.DisplayLayout.Bands(0).Columns("Hodnota_Minula").Format = "# ### ##0.00"

    End Sub

    Private Sub Grd_Ukoly_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


            ' Appending "" turns DBNull into an empty string, which Val reads as 0. A row with a
            ' null JeSoucet is therefore drawn as an ordinary row, and only a value of 1 marks a
            ' total row.
            If Val(e.Row.Cells.Item("JeSoucet").Value & "") = 1 Then
                e.Row.CellAppearance.FontData.Bold = DefaultableBoolean.True
                e.Row.CellAppearance.ForeColor = Color.White
                e.Row.CellAppearance.BackColor = Color.Silver
                e.Row.CellAppearance.FontData.SizeInPoints = 10
                e.Row.CellAppearance.TextVAlign = VAlign.Middle
                e.Row.Height = 25
            End If

        Catch
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "Print"
                ' The dialog reads the report ID from Tag, so Tag is set before Nacist is called,
                ' and the form is disposed once the modal dialog closes.
                Dim t As New Tisk_Vysledovku
                t.Tag = iIDVykaz
                t.Nacist()
                t.ShowDialog()
                t.Dispose()
        End Select
    End Sub

    Private Sub Vykaz_Rozvaha_Seznam1_OnSelectionChange(ByVal IDVykaz As Integer) Handles Vykaz_Rozvaha_Seznam1.OnSelectionChange
        ' Only a positive ID enables the grid. Any other value disables it and reloads with -1,
        ' which also resets iIDVykaz for a later Print.
        If IDVykaz > 0 Then
            Grd.Enabled = True
            Nacist(IDVykaz)
        Else
            Grd.Enabled = False
            Nacist(-1)
        End If
    End Sub
End Class
