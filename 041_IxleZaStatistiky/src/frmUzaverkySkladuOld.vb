' Shows, for a chosen year and month, each non-archived warehouse with the summed closing value of
' its stock cards for that period, in a grid with a grand total. The constructor sets the period
' to the previous month and loads once. The refresh button reloads with whatever year and month
' are currently set. Nacist is the only data path: it queries, binds the grid and restores the
' cursor.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Core.NETCore.UserInterface

Public Class frmUzaverkySkladuOld

    ''' <summary>
    ''' Becomes True only after the constructor's first load has finished.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New(ByVal SourceForm As IForm)
        InitializeComponent()
        ' Year and month both come from the same one-month step back, so a January run gives the
        ' previous year and month 12.
        nmRok.Value = Now.AddMonths(-1).Year
        nmMesic.Value = Now.AddMonths(-1).Month
        Me.Nacist()
        Me.Loaded = True
    End Sub

    Public Sub Nacist()
        ' DoEvents around the cursor change lets the wait cursor paint before the blocking query
        ' runs.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            ' The LEFT JOIN keeps warehouses that have no closing rows for the period, and isnull
            ' shows their sum as 0. A null Archivace counts as not archived.
            Dim Sql1 As String = "SELECT          PROVOZOVNY_CIS_Sklady.ID, " & _
                                "           PROVOZOVNY_CIS_Sklady.ID_Level, " & _
                                "           -1 as ID_Provozovna, " & _
                                "           '[' + PROVOZOVNY_CIS_Sklady.Number + '] - ' + PROVOZOVNY_CIS_Sklady.Name as Nazev , " & _
                                "            PROVOZOVNY_CIS_Sklady.Popis, " & _
                                "            isnull(Sklad.Hodnota,0) as Hodnota" & _
                                " FROM       PROVOZOVNY_CIS_Sklady with (nolock) " & _
                                "           LEFT JOIN " & _
                                "           (SELECT Sum(isnull(Hodnota,0)) as Hodnota, ID_Sklad " & _
                                " FROM (SELECT Hodnota, ID_Sklad FROM SKLAD_Karty_Uzaverky with (nolock) WHERE Rok=@Rok AND Mesic=@Mesic) SKLAD_Karty_Uzaverky GROUP BY ID_Sklad) as Sklad " & _
                                "           ON SKLAD.ID_Sklad=PROVOZOVNY_CIS_Sklady.ID " & _
                                "WHERE      isnull(Archivace,0)=0 " & _
                                "           "

            ' Wrapping the query as a derived table lets ORDER BY use the computed Nazev alias.
            Sql1 = "SELECT * FROM (" & Sql1 & ") DTBL ORDER BY Nazev "

            Dim Adp As SqlDataAdapter = New SqlDataAdapter(Sql1, NETCore.Database.Connection)
            Adp.SelectCommand.Parameters.AddWithValue("@Rok", nmRok.Value)
            Adp.SelectCommand.Parameters.AddWithValue("@Mesic", nmMesic.Value)
            Dim DS As New DataSet
            Adp.Fill(DS, "Tbl")
            IxleZaGrid1.SetDataBinding(DS, "Tbl")

            Database.Close(Adp)

        Catch ex As Exception
            ' The cursor reset below sits outside the Try, so it still runs after an error.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try


        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' These indexes match the query's column order (ID, ID_Level, ID_Provozovna), so
        ' reordering the SELECT changes which columns are hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True

        With e.Layout.Bands(0)
            .Columns("Hodnota").Width = 100
            .Columns("Hodnota").Format = "# ### ##0.00"
            .Columns("Hodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Clearing first means Summaries(0) below is always the Suma just added, and repeated
            ' layout initialization does not stack totals.
            .Summaries.Clear()
            .Summaries.Add("Suma", Infragistics.Win.UltraWinGrid.SummaryType.Sum, e.Layout.Bands(0).Columns("Hodnota"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            .Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        End With
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Nacist()
    End Sub
End Class
