' A dockable pane that lists partners joined with their contact names in a grid and shows the row
' count and last update time in its header. Initialization resets the header, loads the grid
' synchronously, then enables system events and sets Loaded. After that, connection shutdown and
' heartbeat events reload the grid asynchronously. Row initialization puts an icon in the
' placeholder column, and editing a row opens the default interface for that user and raises
' UserSelect.
Imports Core.NETCore.Events
Imports Core.NETCore.Events.Enums
Imports Core.Enums
Imports Core.NETCore.UI
Imports Core.NETCore.Manager
Imports Core.CoreProperties

Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Public Class dpPartners
    Inherits IMDIDockableControl

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub



    ''' <summary>
    ''' Runs when the base control raises OnInitControl, so the first load happens here rather than
    ''' in the constructor.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles MyBase.OnInitControl
        InitPartners()
    End Sub
    Dim Loaded As Boolean = False
    Public Sub InitPartners()
        If Me.IsDisposed Then Exit Sub

        IPaneLabel1.HeaderValue = "-"
        IPaneLabel1.HeaderDescription = ""

        Nacist(False)

        ' Events are enabled only after the first synchronous load. Together with the Loaded check
        ' in the handler, this keeps event-driven reloads from starting before the initial data is
        ' in place.
        SystemEvents.EventsEnabled = True

        Loaded = True
    End Sub
    Private WithEvents SystemEvents As New FormPrivateEventsHandler(False)

    ''' <summary>
    ''' Detaching the handler and disposing the event source together with the pane stops further
    ''' callbacks into a disposed control.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' A reload happens only when the pane is alive, the core state is Normal and the first load
    ''' has finished. All other event IDs are ignored.
    ''' </summary>
    Private Sub eh_eEventHandled(ByVal IDEvent As Enums.Events, ByVal ReceiveType As Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        If Me.IsDisposed Then Exit Sub
        If CoreInfo.State <> SystemState.Normal Then Exit Sub
        Select Case IDEvent
            Case Enums.Events.SystemEvent_ConnectionShutDown, Enums.Events.SystemEvent_ConnectionHeartBeat
                If Loaded Then
                    Nacist(True)
                End If
        End Select
    End Sub
    Public Event UserSelect(ByVal ID As Integer)
    ''' <summary>
    ''' Async True hands the query to the grid's background load with the parent form; False blocks
    ''' until loading ends. Any exception goes to ErrorHandler instead of propagating.
    ''' </summary>
    Public Sub Nacist(ByVal Async As Boolean)
        Try
            Dim Qry As String
            ' Ikona comes back as an empty string and only serves as an image column. State is
            ' loaded but hidden in the layout, and ID_Uzivatel is the key read when a row is
            ' edited.
            Qry = " SELECT      v_KONTAKTY_Nazev.ID as ID_Uzivatel,            State,            '' as Ikona,            Datum,            IP as Stanice,            v_KONTAKTY_Nazev.Nazev as Uzivatel FROM       _Sysevents_Partners with (nolock)            JOIN            v_KONTAKTY_Nazev with (nolock)            ON _Sysevents_Partners.ID_Kontakt=v_KONTAKTY_Nazev.ID "
            If Async Then
                Grd.LoadDataAsync(Qry, True, Me.ParentForm)
            Else
                Grd.LoadData(Qry, True)
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Exceptions are swallowed, so if a column such as State or Ikona is missing, the
        ' remaining layout steps are silently skipped.
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands.Item(0).Columns("State").Hidden = True
            With e.Layout.Bands.Item(0).Columns("Ikona")
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                ' Equal width, minimum, maximum and locked width keep the icon column at 55 pixels
                ' while autofit resizes the others.
                .Width = 55
                .MinWidth = 55
                .MaxWidth = 55
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' The named appearance is created on the first row and reused afterwards. Every row
            ' gets the same icon whatever its State.
            If Not Grd.DisplayLayout.Appearances.Exists("PartnerLoggedIn") Then
                Dim App1 As New Infragistics.Win.Appearance("PartnerLoggedIn")
                App1.Image = My.Resources.Casual_Blue_Male
                Grd.DisplayLayout.Appearances.Add(App1)
            End If
            e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("PartnerLoggedIn")
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' With 3 rows the header shows "3", followed by the translated label and the current time
        ' and date.
        IPaneLabel1.HeaderValue = CStr(Me.Grd.Rows.Count)
        IPaneLabel1.HeaderDescription = TSaver.TranslateObject("Aktualizováno") & " " & Format(Now, "HH:mm:ss (dd.MM.yyyy)")
    End Sub
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' The same ID_Uzivatel value of the selected row is passed as both arguments.
        Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface(Grd.SelectedID("ID_Uzivatel"), Grd.SelectedID("ID_Uzivatel"))
        RaiseEvent UserSelect(Grd.SelectedID)
    End Sub

End Class
