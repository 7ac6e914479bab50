' Shows the most recent evaluated phone calls from the call log table in a grid, with the number
' of rows chosen from a combo box. PopulateLines builds the query, refills the one shared DataSet
' table and raises event_NewCalls with the new row count. The panel initialisation, the global
' event handler, the Refresh tool and a change of the combo box all run PopulateLines. Combo
' changes reload only after global event handling has started and set Loaded, so setting the
' default index in the constructor runs no query.
Imports Core

''' <summary>
''' Panel pro zobrazení evidovaných telefonních hovorů
''' </summary>
Public Class dpPhoneCalls


#Region " - kód formuláře "
    ''' <summary>
    ''' Runs when the pane initialises its controls; the first data load happens here rather than in
    ''' the constructor.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles Me.OnInitControl
        InitCallsList()
    End Sub

#Region " - konstruktor formuláře "
    Public Sub New()

        ' Tato metoda je vyžadována Návrhářem.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód po volání metody InitializeComponent().
        Cbo_Mena.Items.Add(5, 5)
        Cbo_Mena.Items.Add(10, 10)
        Cbo_Mena.Items.Add(20, 20)
        Cbo_Mena.Items.Add(50, 50)
        Cbo_Mena.Items.Add(100, 100)
        Cbo_Mena.Items.Add(200, 200)
        Cbo_Mena.Items.Add(1000, 1000)
        ' Setting the index raises ValueChanged, but Loaded is still False, so no query runs; the
        ' default limit is 5 calls.
        Cbo_Mena.SelectedIndex = 0
    End Sub

#End Region
#Region " - eventy formuláře "
#Region " - deklarace "
    ''' <summary>
    ''' Event, když příjde hovor
    ''' </summary>
    Public Event event_NewCalls(ByVal CallsCount As Integer)

    ''' <summary>
    ''' Eventhandler, abych mohl provést na jednom místě
    ''' </summary>
    Private WithEvents SystemEvents As New NETCore.Events.FormPrivateEventsHandler(False)

#End Region
#Region " - záměna za CurrentDispose "

    ''' <summary>
    '''   On dispose, the form shoud remove all handlers on globalhandlers, which might otherwise already destroyed objects
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs)
        'Stop handling global events
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        RemoveHandler SystemEvents.GlobalStartHandling, AddressOf eh_eStartHandling
        SystemEvents.Dispose()
    End Sub

#End Region
#Region " - Obsluha eventu "
    ''' <summary>
    ''' Je vyvolana pri vyvolani eventu
    ''' </summary>
    Private Sub eh_eEventHandled(ByVal IDEvent As NETCore.Events.Enums.Events, ByVal ReceiveType As NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        ' Global events can still arrive after the panel is disposed; this check stops a reload
        ' into a disposed grid.
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
            Case NETCore.Events.Enums.Events.NETCOM_PHONELOG_ShowLastsCalls
                PopulateLines()
        End Select
    End Sub
#End Region
#Region " - Událost, kdy eventhandler začíná obsluhovat přijaté události "
    ''' <summary>
    ''' Occurs when globaly events started to be handled
    ''' </summary>
    Private Sub eh_eStartHandling() Handles SystemEvents.GlobalStartHandling
        ' Loaded is set only after this reload, so from then on a change of the row limit in the
        ' combo box reloads the grid.
        PopulateLines()
        Loaded = True
    End Sub
#End Region
#End Region
    ''' <summary>
    ''' Small init
    ''' </summary>
    Public Sub InitCallsList()
        ' Loads the grid once before global events are enabled, so the panel has data before any
        ' event-driven reload.
        PopulateLines()
        'Start listening global events, when they occurs, this form neeeds reload data
        SystemEvents.EventsEnabled = True
    End Sub

#End Region

    Private Sub PopulateLines()
        Dim SQLCmd As String
        Dim DataAdap As SqlClient.SqlDataAdapter

        Try
            ' CInt turns the selected item's data value into the row limit, one of 5 to 1000.
            ' Ordering by ID descending makes TOP keep the newest N logged calls. Only rows with
            ' ID_Vyhodnoceni=1 are read. RingStart takes the ring time when ID_Smer is 1 and the
            ' dial time otherwise. Ikona and DobaHovoru are empty placeholder columns; DobaHovoru
            ' is filled per row in Grd_InitializeRow. The LEFT JOINs keep log rows that have no
            ' line, user or contact, and a missing user becomes an empty string.
            SQLCmd = "SELECT      TOP " & CInt(Cbo_Mena.SelectedItem.DataValue) & " " & _
                               "           NETCOM_PhoneLines_Log.ID, " & _
                                  "           NETCOM_PhoneLines_Log.CallTime , " & _
                               "           '' as Ikona , " & _
                               "           NETCOM_PhoneLines_CIS_SmerHovoru.Text as Smer , " & _
                               "           CASE WHEN ID_Smer=1 THEN NETCOM_PhoneLines_Log.RingStart ELSE NETCOM_PhoneLines_Log.DialStart END as RingStart, " & _
                               "           NETCOM_PhoneLines.Line_Name as Linka, " & _
                               "           NETCOM_PhoneLines_Log.CallerID , " & _
                                  "           v_KONTAKTY_Nazev.Nazev as Volajici , " & _
                                  "           '' as DobaHovoru , " & _
                                  "           isnull(v_UZIVATELE_Jmeno.Uzivatel,'')  as Uzivatel  " & _
                               "FROM       NETCOM_PhoneLines_Log with (nolock) " & _
                               "           LEFT JOIN NETCOM_PhoneLines with (nolock) ON NETCOM_PhoneLines_Log.ID_Line=NETCOM_PhoneLines.ID " & _
                                  "           LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON NETCOM_PhoneLines_Log.ID_User=v_UZIVATELE_Jmeno.ID " & _
                                  "           LEFT JOIN v_KONTAKTY_Nazev with (nolock) ON v_KONTAKTY_Nazev.ID=NETCOM_PhoneLines_Log.ID_Kontakt " & _
                                  "           LEFT JOIN NETCOM_PhoneLines_CIS_SmerHovoru with (nolock) ON NETCOM_PhoneLines_CIS_SmerHovoru.ID=NETCOM_PhoneLines_Log.ID_Smer " & _
                               "WHERE      NETCOM_PhoneLines_Log.ID_Vyhodnoceni=1 " & _
                               "ORDER BY   NETCOM_PhoneLines_Log.ID Desc   "

            DataAdap = New SqlClient.SqlDataAdapter(SQLCmd, NETCore.Database.Connection)
            ' On the first call the DataSet has no table yet, so DS.Tables("Tbl") would be
            ' Nothing. Later calls empty the table so Fill replaces the rows instead of appending
            ' them.
            If DS.Tables.Count > 0 Then DS.Tables("Tbl").Clear()
            DataAdap.Fill(DS, "Tbl")
            NETCore.Database.Close(DataAdap)
            ' Keeps the call start time from being edited in the grid.
            DS.Tables(0).Columns("RingStart").ReadOnly = True
            ' The grid is bound only once; later refills change the same DataTable, and the
            ' binding shows the new rows.
            If Grd.DataSource Is Nothing Then Grd.SetDataBinding(DS, "Tbl")
            ' Listeners get the number of grid rows after each reload, at most the selected limit.
            RaiseEvent event_NewCalls(Grd.Rows.Count)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#Region " - vzhled gridu (Grd) "

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Columns 0 and 1 are ID and CallTime, in SELECT order; CallTime is hidden and shown only
        ' as DobaHovoru.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns("Ikona").Header.Caption = ""
        ' Header captions come from the translator by numeric text ID.
        e.Layout.Bands(0).Columns("Smer").Header.Caption = Translator.LocalizedString(269)
        e.Layout.Bands(0).Columns("RingStart").Header.Caption = Translator.LocalizedString(270)
        e.Layout.Bands(0).Columns("Linka").Header.Caption = Translator.LocalizedString(271)
        e.Layout.Bands(0).Columns("CallerID").Header.Caption = Translator.LocalizedString(272)
        e.Layout.Bands(0).Columns("Volajici").Header.Caption = Translator.LocalizedString(273)
        e.Layout.Bands(0).Columns("DobaHovoru").Header.Caption = Translator.LocalizedString(274)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(275)

        e.Layout.Bands(0).Columns("Ikona").Format = ""
        e.Layout.Bands(0).Columns("Smer").Format = ""
        ' Shows the call start as day.month.year with a 24-hour time.
        e.Layout.Bands(0).Columns("RingStart").Format = "dd.MM.yyyy HH:mm:ss"
        e.Layout.Bands(0).Columns("Linka").Format = ""
        e.Layout.Bands(0).Columns("CallerID").Format = ""
        e.Layout.Bands(0).Columns("Volajici").Format = ""
        e.Layout.Bands(0).Columns("DobaHovoru").Format = ""
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""

        ' Orders the visible columns, with the icon first and then line, direction, start time and
        ' duration.
        e.Layout.Bands(0).Columns("Ikona").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Linka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Smer").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("RingStart").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("DobaHovoru").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("CallerID").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Volajici").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 8

        e.Layout.Bands(0).Columns("Ikona").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Smer").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Linka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("RingStart").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("DobaHovoru").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CallerID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Volajici").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Ikona").Width = 30
        e.Layout.Bands(0).Columns("Smer").Width = 70
        e.Layout.Bands(0).Columns("Linka").Width = 110
        e.Layout.Bands(0).Columns("RingStart").Width = 100
        e.Layout.Bands(0).Columns("DobaHovoru").Width = 60
        e.Layout.Bands(0).Columns("CallerID").Width = 90
        e.Layout.Bands(0).Columns("Volajici").Width = 150
        e.Layout.Bands(0).Columns("Uzivatel").Width = 120

        ' Makes the line name bold so the line column stands out.
        e.Layout.Bands(0).Columns("Linka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Linka").CellAppearance.FontData.Name = "Arial"
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' CallTime is read as a tick count; an empty value gives Val("") = 0, which shows as
            ' 00:00:00. Example: 900,000,000 ticks is 90 seconds, which gives 00:01:30.
            Dim CasVolani As New TimeSpan(Val(e.Row.Cells("CallTime").Value & ""))
            ' Only the Hours, Minutes and Seconds parts are used, so whole days are not shown;
            ' each part is zero-padded to two digits.
            e.Row.Cells("DobaHovoru").Value = CasVolani.Hours.ToString.PadLeft(2, "0") & ":" & CasVolani.Minutes.ToString.PadLeft(2, "0") & ":" & CasVolani.Seconds.ToString.PadLeft(2, "0")

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Toolbar"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' The Refresh tool reloads the grid with the current row limit.
        Select Case e.Tool.Key
            Case "Refresh"
                PopulateLines()
            Case "Seting"

        End Select

        Select Case e.Tool.Key
            Case "Export"
                ' Exports the grid as it is shown, with its current filters and layout.
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub
#End Region

#Region " - promenaje "
    ''' <summary>
    ''' Stays False until global event handling starts; until then Cbo_Mena_ValueChanged does not
    ''' reload the grid.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Holds the single table "Tbl" that PopulateLines refills and the grid is bound to.
    ''' </summary>
    Dim DS As New Data.DataSet
#End Region

    Private Sub Cbo_Mena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_Mena.ValueChanged
        ' A new row limit applies at once by running the query again.
        If Loaded Then PopulateLines()
    End Sub

End Class
