' Shows how many phone log rows fall on each monitored line per calendar date and hour, for a date
' range chosen on the caption bar. The results appear in a grid that can be exported, charted or
' given access restrictions. A search on the caption bar runs Nacist, which builds the grouped SQL
' query and binds its result to Grd; Grd's layout event then hides the first column and applies a
' saved layout. The toolbar handler works on whatever Grd currently holds, and its export and
' restriction actions first check access under this class's sGUID and sNAME.
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface.UI
Imports Core.NETCore.UI.ErrorHandler

Public Class telefony_VytizeniLinek

    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "Vytížení tel. linek"
        End Get
    End Property

    ''' <summary>
    ''' Fixed key that ties the access checks and the restriction manager in the toolbar handler to
    ''' this report.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "47A1A472-838C-11DF-8FD6-0502DFD72085"
        End Get
    End Property

    Private Sub Nacist()

        ' The progress notice stays up for the whole load; TaskHide at the end runs even after an
        ' error, because the catch block handles the exception instead of rethrowing it.
        TaskShow(Nothing, "Generování přehledu", "Generování přehledu", "Probíhá generování přehledu : Telefonní hovory za období od " & IxlezaCaption1.DateFrom & " do " & IxlezaCaption1.DateTo & ". Generování může trvat i několik minut v závislosti na rozsahu data.")

        ' Counts rows per line, calendar date and hour. Den holds the full date (dd.mm.yyyy), so
        ' days from different months fall into separate groups. ID joins the line name and the
        ' hour, padded to five characters by nchar(5).
        Dim QUERY As String = "  SELECT     NETCOM_PhoneLines.Line_Name + ' - ' + convert(nchar(5),datepart(HH,NETCOM_PhoneLines_Log.RingStart)) as ID," & _
           "            convert(nvarchar(10),NETCOM_PhoneLines_Log.RingStart,104) as Den ," & _
           "            datepart(HH,NETCOM_PhoneLines_Log.RingStart) as Hodina ," & _
           "            Count(NETCOM_PhoneLines_Log.ID) as Pocet ," & _
           "            NETCOM_PhoneLines.Line_Name as Nazev" & _
           " FROM       (SELECT * FROM (SELECT * FROM NETCOM_PhoneLines_Log where RingStart>=@DatumOd" & _
          " and RingStart<=@DatumDo) NETCOM_PhoneLines_Log WHERE ID_Smer=1) NETCOM_PhoneLines_Log " & _
          "           JOIN " & _
          "           (SELECT * FROM NETCOM_PhoneLines WHERE Is_Controled=1)NETCOM_PhoneLines ON NETCOM_PhoneLines_Log.ID_Line = NETCOM_PhoneLines.ID " & _
          "           GROUP BY " & _
          "           convert(nvarchar(10),NETCOM_PhoneLines_Log.RingStart,104), " & _
          "           datepart(HH,NETCOM_PhoneLines_Log.RingStart) , " & _
          "           NETCOM_PhoneLines.Line_Name,  " & _
          "           NETCOM_PhoneLines.Line_Name + ' - ' + convert(nchar(5),datepart(HH,NETCOM_PhoneLines_Log.RingStart)) "

        Try
            Dim iDataSet As New DataSet
            Dim iAdapter As New System.Data.SqlClient.SqlDataAdapter(QUERY, Connection)
            ' The timeout is in seconds, so the grouped query is allowed to run for a very long
            ' time before it fails.
            iAdapter.SelectCommand.CommandTimeout = 80000
            iAdapter.SelectCommand.Parameters.AddWithValue("@DatumOd", IxlezaCaption1.DateFrom.Date)
            ' The upper bound is the last second of DateTo's day, so a DateTo of 15.03. gives
            ' 15.03. 23:59:59 and the whole final day is counted; the lower bound is midnight of
            ' DateFrom.
            iAdapter.SelectCommand.Parameters.AddWithValue("@DatumDo", IxlezaCaption1.DateTo.Date.AddDays(1).AddSeconds(-1))
            iAdapter.Fill(iDataSet, "Tbl")
            ' The old source and bindings are dropped first, so each search binds the grid to the
            ' newly filled dataset.
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()

            Grd.SetDataBinding(iDataSet, "Tbl")

            Core.NETCore.Database.Close(iAdapter)
            SetTlacitka()
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        TaskHide()
    End Sub

    Private Sub SetTlacitka()

    End Sub

    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeaderLines = 2
        ' Column 0 is ID, the combined line-and-hour label from the query, and is kept out of
        ' view.
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' The saved appearance stored under this key is applied after the defaults above, so it
        ' can override them.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "STAT_TELEFONY_VITIZENI_555647489498")
        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ZacatekMesicePredchoziRok
        IxlezaCaption1.AddDateColumn("CasPocatek", "Daum a čas")

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' If access is denied, the handler returns without exporting and shows nothing
                ' further.
                If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Exit Sub

                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Graf"
                ' The chart plots Nazev and Pocet against Hodina using only the grid's visible
                ' rows, so any grid filter also narrows the chart; tab 1 is then selected to
                ' display it.
                Dim iColl As New Collection
                iColl.Add("Nazev")
                iColl.Add("Pocet")
                Graf1.Init(Grd, "Hodina", iColl, Graf.ViewRowType.VisibleRows)
                UltraTabControl1.Tabs(1).Selected = True
            Case "Restrictions"
                If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Restictions, sNAME, sNAME) Then Exit Sub

                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End Select
    End Sub

    ''' <summary>
    ''' Every search reruns the full query with the caption's current dates.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

End Class
