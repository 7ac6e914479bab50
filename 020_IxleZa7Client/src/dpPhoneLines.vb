' Shows the PBX phone lines of the configured interface type in a grid, colours each row by line
' state, ticks a call-duration column and offers listen, whisper, pickup, barge and transfer
' actions on the selected line. The constructor reads the interface type and the user's visible
' extensions, then PopulateLines fills the shared DataSet DS from a type-specific query. The
' grid's InitializeLayout and InitializeRow events then format, filter and order the rows, and
' SetTlacitka recomputes the toolbar state. Global events from SystemEvents trigger reloads of
' settings, rows, permissions and queue counts, while tmrCall drives CallTimer to refresh elapsed
' times. FillPhonesForTransfers builds the transfer submenu, whose tools ToolClick turns into
' transfer requests.
Imports Core.NETCore.Events
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore

Public Class dpPhoneLines

    ''' <summary>
    ''' Reloads rows when the pane's init event fires, on top of the load the constructor does at
    ''' normal start; PopulateLines returns at once while ipbxtype is still SitelNone.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles MyBase.OnInitControl
        PopulateLines()
    End Sub
    Sub New()

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte všechny inicializační úlohy do oblasti InitializeComponent().


        If Not Me.DesignMode And Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.NormalStart Then

            ipbxtype = Core.Setting.SettingForPBX.UsedPBXInterfaceType
            iPBXVisibleLines = Core.Settings.User.PBX.VisiblePhoneExtensions(Core.CurrentConnection.mdCurrent.User.ID)
            PopulateLines()
            FillPhonesForTransfers()
            ' The waiting-calls header starts at zero; only QueueCallsCount, run on the
            ' phoneStartHandling event, replaces it with a real total.
            Me.IPaneLabel1.HeaderValue = CStr(0)
            SystemEvents.EventsEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' -1 means no clock offset has been measured yet. CallTimer sets it once, in whole seconds,
    ''' the first time an elapsed time comes out negative, and nothing resets it afterwards. A tiny
    ''' negative difference such as -0.3 s rounds to a correction of 0, which still counts as
    ''' measured.
    ''' </summary>
    Private iTimeCorrection As Integer = -1
    ''' <summary>
    ''' Starts as SitelNone, so PopulateLines exits at once until the real interface type has been
    ''' read.
    ''' </summary>
    Private ipbxtype As Core.NETCore.Hardware.PBX.PBXInterfaceType = Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNone
    ''' <summary>
    ''' Raised with the contact, branch and person IDs of the single selected line when the
    ''' SetZakaznik tool is clicked.
    ''' </summary>
    Public Event event_SelectKontakt(ByVal ID_Kontakt As Integer, ByVal ID_Provozovna As Integer, ByVal ID_Osoba As Integer)

    Public Event event_AddKontakt(ByVal Kontakt As String)
    ''' <summary>
    ''' Extensions the current user chose to see, looked up by trimmed line number. InitializeRow
    ''' hides rows not in the list and takes each item's ExtensionSortOrder as the row's sort value;
    ''' when the list is empty every row is shown.
    ''' </summary>
    Private iPBXVisibleLines As Core.PBX.VisibleExtensionItems
    ''' <summary>
    ''' These flags gate Listen, Whisper and Barge in SetTlacitka. They stay False until a
    ''' license-change or phone-settings-change event rereads them for the user's own phone line.
    ''' </summary>
    Private iUserCanListen As Boolean = False
    Private iUserCanWhisper As Boolean = False
    Private iUserCanBarge As Boolean = False

    ''' <summary>
    ''' Source of the global events handled below. It is constructed with the argument False and
    ''' switched on through EventsEnabled at the end of the constructor.
    ''' </summary>
    Private WithEvents SystemEvents As New FormPrivateEventsHandler(False)

    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Odhlášení událostí
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        RemoveHandler SystemEvents.GlobalStartHandling, AddressOf eh_eStartHandling

        ' Uvolěnení formulářových událostí
        SystemEvents.Dispose()
    End Sub

#Region "   Eventy    "

    Private Sub eh_eEventHandled(ByVal IDEvent As Enums.Events, ByVal ReceiveType As Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        ' Events can still arrive after the pane is disposed; returning here keeps the handler
        ' from touching the grid and toolbar of a disposed control.
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
            ' The visible extension list is reread before repopulating, because InitializeRow
            ' filters and orders rows with it.
            Case Enums.Events.PhonePBXChangeSeting
                iPBXVisibleLines = Core.Settings.User.PBX.VisiblePhoneExtensions(Core.CurrentConnection.mdCurrent.User.ID)
                PopulateLines()
            Case Enums.Events.PhoneCurrentSettingLoaded
                PopulateLines()
            Case Enums.Events.PhoneLicencesIsChanged
                ' A license change can alter the shown lines, the transfer targets and what the
                ' user may monitor, so all three are refreshed.
                PopulateLines()
                FillPhonesForTransfers()
                iUserCanListen = Core.PBX.UI.CanListen(Core.CurrentConnection.mdCurrent.User.IDPhoneLine)
                iUserCanWhisper = Core.PBX.UI.CanWhisper(Core.CurrentConnection.mdCurrent.User.IDPhoneLine)
                iUserCanBarge = Core.PBX.UI.CanBarge(Core.CurrentConnection.mdCurrent.User.IDPhoneLine)

            ' Apart from the constructor's reset to 0, this is the only place the waiting-calls
            ' header is updated.
            Case Enums.Events.phoneStartHandling
                Call QueueCallsCount()
            Case Enums.Events.phonePhoneSettingsChanged
                ' Full reload. The permissions, interface type and visible lines are read first,
                ' because PopulateLines, InitializeLayout, InitializeRow and SetTlacitka all
                ' branch on them.
                iUserCanListen = Core.PBX.UI.CanListen(Core.CurrentConnection.mdCurrent.User.IDPhoneLine)
                iUserCanWhisper = Core.PBX.UI.CanWhisper(Core.CurrentConnection.mdCurrent.User.IDPhoneLine)
                iUserCanBarge = Core.PBX.UI.CanBarge(Core.CurrentConnection.mdCurrent.User.IDPhoneLine)
                ipbxtype = Core.Setting.SettingForPBX.UsedPBXInterfaceType
                iPBXVisibleLines = Core.Settings.User.PBX.VisiblePhoneExtensions(Core.CurrentConnection.mdCurrent.User.ID)
                PopulateLines()
                FillPhonesForTransfers()
        End Select


    End Sub

    ''' <summary>
    ''' Reloads the rows and replaces the duration timer with a fresh 500 ms timer, disposing the
    ''' old one first so it stops ticking. Because tmrCall is declared WithEvents, assigning the new
    ''' instance attaches tmrCall_Elapsed to it without any AddHandler.
    ''' </summary>
    Private Sub eh_eStartHandling() Handles SystemEvents.GlobalStartHandling
        PopulateLines()
        If tmrCall IsNot Nothing Then tmrCall.Dispose()
        tmrCall = New Timers.Timer(500)
        tmrCall.Start()
    End Sub

#End Region

    ''' <summary>
    ''' Sums the waiting calls over the queue extensions (ExtensionType 2) of the two Netcom4
    ''' interfaces and shows the total in the pane label header; every other interface type shows 0.
    ''' Example: two queue rows holding 2 and 3 waiting calls give a header of "5". Errors go to the
    ''' shared error handler, and the header then keeps its previous value.
    ''' </summary>
    Private Sub QueueCallsCount()
        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        Dim NazvySkupin As String = ""
        Try
            Select Case ipbxtype
                ' Both Netcom4 variants share this branch. The OTS variant counts controlled rows
                ' (IS_Controled) and the proxy variant counts active rows (IS_Active).
                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4OTS, Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy

                    Dim cmdSQL As String = ""

                    If ipbxtype = Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy Then
                        cmdSQL = "SELECT Line_Name, ISNULL(WaitingCalls,0) AS WaitingCalls " & _
                                "FROM NETCOM_PhoneLines WITH (NOLOCK) " & _
                                "WHERE ISNULL(PBXType,0)=" & CInt(ipbxtype) & " AND ISNULL(ExtensionType,0)=2 AND ISNULL(IS_Active,0)=1 "
                    Else
                        cmdSQL = "SELECT Line_Name, ISNULL(WaitingCalls,0) AS WaitingCalls " & _
                                "FROM NETCOM_PhoneLines WITH (NOLOCK) " & _
                                "WHERE ISNULL(PBXType,0)=" & CInt(ipbxtype) & " AND ISNULL(ExtensionType,0)=2 AND ISNULL(IS_Controled,0)=1 "
                    End If

                    cmd.CommandText = cmdSQL
                    cmd.Connection = Core.NETCore.Database.Connection
                    ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a
                    ' row without a usable count adds nothing to the total.
                    Dim iWaiting As Double = 0
                    rd = cmd.ExecuteReader
                    While rd.Read
                        NazvySkupin &= Trim(rd("Line_Name") & "") & " : " & Val(rd("WaitingCalls") & "") & " | "
                        iWaiting += Val(rd("WaitingCalls") & "")
                    End While
                    If Trim(NazvySkupin).Length > 0 Then NazvySkupin = Mid(Trim(NazvySkupin), 1, Trim(NazvySkupin).Length - 1)

                    Me.IPaneLabel1.HeaderValue = CStr(iWaiting)

                Case Else
                    Me.IPaneLabel1.HeaderValue = CStr(0)
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and command are closed even when the Catch has handled an error.
            Core.NETCore.Database.Close(rd, cmd)
            NazvySkupin = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid rows for the current interface type. Each type has its own SELECT over
    ''' NETCOM_PhoneLines, joined to the state text, the user name and the contact name. Netcom3
    ''' fixes StavPrihlaseni at 0, while Avaya and Netcom4 OTS read IsLoggedInGroup. The column
    ''' names are read by name in InitializeLayout, InitializeRow, CallTimer and SetTlacitka, so a
    ''' column renamed or dropped in one query must be changed there too.
    ''' </summary>
    Private Sub PopulateLines()

        Try

            Dim sSQL As String
            Dim iAdapter1 As SqlClient.SqlDataAdapter
            Dim sKolegyQuery As String = ""
            sSQL = ""

            Select Case ipbxtype
                ' With no PBX interface, the method returns before touching DS, the grid, the
                ' timer or the toolbar.
                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNone
                    Exit Sub
                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom3
                    ' Tools and Iko1 to Iko3 are empty placeholders that InitializeRow fills with
                    ' icons. SortIndicator starts at 0 until InitializeRow writes the user's
                    ' order, and Cas starts at 00:00:00 until CallTimer writes the elapsed time.
                    sSQL = "SELECT      NETCOM_PhoneLines.ID, " & _
                                         "           isnull(NETCOM_PhoneLines.Current_StateID,0) as ID_Stav, " & _
                                         "           NETCOM_PhoneLines.Current_IDKontakt as ID_Kontakt, " & _
                                         "           NETCOM_PhoneLines.Current_IDProvozovna as ID_Provozovna, " & _
                                         "           NETCOM_PhoneLines.Current_IDOsoba as ID_Osoba, " & _
                                         "           NETCOM_PhoneLines.Current_UserID as ID_Uzivatel , " & _
                                         "           NETCOM_PhoneLines.Current_CallerID, " & _
                                         "           NETCOM_PhoneLines.Typ , " & _
                                         "           NETCOM_PhoneLines.Line_Num , " & _
                                         "           0 as SortIndicator , " & _
                                         "           RingStart , " & _
                                         "           DialStart , " & _
                                         "           CallStart , " & _
                                         "				0 as StavPrihlaseni, " & _
                                         "				'' as Tools, " & _
                                         "			'' as Iko1, " & _
                                         "			'' as Iko2, " & _
                                         "			'' as Iko3, " & _
                                         "					NETCOM_PhoneLines.Line_Num as Linka , " & _
                                         "					NETCOM_PhoneLines_CIS_State.Text as Stav, " & _
                                         "					isnull(v_KONTAKTY_Nazev.Nazev,'') as CallerName, " & _
                                         "					isnull(v_UZIVATELE_Jmeno.Uzivatel,'" & sKolegyQuery & "')  as Uzivatel , " & _
                                         "					isnull(NETCOM_PhoneLines.Current_CallerID,'Neznámé číslo') as CallerID , " & _
                                         "					'00:00:00' as Cas" & _
                                         " FROM       NETCOM_PhoneLines with (nolock)" & _
                                         "            LEFT JOIN NETCOM_PhoneLines_CIS_State with (nolock) ON NETCOM_PhoneLines.Current_StateID=NETCOM_PhoneLines_CIS_State.ID" & _
                                         "            LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON NETCOM_PhoneLines.Current_UserID=v_UZIVATELE_Jmeno.ID" & _
                                         "            LEFT JOIN v_KONTAKTY_Nazev with (nolock) ON v_KONTAKTY_Nazev.ID=NETCOM_PhoneLines.Current_IDKontakt" & _
                                         " WHERE      Is_Controled=1 And " & _
                                         "isnull(PBXType,0)=" & Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom3 & _
                                         "ORDER BY   SortIndex "

                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.Avaya
                    sSQL = "SELECT      NETCOM_PhoneLines.ID, " & _
                                         "           isnull(NETCOM_PhoneLines.Current_StateID,0) as ID_Stav, " & _
                                         "           NETCOM_PhoneLines.Current_IDKontakt as ID_Kontakt, " & _
                                         "           NETCOM_PhoneLines.Current_IDProvozovna as ID_Provozovna, " & _
                                         "           NETCOM_PhoneLines.Current_IDOsoba as ID_Osoba, " & _
                                         "           NETCOM_PhoneLines.Current_UserID as ID_Uzivatel , " & _
                                         "           NETCOM_PhoneLines.Current_CallerID, " & _
                                         "           NETCOM_PhoneLines.Typ , " & _
                                         "           NETCOM_PhoneLines.Line_Num , " & _
                                         "           0 as SortIndicator , " & _
                                         "				'' as Tools, " & _
                                         "           RingStart , " & _
                                         "           DialStart , " & _
                                         "           CallStart , " & _
                                         "				isnull(NETCOM_PhoneLines.IsLoggedInGroup,0) as StavPrihlaseni, " & _
                                         "			'' as Iko1, " & _
                                         "			'' as Iko2, " & _
                                         "			'' as Iko3, " & _
                                         "					NETCOM_PhoneLines.Line_Num as Linka , " & _
                                         "					NETCOM_PhoneLines_CIS_State.Text as Stav, " & _
                                         "					isnull(v_KONTAKTY_Nazev.Nazev,'') as CallerName, " & _
                                         "					isnull(v_UZIVATELE_Jmeno.Uzivatel,'" & sKolegyQuery & "')  as Uzivatel , " & _
                                         "					isnull(NETCOM_PhoneLines.Current_CallerID,'Neznámé číslo') as CallerID , " & _
                                         "					'00:00:00' as Cas" & _
                                         " FROM       NETCOM_PhoneLines with (nolock)" & _
                                         "            LEFT JOIN NETCOM_PhoneLines_CIS_State with (nolock) ON NETCOM_PhoneLines.Current_StateID=NETCOM_PhoneLines_CIS_State.ID" & _
                                         "            LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON NETCOM_PhoneLines.Current_UserID=v_UZIVATELE_Jmeno.ID" & _
                                         "            LEFT JOIN v_KONTAKTY_Nazev with (nolock) ON v_KONTAKTY_Nazev.ID=NETCOM_PhoneLines.Current_IDKontakt" & _
                                         " WHERE      Is_Controled=1 And " & _
                                         "isnull(PBXType,0)=" & Core.NETCore.Hardware.PBX.PBXInterfaceType.Avaya & _
                                         "ORDER BY   SortIndex "

                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4OTS
                    sSQL = "SELECT      NETCOM_PhoneLines.ID, " & _
                                         "           isnull(NETCOM_PhoneLines.Current_StateID,0) as ID_Stav, " & _
                                         "           NETCOM_PhoneLines.Current_IDKontakt as ID_Kontakt, " & _
                                         "           NETCOM_PhoneLines.Current_IDProvozovna as ID_Provozovna, " & _
                                         "           NETCOM_PhoneLines.Current_IDOsoba as ID_Osoba, " & _
                                         "           NETCOM_PhoneLines.Current_UserID as ID_Uzivatel , " & _
                                         "           NETCOM_PhoneLines.Current_CallerID, " & _
                                         "           NETCOM_PhoneLines.Typ , " & _
                                         "           NETCOM_PhoneLines.Line_Num , " & _
                                         "           0 as SortIndicator , " & _
                                         "				'' as Tools, " & _
                                         "           RingStart , " & _
                                         "           DialStart , " & _
                                         "           CallStart , " & _
                                         "           isnull(NETCOM_PhoneLines.IsLoggedInGroup,0) as StavPrihlaseni, " & _
                                         "			'' as Iko1, " & _
                                         "			'' as Iko2, " & _
                                         "			'' as Iko3, " & _
                                         "					NETCOM_PhoneLines.Line_Num as Linka , " & _
                                         "					NETCOM_PhoneLines_CIS_State.Text as Stav, " & _
                                         "					isnull(v_KONTAKTY_Nazev.Nazev,'') as CallerName, " & _
                                         "					isnull(v_UZIVATELE_Jmeno.Uzivatel,'" & sKolegyQuery & "')  as Uzivatel , " & _
                                         "					isnull(NETCOM_PhoneLines.Current_CallerID,'Neznámé číslo') as CallerID , " & _
                                         "					'00:00:00' as Cas" & _
                                         " FROM       NETCOM_PhoneLines with (nolock)" & _
                                         "            LEFT JOIN NETCOM_PhoneLines_CIS_State with (nolock) ON NETCOM_PhoneLines.Current_StateID=NETCOM_PhoneLines_CIS_State.ID" & _
                                         "            LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON NETCOM_PhoneLines.Current_UserID=v_UZIVATELE_Jmeno.ID" & _
                                         "            LEFT JOIN v_KONTAKTY_Nazev with (nolock) ON v_KONTAKTY_Nazev.ID=NETCOM_PhoneLines.Current_IDKontakt" & _
                                         " WHERE      Is_Controled=1 And " & _
                                         "isnull(PBXType,0)=" & Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4OTS & _
                                         "ORDER BY   SortIndex "

                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy
                    ' The proxy query adds CallID, with -1 standing for no call, and DND for the
                    ' Iko3 icon. It filters on Is_Active instead of Is_Controled. SetTlacitka
                    ' requires CallID above -1 before it enables Listen, Whisper, Barge or
                    ' TransferTo.
                    sSQL = "SELECT      NETCOM_PhoneLines.ID, " & _
                                         "           isnull(NETCOM_PhoneLines.Current_StateID,0) as ID_Stav, " & _
                                         "           NETCOM_PhoneLines.Current_IDKontakt as ID_Kontakt, " & _
                                         "           NETCOM_PhoneLines.Current_IDProvozovna as ID_Provozovna, " & _
                                         "           NETCOM_PhoneLines.Current_IDOsoba as ID_Osoba, " & _
                                         "           NETCOM_PhoneLines.Current_UserID as ID_Uzivatel , " & _
                                         "           NETCOM_PhoneLines.Current_CallerID, " & _
                                         "           NETCOM_PhoneLines.Typ , " & _
                                         "           NETCOM_PhoneLines.Line_Num , " & _
                                         "           ISNULL(NETCOM_PhoneLines.CallID,-1) as CallID , " & _
                                         "           0 as SortIndicator , " & _
                                         "				'' as Tools, " & _
                                         "           RingStart , " & _
                                         "           DialStart , " & _
                                         "           CallStart , " & _
                                         "           isnull(NETCOM_PhoneLines.IsLoggedInGroup,0) as StavPrihlaseni, " & _
                                         "           isnull(NETCOM_PhoneLines.DND,0) as DND, " & _
                                         "			'' as Iko1, " & _
                                         "			'' as Iko2, " & _
                                         "			'' as Iko3, " & _
                                         "					NETCOM_PhoneLines.Line_Num as Linka , " & _
                                         "					NETCOM_PhoneLines_CIS_State.Text as Stav, " & _
                                         "					isnull(v_KONTAKTY_Nazev.Nazev,'') as CallerName, " & _
                                         "					isnull(v_UZIVATELE_Jmeno.Uzivatel,'" & sKolegyQuery & "')  as Uzivatel , " & _
                                         "					isnull(NETCOM_PhoneLines.Current_CallerID,'Neznámé číslo') as CallerID , " & _
                                         "					'00:00:00' as Cas" & _
                                         " FROM       NETCOM_PhoneLines with (nolock)" & _
                                         "            LEFT JOIN NETCOM_PhoneLines_CIS_State with (nolock) ON NETCOM_PhoneLines.Current_StateID=NETCOM_PhoneLines_CIS_State.ID" & _
                                         "            LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON NETCOM_PhoneLines.Current_UserID=v_UZIVATELE_Jmeno.ID" & _
                                         "            LEFT JOIN v_KONTAKTY_Nazev with (nolock) ON v_KONTAKTY_Nazev.ID=NETCOM_PhoneLines.Current_IDKontakt" & _
                                         " WHERE      Is_Active=1 And " & _
                                         "isnull(PBXType,0)=" & Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy & _
                                         "ORDER BY   SortIndex "

            End Select

            iAdapter1 = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            ' The existing "Tbl" table is cleared and refilled rather than replaced, so the
            ' DataSet the grid is bound to stays the same object. On the first call, Fill creates
            ' the table.
            If DS.Tables.Contains("Tbl") Then DS.Tables("Tbl").Clear()
            iAdapter1.Fill(DS, "Tbl")
            Core.NETCore.Database.Close(iAdapter1)

            ' The grid is bound only once; on later reloads it follows the refilled table in the
            ' same DS.
            If DockingPanesGrid1.DataSource Is Nothing Then
                DockingPanesGrid1.DataSource = DS
            End If

            ' Durations are written at once, so reloaded rows show real times before the next
            ' timer tick. The timer is then created if none exists, and the toolbar state is
            ' recomputed for the reloaded selection.
            Call CallTimer()
            Call CallTimerStart()

            Call SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub DockingPanesGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles DockingPanesGrid1.AfterSelectChange
        ' A selection change can switch which call tools apply, so the toolbar state is
        ' recomputed.
        Call SetTlacitka()
    End Sub
    Private Sub DockingPanesGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles DockingPanesGrid1.InitializeLayout
        ' Hides the ID, type and timestamp columns that the code reads but the user does not need.
        ' The line number column is fixed at 70 px with large bold white text, the two icon
        ' columns at 35 px, and the text columns use white, middle-aligned text. Single-row
        ' selection matters because the toolbar actions read only the first selected row.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Bands(0).ColHeadersVisible = False

        With e.Layout
            With .Bands(0)

                .Columns("ID").Hidden = True
                .Columns("ID_Stav").Hidden = True
                .Columns("ID_Kontakt").Hidden = True
                .Columns("ID_Uzivatel").Hidden = True
                .Columns("Line_Num").Hidden = True
                .Columns("ID_Provozovna").Hidden = True
                .Columns("ID_Osoba").Hidden = True
                .Columns("Current_CallerID").Hidden = True
                .Columns("Typ").Hidden = True
                .Columns("SortIndicator").Hidden = True
                .Columns("RingStart").Hidden = True
                .Columns("DialStart").Hidden = True
                .Columns("CallStart").Hidden = True
                .Columns("StavPrihlaseni").Hidden = True
                .Columns("Iko3").Hidden = True

                .Columns("Tools").Hidden = True

            End With
        End With

        With e.Layout.Bands(0).Columns("Linka")

            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.FontData.SizeInPoints = 18
            .CellAppearance.ForeColor = Color.White
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Width = 70
            .MinWidth = 70

            .MaxWidth = 70
            .LockedWidth = True
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        End With
        With e.Layout.Bands(0).Columns("Iko1")

            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
            .Width = 35
            .MinWidth = 35
            .MaxWidth = 35
            .LockedWidth = True
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        End With
        With e.Layout.Bands(0).Columns("Iko2")

            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Left
            .Width = 35
            .MinWidth = 35
            .MaxWidth = 35
            .LockedWidth = True
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        End With

        With e.Layout.Bands(0).Columns("Uzivatel")
            .CellAppearance.ForeColor = Color.White
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With
        With e.Layout.Bands(0).Columns("CallerID")
            .CellAppearance.ForeColor = Color.White
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        With e.Layout.Bands(0).Columns("CallerName")
            .CellAppearance.ForeColor = Color.White
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With
        With e.Layout.Bands(0).Columns("Cas")
            .CellAppearance.ForeColor = Color.White
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With
        With e.Layout.Bands(0).Columns("Stav")
            .CellAppearance.ForeColor = Color.White
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        ' DND and CallID exist only in the proxy query, so they are hidden only for that type; the
        ' other queries have no such columns.
        Select Case ipbxtype
            Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy
                e.Layout.Bands(0).Columns("DND").Hidden = True
                e.Layout.Bands(0).Columns("CallID").Hidden = True

        End Select

        ' Sorting on SortIndicator, which InitializeRow fills from the user's ExtensionSortOrder,
        ' puts visible rows in the order the user set up. Rows with no stored order keep the
        ' query's 0.
        e.Layout.Bands(0).Columns("SortIndicator").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

    End Sub

    ''' <summary>
    ''' Runs for each row as the grid initializes it. It first applies the visible-extension filter
    ''' and sort value, then colours the row by state and sets the three icons. Line_Num is trimmed
    ''' before the lookup, so values padded with spaces still match the list.
    ''' </summary>
    Private Sub DockingPanesGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles DockingPanesGrid1.InitializeRow
        Try

            If iPBXVisibleLines.Count > 0 Then
                If Not iPBXVisibleLines.Contains(Trim(e.Row.Cells("Line_Num").Value & "")) Then
                    e.Row.Hidden = True
                Else
                    e.Row.Cells("SortIndicator").Value = Val(iPBXVisibleLines.ItemByKey(Trim(e.Row.Cells("Line_Num").Value & "")).ExtensionSortOrder)
                End If

            End If

            ' State 0 gets the dark background (40,55,65), states 1 and 2 gold, and state 3
            ' green-yellow; any other value keeps the default background. CallTimer uses the same
            ' codes: 1 times from RingStart, 2 from DialStart and 3 from CallStart.
            Dim idstav As Double = Val(e.Row.Cells("ID_Stav").Value & "")
            Select Case idstav
                Case 0
                    e.Row.Appearance.BackColor = Color.FromArgb(40, 55, 65)
                Case 1
                    e.Row.Appearance.BackColor = Color.Gold
                    Dim typ As Double = Val(e.Row.Cells("typ").Value & "")
                    Select Case typ
                        Case 1
                            e.Row.Appearance.BackColor = Color.Gold
                        Case 2
                            e.Row.Appearance.BackColor = Color.Gold
                    End Select
                Case 2
                    e.Row.Appearance.BackColor = Color.Gold
                Case 3
                    e.Row.Appearance.BackColor = Color.GreenYellow
            End Select

            ' Iko1 shows online when the line is logged into its group; for Netcom3 the query
            ' fixes this at 0, so it is always offline. Iko2 shows online when a user is assigned
            ' to the line.
            Dim StavPrihlaseni As Double = Val(e.Row.Cells("StavPrihlaseni").Value & "")
            If StavPrihlaseni = 1 Then e.Row.Cells("Iko1").Appearance.Image = My.Resources.online_16 Else e.Row.Cells("Iko1").Appearance.Image = My.Resources.offline_16

            If Val(e.Row.Cells("ID_Uzivatel").Value & "") > 0 Then
                e.Row.Cells("Iko2").Appearance.Image = My.Resources.online_16
            Else
                e.Row.Cells("Iko2").Appearance.Image = My.Resources.offline_16
            End If

            ' The DND column exists only in the proxy query, so the other types clear Iko3 without
            ' reading it.
            Select Case ipbxtype
                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy
                    If Val(e.Row.Cells("DND").Value & "") > 0 Then e.Row.Cells("Iko3").Appearance.Image = My.Resources.minus_16 Else e.Row.Cells("Iko3").Appearance.Image = Nothing
                Case Else
                    e.Row.Cells("Iko3").Appearance.Image = Nothing
            End Select


        Catch
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim sax As String

        Select Case e.Tool.Key
            Case "Refresh"
                Call PopulateLines()
            Case "SetZakaznik"
                ' The event is raised only for exactly one selected row that has a contact ID
                ' above 0, the same test SetTlacitka uses to enable the tool.
                If DockingPanesGrid1.Selected.Rows.Count = 1 Then
                    If Val(DockingPanesGrid1.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0 Then
                        RaiseEvent event_SelectKontakt(CInt(Val(DockingPanesGrid1.Selected.Rows(0).Cells("ID_Kontakt").Value & "")), CInt(Val(DockingPanesGrid1.Selected.Rows(0).Cells("ID_Provozovna").Value & "")), CInt(Val(DockingPanesGrid1.Selected.Rows(0).Cells("ID_Osoba").Value & "")))
                    End If
                End If

            ' These four tools read Selected.Rows(0) and pass the user's own line ID with the
            ' selected line's number. They rely on SetTlacitka, which keeps them disabled unless
            ' the proxy interface is used, the user has a line and exactly one row is selected.
            Case "Listen"
                Call Core.PBX.UI.RequestListenCall(Core.CurrentConnection.mdCurrent.User.IDPhoneLine, CStr(DockingPanesGrid1.Selected.Rows(0).Cells("Line_Num").Value))
            Case "Whisper"
                Call Core.PBX.UI.RequestWhisperCall(Core.CurrentConnection.mdCurrent.User.IDPhoneLine, CStr(DockingPanesGrid1.Selected.Rows(0).Cells("Line_Num").Value))
            Case "Pickup"
                Call Core.PBX.UI.RequestPickupCall(Core.CurrentConnection.mdCurrent.User.IDPhoneLine, CStr(DockingPanesGrid1.Selected.Rows(0).Cells("Line_Num").Value))
            Case "Barge"
                Call Core.PBX.UI.RequestBargeCall(Core.CurrentConnection.mdCurrent.User.IDPhoneLine, CStr(DockingPanesGrid1.Selected.Rows(0).Cells("Line_Num").Value))
            Case Else
                ' Transfer tools carry their target in the key. "TransTo_205" is upper-cased to
                ' "TRANSTO_205" and the prefix removed, leaving "205" as the target; letters in a
                ' line number therefore arrive upper-cased.
                If e.Tool.Key.ToUpper.StartsWith("TRANSTO_") Then
                    sax = Trim(Replace(e.Tool.Key.ToUpper, "TRANSTO_", ""))
                    Call Core.PBX.UI.RequestTransferCall(Core.CurrentConnection.mdCurrent.User.IDPhoneLine, sax)
                End If
        End Select
    End Sub

#Region "Starat timeru"
    ''' <summary>
    ''' Declared WithEvents, so any instance assigned here, by CallTimerStart or eh_eStartHandling,
    ''' has tmrCall_Elapsed attached automatically.
    ''' </summary>
    Private WithEvents tmrCall As Timers.Timer

    ''' <summary>
    ''' Creates an 800 ms timer only when none exists, so repeated PopulateLines calls reuse the
    ''' running timer instead of adding more.
    ''' </summary>
    Private Sub CallTimerStart()
        If tmrCall Is Nothing Then
            tmrCall = New Timers.Timer
            tmrCall.Interval = 800
            tmrCall.Start()
        End If
    End Sub

    Private Sub tmrCall_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrCall.Elapsed
        ' A System.Timers.Timer normally raises Elapsed on a thread-pool thread, and grid cells
        ' must be changed on the UI thread. BeginInvoke posts CallTimer there without blocking the
        ' timer thread.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(AddressOf CallTimer))
        Else
            Call CallTimer()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites Cas for every grid row, including rows InitializeRow hid. States 1 to 3 show the
    ''' time since their matching timestamp in black, and any other state shows 00:00:00 in gray.
    ''' Layout is suspended during the loop and resumed in Finally, even when a row raises and ends
    ''' the loop early.
    ''' </summary>
    Private Sub CallTimer()
        Try
            Me.DockingPanesGrid1.SuspendLayout()
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim iTimeDiff As TimeSpan
            Dim iTimeDiff2 As TimeSpan
            Dim iTimeDiff3 As TimeSpan
            Dim rowsEnum As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.DockingPanesGrid1.Rows.GetEnumerator()
            While rowsEnum.MoveNext
                row = rowsEnum.Current
                If row.Cells("ID_Stav").Value = 1 Then
                    Dim iTicks = Now.Ticks
                    Dim iRingStar As Date = CDate(row.Cells("RingStart").Value)
                    iTimeDiff = New TimeSpan(iTicks - iRingStar.Ticks)
                    ' Handles clock skew between the stored timestamps and the local clock.
                    ' Example: RingStart 10:00:05 with a local time of 10:00:02 gives -3 s, so the
                    ' correction becomes 3 and the row shows 00:00:00. Two seconds later, the raw
                    ' -1 s plus 3 shows 00:00:02. The same correction then applies to every row
                    ' and state.
                    If iTimeDiff.TotalSeconds < 0 And iTimeCorrection = -1 Then iTimeCorrection = CInt(Math.Abs(iTimeDiff.TotalSeconds))
                    If iTimeCorrection > -1 Then
                        Dim ts As New TimeSpan(0, 0, iTimeCorrection)
                        iTimeDiff = iTimeDiff.Add(ts)
                    End If

                    ' Only the Hours, Minutes and Seconds parts are used, each padded to two
                    ' digits; for example, 3725 s shows as 01:02:05.
                    row.Cells("Cas").Value = iTimeDiff.Hours.ToString.PadLeft(2, "0"c) & ":" & iTimeDiff.Minutes.ToString.PadLeft(2, "0"c) & ":" & iTimeDiff.Seconds.ToString.PadLeft(2, "0"c)
                    row.Cells("Cas").Appearance.ForeColor = Color.Black
                ElseIf row.Cells("ID_Stav").Value = 2 Then
                    Dim iTicks = Now.Ticks
                    Dim iDialStart As Date = CDate(row.Cells("DialStart").Value)
                    iTimeDiff2 = New TimeSpan(iTicks - iDialStart.Ticks)
                    If iTimeDiff2.TotalSeconds < 0 And iTimeCorrection = -1 Then iTimeCorrection = CInt(Math.Abs(iTimeDiff2.TotalSeconds))
                    If iTimeCorrection > -1 Then
                        Dim ts As New TimeSpan(0, 0, iTimeCorrection)
                        iTimeDiff2 = iTimeDiff2.Add(ts)
                    End If

                    row.Cells("Cas").Value = iTimeDiff2.Hours.ToString.PadLeft(2, "0"c) & ":" & iTimeDiff2.Minutes.ToString.PadLeft(2, "0"c) & ":" & iTimeDiff2.Seconds.ToString.PadLeft(2, "0"c)
                    row.Cells("Cas").Appearance.ForeColor = Color.Black
                ElseIf row.Cells("ID_Stav").Value = 3 Then
                    Dim iTicks = Now.Ticks
                    Dim iCallStart As Date = CDate(row.Cells("CallStart").Value)
                    iTimeDiff3 = New TimeSpan(iTicks - iCallStart.Ticks)
                    If iTimeDiff3.TotalSeconds < 0 And iTimeCorrection = -1 Then iTimeCorrection = CInt(Math.Abs(iTimeDiff3.TotalSeconds))
                    If iTimeCorrection > -1 Then
                        Dim ts As New TimeSpan(0, 0, iTimeCorrection)
                        iTimeDiff3 = iTimeDiff3.Add(ts)
                    End If

                    row.Cells("Cas").Value = iTimeDiff3.Hours.ToString.PadLeft(2, "0"c) & ":" & iTimeDiff3.Minutes.ToString.PadLeft(2, "0"c) & ":" & iTimeDiff3.Seconds.ToString.PadLeft(2, "0"c)
                    row.Cells("Cas").Appearance.ForeColor = Color.Black
                Else
                    row.Cells("Cas").Value = "00:00:00"
                    row.Cells("Cas").Appearance.ForeColor = Color.Gray
                End If
            End While
        Catch
        Finally
            Me.DockingPanesGrid1.ResumeLayout()
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' The single DataSet bound to the grid; PopulateLines clears and refills its "Tbl" table in
    ''' place.
    ''' </summary>
    Private DS As New DataSet
    ''' <summary>
    ''' Recomputes the pane label visibility and the toolbar tool states from the interface type,
    ''' the selected row and the user's own phone line. It runs after every reload and every
    ''' selection change. Errors are caught and ignored, so the tools then keep their previous
    ''' state.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            ' The waiting-calls header is shown only for the two Netcom4 types, the only ones
            ' QueueCallsCount sums.
            If ipbxtype = Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4OTS Or ipbxtype = Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy Then
                Me.IPaneLabel1.Visible = True
            Else
                Me.IPaneLabel1.Visible = False
            End If

            ' SetZakaznik is enabled only for a single selected row with a contact ID above 0,
            ' matching the check in ToolClick.
            If DockingPanesGrid1.Selected.Rows.Count = 1 Then
                If Val(DockingPanesGrid1.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("SetZakaznik").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("SetZakaznik").SharedProps.Enabled = False
                End If
            Else
                UltraToolbarsManager1.Tools("SetZakaznik").SharedProps.Enabled = False
            End If

            ' Call control is offered only on the proxy interface; every other type hides
            ' NoPhoneLine and disables all five call tools.
            If ipbxtype = Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy Then

                ' An IDPhoneLine of -1 means the user has no phone line of their own. NoPhoneLine
                ' is shown then, and the branch below disables every call tool.
                If Core.CurrentConnection.mdCurrent.User.IDPhoneLine <> -1 Then
                    UltraToolbarsManager1.Tools("NoPhoneLine").SharedProps.Visible = False
                Else
                    UltraToolbarsManager1.Tools("NoPhoneLine").SharedProps.Visible = True
                End If

                If Core.CurrentConnection.mdCurrent.User.IDPhoneLine <> -1 And DockingPanesGrid1.Selected.Rows.Count = 1 Then
                    ' Monitoring needs an active call on the selected row (CallID above -1 and
                    ' state 3), the matching permission flag, and a line other than the user's
                    ' own. Example: a user whose line ID is 12 selects row ID 15 in state 3 with
                    ' CallID 881, which enables Listen when iUserCanListen is True. Selecting row
                    ' 12 instead disables it.
                    If (DockingPanesGrid1.Selected.Rows(0).Cells("CallID").Value > -1 And DockingPanesGrid1.Selected.Rows(0).Cells("ID_Stav").Value = 3) And iUserCanListen And DockingPanesGrid1.Selected.Rows(0).Cells("ID").Value <> Core.CurrentConnection.mdCurrent.User.IDPhoneLine Then
                        UltraToolbarsManager1.Tools("Listen").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Listen").SharedProps.Enabled = False
                    End If

                    If (DockingPanesGrid1.Selected.Rows(0).Cells("CallID").Value > -1 And DockingPanesGrid1.Selected.Rows(0).Cells("ID_Stav").Value = 3) And iUserCanWhisper And DockingPanesGrid1.Selected.Rows(0).Cells("ID").Value <> Core.CurrentConnection.mdCurrent.User.IDPhoneLine Then
                        UltraToolbarsManager1.Tools("Whisper").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Whisper").SharedProps.Enabled = False
                    End If

                    If (DockingPanesGrid1.Selected.Rows(0).Cells("CallID").Value > -1 And DockingPanesGrid1.Selected.Rows(0).Cells("ID_Stav").Value = 3) And iUserCanBarge And DockingPanesGrid1.Selected.Rows(0).Cells("ID").Value <> Core.CurrentConnection.mdCurrent.User.IDPhoneLine Then
                        UltraToolbarsManager1.Tools("Barge").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Barge").SharedProps.Enabled = False
                    End If


                    ' Pickup needs a ringing line, which is state 1, whose Typ is 1.
                    If DockingPanesGrid1.Selected.Rows(0).Cells("ID_Stav").Value = 1 And DockingPanesGrid1.Selected.Rows(0).Cells("Typ").Value = 1 Then
                        UltraToolbarsManager1.Tools("Pickup").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Pickup").SharedProps.Enabled = False
                    End If

                    ' Transfer is the reverse of monitoring: only the user's own line, with an
                    ' active call, can be transferred through the TransferTo menu.
                    If (DockingPanesGrid1.Selected.Rows(0).Cells("CallID").Value > -1 And DockingPanesGrid1.Selected.Rows(0).Cells("ID_Stav").Value = 3) And DockingPanesGrid1.Selected.Rows(0).Cells("ID").Value = Core.CurrentConnection.mdCurrent.User.IDPhoneLine Then
                        UltraToolbarsManager1.Tools("TransferTo").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("TransferTo").SharedProps.Enabled = False
                    End If
                Else
                    UltraToolbarsManager1.Tools("Listen").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Pickup").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("TransferTo").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Whisper").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Barge").SharedProps.Enabled = False
                End If


            Else
                UltraToolbarsManager1.Tools("NoPhoneLine").SharedProps.Visible = False
                UltraToolbarsManager1.Tools("Listen").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Pickup").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("TransferTo").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Whisper").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Barge").SharedProps.Enabled = False
            End If

        Catch
        End Try

    End Sub

#Region "Dolale se zakáznéí"
    Private Sub Synaptic_Phone_LineDetail1_event_SelectKontakt(ByVal ID_Kontakt As Integer, ByVal ID_Provozovna As Integer, ByVal ID_Osoba As Integer)
        RaiseEvent event_SelectKontakt(ID_Kontakt, ID_Provozovna, ID_Osoba)
    End Sub

    ''' <summary>
    ''' Opens the default interface for the selected row's contact. The branch ID is passed only
    ''' when it is positive and differs from the contact; otherwise the contact ID fills both
    ''' arguments. Example: contact 12 with branch 30 gives (12, 30); contact 12 with branch 0 or 12
    ''' gives (12, 12); contact 0 opens nothing.
    ''' </summary>
    Private Sub DockingPanesGrid1_OnEdit() Handles DockingPanesGrid1.OnEdit
        Dim ID_Kontakt As Integer = CInt(Val(Me.DockingPanesGrid1.Selected.Rows(0).Cells("ID_Kontakt").Value & ""))
        Dim ID_Provozovna As Integer = CInt(Val(Me.DockingPanesGrid1.Selected.Rows(0).Cells("ID_Provozovna").Value & ""))

        If ID_Kontakt > 0 Then
            If ID_Provozovna > 0 And ID_Provozovna <> ID_Kontakt Then
                Call Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface(ID_Kontakt, ID_Provozovna)
            Else
                Call Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface(ID_Kontakt, ID_Kontakt)
            End If
        End If
    End Sub

#End Region

#Region "Cisty kod pro prehazení"
    Private Sub DockingPanesGrid1_OnSelectionChange() Handles DockingPanesGrid1.OnSelectionChange
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Rebuilds the TransferTo submenu. It drops every tool whose key starts with TRANSTO_, then
    ''' adds one button per phone-line extension of the proxy interface other than the user's own
    ''' line. Each button is keyed "TransTo_" plus the line number and captioned with the line name.
    ''' A tool is added to the manager's Tools collection first, then referenced by key from the
    ''' TransferTo popup.
    ''' </summary>
    Private Sub FillPhonesForTransfers()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try
            Dim tool As ButtonTool
            Dim count As Integer
            Dim sKey As String

            Try
                count = 0
                ' Removing from the end backwards keeps the indexes of tools not yet visited
                ' unchanged; a forward loop would skip the tool that follows each removal.
                For count = Me.UltraToolbarsManager1.Tools.Count - 1 To 0 Step -1
                    If Me.UltraToolbarsManager1.Tools(count).Key.ToUpper.StartsWith("TRANSTO_") Then
                        Me.UltraToolbarsManager1.Tools.RemoveAt(count)
                    End If
                Next

                ' The query always filters on the proxy interface type, whatever ipbxtype holds.
                ' ISNULL(ExtensionType,1) makes a row without a type compare as type 1.
                cmd.CommandText = "SELECT Line_Num, LIne_Name" & _
                                   " FROM NETCOM_PhoneLines WITH (NOLOCK)" & _
                                   " WHERE ISNULL(ExtensionType,1)=" & Core.NETCore.Hardware.PBX.ExstensionType.PhoneLine & _
                                   " AND PbxType=" & Core.NETCore.Hardware.PBX.PBXInterfaceType.SitelNetcom4Proxy & _
                                   " AND ID <>" & Core.CurrentConnection.mdCurrent.User.IDPhoneLine
                rd = cmd.ExecuteReader
                While rd.Read
                    sKey = "TransTo_" & Trim(rd("Line_Num") & "")
                    tool = New ButtonTool(sKey)
                    tool.SharedProps.Caption = Trim(rd("Line_Name") & "")

                    Me.UltraToolbarsManager1.Tools.Add(tool)
                    DirectCast(Me.UltraToolbarsManager1.Tools("TransferTo"), PopupMenuTool).Tools.AddTool(sKey)

                End While
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

        Finally
            ' The outer Finally closes the reader and command even when the inner Catch has
            ' already handled an error.
            Core.NETCore.Database.Close(rd, cmd)
        End Try
    End Sub

#End Region

End Class
