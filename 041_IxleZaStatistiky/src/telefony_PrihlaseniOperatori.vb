' Lists logged counts of logged-in call-centre operators for a date range chosen in the caption
' control, and offers charting, access management and export over the result. Searching in the
' caption calls Nacist, which builds a query, lets the caption control apply its date filter and
' binds the rows to Grd. Binding fires Grd_InitializeLayout, which sets captions, order and
' formats. The toolbar works on whatever Grd holds at that moment, so charting or exporting before
' a search has no loaded rows to use.
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Ixleza.Controls
Imports Core.NETCore.UserInterface
Imports Core.My.Resources
Public Class telefony_PrihlaseniOperatori
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "Přehled přihlášených operátorů callcentra"
        End Get
    End Property
    ''' <summary>
    ''' Serves as the key for the access checks and the management dialog in the toolbar handler, so
    ''' changing it would separate this screen from its stored permissions.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "514DD630-838C-11DF-A6AB-0C02DFD72085"
        End Get
    End Property


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The caption starts on a quarter range, and "Datum" is registered as the date column,
        ' with a display label, that the date filter applies to.
        IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Kvartal
        IxlezaCaption1.AddDateColumn("Datum a čas", "Datum")
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Shows a progress task, runs the filtered query, rebinds the grid and hides the task; errors
    ''' go to the shared handler instead of propagating.
    ''' </summary>
    Public Sub Nacist()
        Dim SQL As String
        Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Generování přehledu", "Generování přehledu", "Probíhá generování přehledu : Telefonní hovory za období od " & IxlezaCaption1.DateFrom & " do " & IxlezaCaption1.DateTo & ". Generování může trvat i několik minut v závislosti na rozsahu data.")
        SQL = "  SELECT     ID, " & _
                    "          Datum," & _
                        "            PocetVeSkupine," & _
                         "            PocetNaLince" & _
        " FROM       NETCOM_PrihlaseniUzivatele_Log "


        ' The query that actually runs is the text returned here for the base SELECT and the
        ' caption's current date range.
        SQL = IxlezaCaption1.SQL_GetDateQry(SQL)

        Try

            Dim ds As New DataSet
            Dim da As New SqlClient.SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
            ' ADO.NET counts this in seconds, so large ranges are allowed to run for a long time.
            da.SelectCommand.CommandTimeout = 80000
            da.Fill(ds, "Tbl")
            ' Drops the previous source and bindings before binding the fresh DataSet under the
            ' table name "Tbl".
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()

            Grd.SetDataBinding(ds, "Tbl")
            Core.NETCore.Database.Close(da)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Placed after Try/Catch so the progress task is hidden after a handled error too.
        Core.NETCore.UserInterface.UI.TaskHide()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, _
 ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
 Handles Grd.InitializeLayout

        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select

        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect


        e.Layout.Bands(0).ColHeaderLines = 2


        ' Index 0 is ID because of the SELECT order; reordering the query would hide a different
        ' column.
        e.Layout.Bands(0).Columns(0).Hidden = True


        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(LngIDs.sPrihlaseniuzivateleLogDatum)
        e.Layout.Bands(0).Columns("PocetVeSkupine").Header.Caption = Translator.LocalizedString(LngIDs.sPrihlaseniuzivateleLogPocetVeSkupine) & vbNewLine & Translator.LocalizedString(LngIDs.sPrihlaseniuzivateleLogPocetVeSkupine_Popis)
        e.Layout.Bands(0).Columns("PocetNaLince").Header.Caption = Translator.LocalizedString(LngIDs.sPrihlaseniuzivateleLogPocetNaLince) & vbNewLine & Translator.LocalizedString(LngIDs.sPrihlaseniuzivateleLogPocetNaLince_Popis)

        e.Layout.Bands(0).Columns("Datum").Format = Translator.LocalizedString(LngIDs.sSystemDateFormat)
        ' Positions 1 to 3 follow the hidden ID at 0.
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("PocetVeSkupine").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("PocetNaLince").Header.VisiblePosition = 3

        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AutoSizeColumns)


    End Sub

    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Select Case e.Tool.Key
            Case "Graf"
                Dim cols As New Collection
                cols.Add("PocetVeSkupine")
                cols.Add("PocetNaLince")
                ' Plots the two counts as lines against Datum using only rows left visible by grid
                ' filtering, then switches to the chart tab.
                Graf1.Init(Grd, "Datum", cols, Graf.ViewRowType.VisibleRows, Infragistics.UltraChart.Shared.Styles.ChartType.LineChart)
                UltraTabControl1.Tabs(1).Selected = True
            Case "Restrictions"
                ' Without management rights the handler returns before the dialog opens; export
                ' below is gated the same way.
                If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Management, sNAME, sNAME) Then
                    Return
                End If

                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
            Case "Export"
                If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then
                    Return
                End If


                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select


    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
End Class
