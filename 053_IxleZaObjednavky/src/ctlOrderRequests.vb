' Shows the lines of open customer orders that still have a quantity left to order from a
' supplier, grouped by supplier, and lets the user turn selected lines into supplier orders or
' change their state. A BackgroundWorker runs the query and hands an open reader to the UI thread,
' which rebuilds the list and raises OrderRequestChange. Toolbar clicks act on the selected items
' through the IDs kept in item, subitem and group tags, then reload. The RefreshStopped flag, set
' and cleared only through StopAndPreventRefres, blocks reloads while an order is being built.
' InitListAsyncExternal must be called first, because global events only start reaching the
' control after it runs.
Imports Core.NETCore
Imports Core.NETCore.Events.Enums
Imports Core.NETCore.Database
Imports Core.NETCore.UI

Imports System.Runtime.Remoting
Imports Core.NETCore.Objednavky
Imports Core
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win

Public Class ctlOrderRequests
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' EventsEnabled is switched on only in InitListAsyncExternal, so global events cannot trigger
    ''' a reload before the first load has been started.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(False)

    ''' <summary>
    ''' Entry point for the host. It restores the "SO" button from the per-user setting before the
    ''' first load, because DoWork reads that button to build its filter. Only then are global
    ''' events enabled.
    ''' </summary>
    Public Sub InitListAsyncExternal()
        DirectCast(UltraToolbarsManager1.Tools("SO"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Settings.User.Orders.ShowWhsOrdersByDefault(CurrentConnection.mdCurrent.User.ID)
        InitListAsync()
        SystemEvents.EventsEnabled = True
    End Sub

    ''' <summary>
    ''' The request is dropped, not queued, when RefreshStopped is set or the worker is already
    ''' busy. A change that arrives during a load therefore shows only on a later refresh.
    ''' </summary>
    Private Sub InitListAsync()
        If Not RefreshStopped Then
            SetTlacitka()
            If Not BGWorker.IsBusy Then
                BGWorker.RunWorkerAsync()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Detaches the handler and disposes SystemEvents so global events stop reaching a disposed
    ''' control.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf geh_eEventHandled
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' Reloads only for these three events, and only while the AutoRefresh button is checked.
    ''' NewPurchasingAuto is also published by this control's own NewFast per-group branch.
    ''' </summary>
    Private Sub geh_eEventHandled(ByVal IDEvent As Core.NETCore.Events.Enums.Events, ByVal ReceiveType As EventReceiveType) Handles SystemEvents.GlobalEventHandled
        If IsDisposed Then Exit Sub
        If IDEvent = Core.NETCore.Events.Enums.Events.NewSupplierOrderItems _
        Or IDEvent = Core.NETCore.Events.Enums.Events.SupplierOrderItemsReceived _
        Or IDEvent = Core.NETCore.Events.Enums.Events.NewPurchasingAuto Then

            If DirectCast(UltraToolbarsManager1.Tools("AutoRefresh"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                If Not IsDisposed Then
                    InitListAsync()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no backing field. The checked state of the toolbar button is the only store, and the
    ''' event handler reads the same button.
    ''' </summary>
    Public Property AutoRefresh() As Boolean
        Get
            Return DirectCast(UltraToolbarsManager1.Tools("AutoRefresh"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
        End Get
        Set(ByVal Value As Boolean)
            DirectCast(UltraToolbarsManager1.Tools("AutoRefresh"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' While True, InitListAsync does nothing. Manual refresh, auto-refresh events and the reload
    ''' after a tool action are all ignored until StopAndPreventRefres clears it.
    ''' </summary>
    Private RefreshStopped As Boolean = False

    ''' <summary>
    ''' Lets the host hide the toolbar button that opens the list in a separate frmOrderRequests
    ''' window.
    ''' </summary>
    Public Property ShowMaxButton() As Boolean
        Get
            Return UltraToolbarsManager1.Tools("Max").SharedProps.Visible
        End Get
        Set(ByVal Value As Boolean)
            UltraToolbarsManager1.Tools("Max").SharedProps.Visible = Value
        End Set
    End Property


    ''' <summary>
    ''' Despite the parameter names, RunWorkerCompleted passes the number of supplier groups and the
    ''' number of list items shown, not IDs.
    ''' </summary>
    Public Event OrderRequestChange(ByVal IDSuppliers As Integer, ByVal IDItems As Integer)

#Region " BGWorker "

    ''' <summary>
    ''' DoWork runs off the UI thread. The open command and reader travel to RunWorkerCompleted in
    ''' e.Result, and that handler closes them.
    ''' </summary>
    Private WithEvents BGWorker As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' A failed attempt is retried up to three more times, 300 ms apart. After the fourth failure
    ''' the exception is rethrown with e.Result never set.
    ''' </summary>
    Private Sub BGWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWorker.DoWork
        Dim retryCount As Integer = 1
        Do
            ' ReportProgress throws unless WorkerReportsProgress is True. Reporting 0 shows the
            ' busy overlay through ProgressChanged, and the Finally reports 100 to hide it, so the
            ' overlay flashes once per attempt.
            BGWorker.WorkerReportsProgress = True
            BGWorker.ReportProgress(0)

            Dim cn As System.Data.SqlClient.SqlConnection
            Dim tr As System.Data.SqlClient.SqlTransaction
            Dim cm As System.Data.SqlClient.SqlCommand
            Dim rd As System.Data.SqlClient.SqlDataReader

            ' Snapshot isolation needs the database to allow it. BeginTransaction sits outside the
            ' Try, so a failure here is not retried and ends the worker with e.Error.
            cn = NETCore.Database.Connection
            tr = cn.BeginTransaction(System.Data.IsolationLevel.Snapshot)

            Try
                ' The first statement collects line and order IDs into @Items. It keeps lines of
                ' orders with ID_Typ=1 that are not Uzavreno or Neobjednavat and have Objednano 0
                ' or 2. With "SO" unchecked, ID_OdeslaniZpusob 1 and 6 are dropped; null counts as
                ' 0 and stays. Unless ZobrazitVsechnaStrediska is set, only the session's
                ' IDStredisko is kept. The cutoff is the server date minus DobaPlatnostiObjednavky
                ' days at 23:59:59. For example, 10.03 minus 7 days gives Datum >= '03.03.yyyy
                ' 23:59:59'.
                Dim sqv As String
                ' When the control is already disposed, the query is skipped and the run is marked
                ' cancelled, so RunWorkerCompleted leaves without reading.
                If Not Me.IsDisposed Then
                    ' The second statement computes Mnozstvi_Zbyva = Mnozstvi - max(Released -
                    ' Delivered, 0) - (Delivered + Zruseno + Expedovat + QTY_Closed). Example: 10
                    ' ordered, 4 released, 1 delivered, 2 to expedite gives 10 - 3 - 3 = 4. Only
                    ' rows above zero are kept, sorted by Dodavatel_Zkratka and then by newest
                    ' line ID. SklademPobocky is the stock of the product's group on level-1
                    ' warehouses other than the session's, floored at 0. Stav is 'OK' only for
                    ' WorkStateID null or 0. Unmatched ID_OdeslaniZpusob values become 'B'.
                    sqv = "DECLARE @Items table (IDItem int, IDOrder int) " & _
     " INSERT  INTO  @Items (IDItem, IDOrder) " & _
     "SELECT		OBJEDNAVKY_Polozky.ID ,OBJEDNAVKY_Polozky.ID_Objednavka " & _
     "FROM		OBJEDNAVKY_Polozky with (nolock)    " & _
     "			LEFT JOIN         " & _
     "			OBJEDNAVKY with (nolock)  ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka          WHERE		OBJEDNAVKY.ID_Typ=1 " & _
     "			" & IIf(DirectCast(UltraToolbarsManager1.Tools("SO"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked, " ", " AND isnull(ID_OdeslaniZpusob,0) not in (" & 1 & "," & 6 & ") ") & _
     "  " & _
     "			" & IIf(NETCore.Users.User.ZobrazitVsechnaStrediska, "", " AND OBJEDNAVKY.ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "") & _
     " " & _
     "			AND OBJEDNAVKY.Datum>='" & Format(Core.DateTime.ServerDateTime.ServerDate.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1), "dd.MM.yyyy") & " 23:59:59' " & _
     "			AND isnull(OBJEDNAVKY_Polozky.Uzavreno,0)=0   " & _
     "			AND isnull(OBJEDNAVKY_Polozky.Objednano,0) in (0,2)   " & _
     "			AND isnull(OBJEDNAVKY_Polozky.Neobjednavat,0)=0  " & _
     "			AND OBJEDNAVKY_Polozky.ID is not null " & _
     "				" & _
     "SELECT		* FROM (" & _
     "SELECT		OBJEDNAVKY_Polozky.ID ,         " & _
     "			OBJEDNAVKY_Polozky.ID_Produkt,          " & _
     "			OBJEDNAVKY.ID as ID_Objednavka,         " & _
     "			OBJEDNAVKY.ID_Kontakt ,             " & _
     "			OBJEDNAVKY.Meziskladova ,       " & _
     "			OBJEDNAVKY.Datum,         " & _
     "			Dodavatele.ID as ID_Dodavatel ,          " & _
     "			Dodavatele.Dodavatel_Zkratka as Dodavatel_Zkratka ,          " & _
     "			Dodavatele.Nazev as Dodavatel,              " & _
     "			CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN v_KONTAKTY_Nazev.Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')'   END as Odberatel,          " & _
     "			isnull(Mnozstvi,0.00) - (CASE WHEN (isnull(Uvolnovani.QTYReleased,0.00) - isnull(Mnozstvi_Dodano,0.00)) > 0.00 THEN (isnull(Uvolnovani.QTYReleased,0.00) - isnull(Mnozstvi_Dodano,0.00)) ELSE 0.00 END) - (isnull(Mnozstvi_Dodano,0.00) + isnull(Mnozstvi_Zruseno,0.00) + isnull(Mnozstvi_Expedovat,0.00) + isnull(QTY_Closed,0.00)) as Mnozstvi_Zbyva,          " & _
     "			Produkty.Kod_Zbozi as KodProduktu,         " & _
     "			Skupiny.Kod_Zbozi as KodSkupiny,         " & _
     "			Skupiny.TecDoc_BrandName as Znacka ,         " & _
     "			SKLAD_CIS_Nazvy.Nazev as NazevSkupiny,         " & _
     "			v_UZIVATELE_Jmeno.Uzivatel as Zavedl,         " & _
     "			OBJEDNAVKY.Poznamka,         " & _
     "			CASE WHEN OBJEDNAVKY.ID_Kontakt<>OBJEDNAVKY.ID_Prijemce AND OBJEDNAVKY.ID_Prijemce>0 THEN Prijemci.Objednavky_Skupina ELSE Odberatele.Objednavky_Skupina END as Objednavky_Skupina, 		 " & _
     "			Stredisko.Number + '-' + Stredisko.Nazev as NazevStrediska, 		 " & _
     "			isnull(StrediskoPrij.Number, StrediskoZak.Number) as SZ, 		 " & _
     "			DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava, 		 " & _
     "			CASE WHEN isnull(SkladKarty.Stav,0.00) > 0.0 THEN isnull(SkladKarty.Stav,0.00) ELSE 0.00 END as SklademPobocky,  " & _
     "           CASE WHEN isnull(OBJEDNAVKY_Polozky.WorkStateID,0) = 0 THEN 'OK' ELSE 'Paused' END as Stav, " & _
     "           CASE WHEN OBJEDNAVKY.ID_OdeslaniZpusob = 0 THEN 'B' WHEN OBJEDNAVKY.ID_OdeslaniZpusob = -1 THEN 'B' WHEN OBJEDNAVKY.ID_OdeslaniZpusob = 1 THEN 'S' WHEN OBJEDNAVKY.ID_OdeslaniZpusob = 2 THEN 'I' WHEN OBJEDNAVKY.ID_OdeslaniZpusob = 5 THEN 'O' WHEN OBJEDNAVKY.ID_OdeslaniZpusob = 6 THEN 'SV' WHEN OBJEDNAVKY.ID_OdeslaniZpusob = 500 THEN 'V' ELSE 'B' END as Druh_Objednavky " & _
     "FROM		@Items Items  " & _
     "			JOIN         " & _
     "			OBJEDNAVKY_Polozky with (nolock)  ON OBJEDNAVKY_Polozky.ID=Items.IDItem  " & _
     "			JOIN  " & _
     "			OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = Items.IDOrder   " & _
     "			LEFT JOIN         " & _
     "			v_KONTAKTY_Nazev  with (nolock) ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID          " & _
     "			LEFT JOIN         " & _
     "			(SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=2) Produkty ON OBJEDNAVKY_Polozky.ID_Produkt = Produkty.ID          " & _
     "			LEFT JOIN         " & _
     "			(SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi,ID_Nazev, TecDoc_BrandName FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=1) Skupiny ON Produkty.ID_Parent = Skupiny.ID          " & _
     "			LEFT JOIN  " & _
     "			SKLAD_CIS_Nazvy  on Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID         " & _
     "			LEFT JOIN         " & _
     "			v_KONTAKTY_Nazev Dodavatele  with (nolock) ON Dodavatele.ID = Produkty.ID_Dodavatel          " & _
     "			LEFT JOIN         " & _
     "			v_UZIVATELE_Jmeno  with (nolock) ON OBJEDNAVKY.ID_Uzivatel=v_UZIVATELE_Jmeno.ID         " & _
     "			LEFT JOIN         " & _
     "			SYSTEM_Kontakty Odberatele  with (nolock) ON OBJEDNAVKY.ID_Kontakt=Odberatele.ID         " & _
     "			LEFT JOIN         " & _
     "			SYSTEM_Kontakty Prijemci  with (nolock) ON OBJEDNAVKY.ID_Prijemce=Prijemci.ID             " & _
     "			LEFT JOIN             " & _
     "			PROVOZOVNY_CIS_Strediska Stredisko with (nolock) ON Stredisko.ID= OBJEDNAVKY.ID_Stredisko             " & _
     "			LEFT JOIN             " & _
     "			PROVOZOVNY_CIS_Strediska StrediskoZdroj with (nolock) ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj             " & _
     "			LEFT JOIN             " & _
     "			PROVOZOVNY_CIS_Sklady SkladZdroj with (nolock) ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj             " & _
     "			LEFT JOIN 					 " & _
     "			PROVOZOVNY_CIS_Strediska StrediskoZak with (nolock) ON StrediskoZak.ID= Odberatele.Eshop_IDStredisko 					 " & _
     "			LEFT JOIN 					 " & _
     "			PROVOZOVNY_CIS_Strediska StrediskoPrij with (nolock) ON StrediskoPrij.ID= Prijemci.Eshop_IDStredisko 					 " & _
     "			LEFT JOIN 					 " & _
     "			DOPRAVA_CIS_SkupinyDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava 		 " & _
     "			LEFT JOIN 		 " & _
     "			(SELECT			Sum(MJ_FIFO-isnull(MJ_Rezervace,0.00)) as Stav,  " & _
     "							SKLAD_Produkty.ID_Parent as ID_Skupina   " & _
     "			FROM			SKLAD_Produkty with (nolock)  " & _
     "							LEFT JOIN  " & _
     "							SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt  " & _
     "							LEFT JOIN  " & _
     "							PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad  " & _
     "			WHERE			PROVOZOVNY_CIS_Sklady.ID_Level=1 AND  " & _
     "							SKLAD_Karty.ID_Sklad!=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & "  " & _
     "			GROUP BY		SKLAD_Produkty.ID_Parent) SkladKarty 		ON SkladKarty.ID_Skupina = Skupiny.ID  " & _
     "			" & _
     "			LEFT JOIN " & _
     "			(SELECT Sum(Mnozstvi) as QTYReleased, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock) GROUP BY IDPolozka) Uvolnovani ON Uvolnovani.IDPolozka = OBJEDNAVKY_Polozky.ID " & _
     "			" & _
     "			) DTBL WHERE Mnozstvi_Zbyva > 0.00 Order by Dodavatel_Zkratka Asc, ID Desc "

                    ' The command is bound to the transaction, so it runs under the snapshot. The
                    ' reader is left open on purpose for the UI thread.
                    cm = New System.Data.SqlClient.SqlCommand(sqv, cn, tr)
                    rd = cm.ExecuteReader
                    e.Result = New Database.AsyncDataStructure(cm, rd)
                Else
                    e.Cancel = True
                End If

                ' Success and cancellation both leave the retry loop here; only an exception
                ' reaches the Catch.
                Exit Do
            Catch ex As Exception
                If retryCount <= 3 Then
                    retryCount += 1
                    ' Sleep blocks only the worker thread; the UI stays responsive between
                    ' attempts.
                    System.Threading.Thread.Sleep(300)
                Else
                    Throw
                End If
            Finally
                ' Runs after every attempt, including a failed one, so the overlay never stays up
                ' after the last rethrow.
                BGWorker.ReportProgress(100)
            End Try
        Loop
    End Sub


    ''' <summary>
    ''' Runs on the UI thread and rebuilds the whole list from the reader.
    ''' </summary>
    Private Sub BGWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWorker.RunWorkerCompleted
        Try
            Dim rd As System.Data.SqlClient.SqlDataReader

            If Me.IsDisposed Then Exit Sub
            ' Reading e.Result when e.Error is set throws, so an error or a cancellation exits
            ' before the list is touched and the previous contents stay visible.
            If e.Error IsNot Nothing Then ErrorHandler.HandleErr(e.Error, System.Reflection.MethodBase.GetCurrentMethod())
            If e.Error IsNot Nothing OrElse e.Cancelled Then Exit Sub

            ' The list is disabled and cleared, and BeginUpdate suspends painting until EndUpdate
            ' after the last row.
            lstOrders.Enabled = False

            Me.lstOrders.Items.Clear()
            Me.lstOrders.Groups.Clear()

            lstOrders.BeginUpdate()
            rd = DirectCast(e.Result, Database.AsyncDataStructure).rd
            Dim DT As Date
            While rd.Read
                ' Rows with a null or zero supplier are not shown at all, because Val of an empty
                ' string is 0. Every group tag is therefore a positive supplier ID, which
                ' TestOneGroup relies on.
                If Val((rd("ID_Dodavatel") & "")) > 0 Then
                    ' One group per supplier, keyed "KEY_" plus the ID and created on the
                    ' supplier's first row. Its Tag holds the supplier ID that New and NewFast
                    ' pass on as IDSel.
                    If Not Me.lstOrders.Groups.Exists(("KEY_" & rd("ID_Dodavatel") & "")) Then
                        Dim grp As UltraWinListView.UltraListViewGroup = Me.lstOrders.Groups.Add(("KEY_" & rd("ID_Dodavatel") & ""), Translator.LocalizedStringByKey("<LS:511#>") & Microsoft.VisualBasic.Trim(rd("Dodavatel_Zkratka") & "") & " - " & Microsoft.VisualBasic.Trim(rd("Dodavatel") & ""))
                        grp.Tag = Val((rd("ID_Dodavatel") & ""))
                    End If

                    Dim itm As New UltraWinListView.UltraListViewItem
                    DT = CDate(rd("Datum"))
                    Dim DS As String = ""
                    ' The label is based on the client clock (Now), while the query cutoff used
                    ' the server date. A row dated 09.03 14:05, seen on 10.03, gets the second
                    ' localized label plus "14:05"; older rows show the full date.
                    If DT.Day = Now.Day And DT.Month = Now.Month And DT.Year = Now.Year Then
                        DS = Translator.LocalizedStringByKey("<LS:512#>") & " " & Format(DT, "HH:mm")
                    ElseIf DT.Date = Now.Date.AddDays(-1) Then
                        DS = Translator.LocalizedStringByKey("<LS:513#>") & " " & Format(DT, "HH:mm")
                    Else
                        DS = Format(DT, "dd.MM.yyyy HH:mm")
                    End If
                    itm.Value = DS
                    Me.lstOrders.Items.Add(itm)
                    ' The group is set after the item is added to the list, using the key built
                    ' above.
                    itm.Group = Me.lstOrders.Groups("KEY_" & rd("ID_Dodavatel") & "")

                    ' Columns 0 to 5 are addressed by index and the rest by key, so the column
                    ' layout from the designer must match this order.
                    itm.SubItems(0).Value = Microsoft.VisualBasic.Trim(rd("Odberatel") & "" & "")
                    itm.SubItems(1).Value = Microsoft.VisualBasic.Trim(rd("KodSkupiny") & " " & rd("Znacka") & " - " & rd("NazevSkupiny") & "")
                    ' NewFast parses this formatted text back with cSysnum as the order quantity.
                    ' Changing this format changes the quantities passed to CreateItem.
                    itm.SubItems(2).Value = Format(cSysnum((rd("Mnozstvi_Zbyva") & "")), "#0.00")
                    itm.SubItems(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                    itm.SubItems(3).Value = Microsoft.VisualBasic.Trim(rd("Zavedl") & "")
                    itm.SubItems(3).Appearance.ForeColor = Color.DimGray
                    itm.SubItems(4).Value = Microsoft.VisualBasic.Trim(rd("Poznamka") & "")
                    itm.SubItems(4).Appearance.ForeColor = Color.RoyalBlue
                    itm.SubItems(5).Value = Microsoft.VisualBasic.Trim(rd("Objednavky_Skupina") & "")
                    itm.SubItems(5).Appearance.ForeColor = Color.DimGray
                    itm.SubItems("Stredisko").Value = Microsoft.VisualBasic.Trim(rd("NazevStrediska") & "")
                    itm.SubItems("SZ").Value = Microsoft.VisualBasic.Trim(rd("SZ") & "")
                    itm.SubItems("Doprava").Value = Microsoft.VisualBasic.Trim(rd("Doprava") & "")
                    itm.SubItems("Stav").Value = Microsoft.VisualBasic.Trim(rd("Stav") & "")
                    itm.SubItems("Druh").Value = Microsoft.VisualBasic.Trim(rd("Druh_Objednavky") & "")
                    ' The raw numeric value is stored rather than trimmed text. The query's CASE
                    ' never yields null, so the comparison below always receives a number.
                    itm.SubItems("Pobocky").Value = rd("SklademPobocky")

                    itm.SubItems(2).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    ' The item Tag holds the order line ID, used by NewFast, Neobjednavat, the
                    ' status tools and ZmenitDodavatele. SubItems(0).Tag holds the order ID, used
                    ' by Open and double-click.
                    itm.Tag = Val((rd("ID") & ""))
                    itm.SubItems(0).Tag = Val((rd("ID_Objednavka") & ""))
                    ' Lines of Meziskladova orders are drawn with a gold-to-orange vertical
                    ' gradient.
                    If Val(rd("Meziskladova") & "") = 1 Then
                        itm.Appearance.BackColor = System.Drawing.Color.Gold
                        itm.Appearance.BackColor2 = System.Drawing.Color.Orange
                        itm.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                    End If
                    If rd("SklademPobocky") > 0 Then
                        itm.SubItems("Pobocky").Appearance.ForeColor = Color.Crimson
                        itm.SubItems("Pobocky").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Else
                        itm.SubItems("Pobocky").Appearance.ForeColor = Color.DimGray
                    End If
                End If
            End While
            ' The reader and command are closed only here, after all rows have been read.
            Database.Close(rd, DirectCast(e.Result, Database.AsyncDataStructure).cm)
            lstOrders.EndUpdate()
            lstOrders.Enabled = True

            RaiseEvent OrderRequestChange(Me.lstOrders.Groups.Count, Me.lstOrders.Items.Count)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Clearing the list emptied the selection, so this call normally turns off the
            ' selection-dependent buttons.
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Only 0 and 100 are ever reported: 0 shows the overlay and 100 hides it.
    ''' </summary>
    Private Sub BGWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWorker.ProgressChanged
        If e.ProgressPercentage = 0 Then
            Core.NETCore.UserInterface.UI.InsideProgressShow(Me)
        ElseIf e.ProgressPercentage = 100 Then
            Core.NETCore.UserInterface.UI.InsideProgressHide(Me)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Every tool ends in the Finally, which clears RefreshStopped and re-enables the list without
    ''' reloading, including after the early Exit Sub paths. A reload happens only where a branch
    ''' calls StopAndPreventRefres(True) = False itself.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim IDSel As Integer
            Dim IDSklad As Integer
            Dim cmDetail As SqlClient.SqlCommand
            Dim rdDetail As SqlClient.SqlDataReader

            Select Case e.Tool.Key

                ' The cast requires the parent form to implement IForm; otherwise the error goes
                ' to the Catch below.
                Case "Automat"
                    Dim [OF] As New frmAutomateOrders
                    CType(Me.ParentForm, Ixleza.Controls.IForm).ChildManager.ShowForm([OF])

                Case "Aktualizovat"
                    InitListAsync()

                ' Opens the customer order of the first selected line, taken from SubItems(0).Tag.
                Case "Open"
                    If lstOrders.SelectedItems.Count > 0 Then
                        Odberatele.Objednavka.GetInterface.Open(CInt(lstOrders.SelectedItems(0).SubItems(0).Tag))
                    End If

                ' Passes the supplier ID from the first selected item's group to Add. Refresh is
                ' blocked for the duration and released by the Finally without a reload.
                Case "New"
                    If lstOrders.SelectedItems.Count > 0 Then

                        StopAndPreventRefres(False) = True
                        lstOrders.Enabled = False
                        IDSel = (Val((lstOrders.SelectedItems(0).Group.Tag & "")))
                        Dodavatele.Objednavka.GetInterface.Add(IDSel)
                    End If

                ' The new "SO" state only changes the next query, so a reload is started.
                Case "SO"
                    InitListAsync()

                ' Blocks refresh, checks access right 385, and requires all selected lines to
                ' belong to one supplier before asking for confirmation. Every Exit Sub here still
                ' releases the block through the Finally.
                Case "NewFast"
                    If lstOrders.SelectedItems.Count > 0 Then
                        StopAndPreventRefres(False) = True
                        lstOrders.Enabled = False
                        If Not Users.AccessRightManager.OveritOpravneni(385) Then Exit Sub

                        If TestOneGroup() = False Then
                            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedStringByKey("<LS:514#>"), MsgBoxStyle.Information)
                            Exit Sub
                        Else
                            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedStringByKey("<LS:515#>"), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                        End If

                        IDSel = (Val((lstOrders.SelectedItems(0).Group.Tag & "")))
                        ' Holds the distinct Objednavky_Skupina texts of the selected lines, with
                        ' "__NG" standing for a blank group.
                        Dim Cllct As Collection = GetGroupList()

                        ''Multigruppy.
                        If Cllct.Count > 1 Then
                            ' Any answer other than Yes builds a single supplier order with all
                            ' selected lines; Yes builds one order per group in the Else branch.
                            If Ixleza.Controls.UI.MsgboxTranslated("Vytvořit samostatnou objednávku pro každou skupinu?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then

                                ' Create returns the new supplier order ID, kept in IDSklad, which
                                ' the items and CommitOrderCreated refer to.
                                IDSklad = Dodavatele.Objednavka.GetInterface.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDSel)

                                For CodeStep As Integer = 0 To lstOrders.SelectedItems.Count - 1
                                    Dim IDItem As Integer = CInt(Val((lstOrders.SelectedItems(CodeStep).Tag & "")))
                                    ' OrElse skips the WorkStateID lookup when PausedItems is off.
                                    ' With the setting on, only lines whose state is 0 are added.
                                    If Not Setting.SettingForObjednavky.PausedItems OrElse Core.NETCore.Objednavky.Odberatele.Objednavka.WorkStateID(IDItem) = 0 Then
                                        Try
                                            ' For each line, the row is re-read to get ID_Produkt.
                                            ' Then the supplier's stock card, the product group
                                            ' and the listed quantity are resolved, and CreateItem
                                            ' links the new item to IDItem. A failing line is
                                            ' reported and skipped, and the loop goes on.
                                            cmDetail = New SqlClient.SqlCommand("SELECT * FROM OBJEDNAVKY_Polozky WHERE ID=" & IDItem, Database.Connection)
                                            rdDetail = cmDetail.ExecuteReader
                                            If rdDetail.Read Then
                                                Dim IDProduktItems As Integer = CInt(Val((rdDetail("ID_Produkt") & "")))
                                                Dim IDSKL As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProduktItems, IDSel, False)
                                                Dim IDSkup As Integer = Produkty.Produkt.IDSkupina(IDProduktItems)
                                                Dim Qty As Double = cSysnum((lstOrders.SelectedItems(CodeStep).SubItems(2).Value & ""))
                                                Dodavatele.Objednavka.CreateItem(IDSel, IDSklad, IDSkup, IDSKL, Qty, IDItem, True)
                                            End If

                                        Catch ex As Exception
                                            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                                        Finally
                                            ' cmDetail is declared for the whole method, so this
                                            ' test only skips closing before the first command
                                            ' exists. Closing the reader here frees the shared
                                            ' connection for the next line's ExecuteReader.
                                            If cmDetail IsNot Nothing Then

                                                Database.Close(rdDetail, cmDetail)
                                            End If
                                        End Try
                                    End If

                                Next

                                ' The order is committed and opened only when Create returned a
                                ' positive ID. The refresh block is then released with a reload,
                                ' and the Finally still runs after Exit Sub.
                                Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDSklad)
                                If IDSklad > 0 Then Dodavatele.Objednavka.GetInterface.Open(Me.ParentForm, IDSklad)
                                StopAndPreventRefres(True) = False

                                Exit Sub
                            Else

                                ' Each group gets its own order, created with the group text, and
                                ' only lines whose "skupina" text matches are added. For groups
                                ' "A" and blank, Cllct is {"A","__NG"}, giving two orders; the
                                ' second uses "" and receives the blank-group lines.
                                For Each TextK As String In Cllct
                                    Dim TextKText As String = Replace(TextK, "__NG", "")

                                    IDSklad = Dodavatele.Objednavka.GetInterface.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDSel, TextKText)

                                    For CodeStep As Integer = 0 To lstOrders.SelectedItems.Count - 1

                                        If lstOrders.SelectedItems(CodeStep).SubItems("skupina").Value.ToString.Trim.Equals(TextKText) AndAlso (Not Setting.SettingForObjednavky.PausedItems OrElse Core.NETCore.Objednavky.Odberatele.Objednavka.WorkStateID(CInt(Val((lstOrders.SelectedItems(CodeStep).Tag & "")))) = 0) Then
                                            Dim IDItem As Integer = CInt(Val((lstOrders.SelectedItems(CodeStep).Tag & "")))
                                            Try
                                                cmDetail = New SqlClient.SqlCommand("SELECT * FROM OBJEDNAVKY_Polozky WHERE ID=" & IDItem, Database.Connection)
                                                rdDetail = cmDetail.ExecuteReader
                                                If rdDetail.Read Then
                                                    Dim IDProduktItems As Integer = CInt(Val((rdDetail("ID_Produkt") & "")))
                                                    Dim IDSKL As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProduktItems, IDSel, False)
                                                    Dim IDSkup As Integer = Produkty.Produkt.IDSkupina(IDProduktItems)
                                                    Dim Qty As Double = cSysnum((lstOrders.SelectedItems(CodeStep).SubItems(2).Value & ""))
                                                    Dodavatele.Objednavka.CreateItem(IDSel, IDSklad, IDSkup, IDSKL, Qty, IDItem, True)
                                                End If
                                            Catch ex As Exception
                                                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                                            Finally
                                                If cmDetail IsNot Nothing Then

                                                    Database.Close(rdDetail, cmDetail)
                                                End If
                                            End Try
                                        End If

                                    Next

                                    Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDSklad)
                                    If IDSklad > 0 Then Dodavatele.Objednavka.GetInterface.Open(Me.ParentForm, IDSklad)
                                Next
                                ' Published once after all groups are done. geh_eEventHandled
                                ' reacts to it in any control with AutoRefresh checked.
                                Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.NewPurchasingAuto)
                                StopAndPreventRefres(True) = False

                            End If
                        ElseIf Cllct.Count = 1 Then
                            ' Collection indexes start at 1, so this is the only group.
                            Dim TextK As String = Cllct.Item(1)
                            Dim TextKText As String = Replace(TextK, "__NG", "")

                            ' With one group, a single order is created with that group's text,
                            ' and every selected line goes into it, subject only to the pause
                            ' check.
                            IDSklad = Dodavatele.Objednavka.GetInterface.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDSel, TextKText)

                            For CodeStep As Integer = 0 To lstOrders.SelectedItems.Count - 1

                                Dim IDItem As Integer = CInt(Val((lstOrders.SelectedItems(CodeStep).Tag & "")))

                                ' VB And binds tighter than Or. The test is therefore
                                ' "(PausedItems and state 0) or PausedItems off": with the setting
                                ' on, paused lines are skipped. Neither operator short-circuits,
                                ' so WorkStateID is queried even when the setting is off. This
                                ' pause check is applied in the multi-group branches too.
                                If Setting.SettingForObjednavky.PausedItems And Core.NETCore.Objednavky.Odberatele.Objednavka.WorkStateID(IDItem) = 0 _
                               Or Not Setting.SettingForObjednavky.PausedItems Then
                                    Try
                                        cmDetail = New SqlClient.SqlCommand("SELECT * FROM OBJEDNAVKY_Polozky WHERE ID=" & IDItem, Database.Connection)
                                        rdDetail = cmDetail.ExecuteReader
                                        If rdDetail.Read Then
                                            Dim IDProduktItems As Integer = CInt(Val((rdDetail("ID_Produkt") & "")))
                                            Dim IDSKL As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProduktItems, IDSel, False)
                                            Dim IDSkup As Integer = Produkty.Produkt.IDSkupina(IDProduktItems)
                                            Dim Qty As Double = cSysnum((lstOrders.SelectedItems(CodeStep).SubItems(2).Value & ""))
                                            Dodavatele.Objednavka.CreateItem(IDSel, IDSklad, IDSkup, IDSKL, Qty, IDItem, True)
                                        End If
                                    Catch ex As Exception
                                        ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                                    Finally
                                        If cmDetail IsNot Nothing Then

                                            Database.Close(rdDetail, cmDetail)
                                        End If
                                    End Try
                                End If
                            Next

                            ' Same commit, open and reload sequence as in the multi-group
                            ' branches.
                            Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDSklad)
                            If IDSklad > 0 Then Dodavatele.Objednavka.GetInterface.Open(Me.ParentForm, IDSklad)
                            StopAndPreventRefres(True) = False


                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána objednávka.", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If

                ' The list is reloaded only when the dialog returns OK; the form is disposed
                ' either way.
                Case "ObjednatPobocka"

                    Dim frm As New frmOrderFromBranch
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        InitListAsync()
                    End If
                    frm.Dispose()

                ' Marks each selected line as Neobjednavat. The query excludes such lines, so they
                ' disappear on the reload.
                Case "Neobjednavat"
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu neobjednávat označené položky u dodavatele?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Litem As UltraWinListView.UltraListViewItem
                        For Each Litem In lstOrders.SelectedItems
                            Dim ID As Integer = CInt(Val((Litem.Tag & "")))
                            Dodavatele.Objednavka.Neobjednavat(ID) = True
                        Next
                        InitListAsync()
                    End If

                ' WorkStateID 0 shows as 'OK' and lets NewFast include the line when PausedItems
                ' is on.
                Case "StatusOK"
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu povolit označené položky pro objednání?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Litem As UltraWinListView.UltraListViewItem
                        For Each Litem In lstOrders.SelectedItems
                            Dim ID As Integer = CInt(Val((Litem.Tag & "")))
                            Core.NETCore.Objednavky.Odberatele.Objednavka.WorkStateID(ID) = 0
                        Next
                        InitListAsync()
                    End If

                ' Any non-zero WorkStateID shows as 'Paused'; -2 is the value written here.
                ' NewFast skips such lines when PausedItems is on.
                Case "StatusPaused"
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu zakázat označené položky pro objednání?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Litem As UltraWinListView.UltraListViewItem
                        For Each Litem In lstOrders.SelectedItems
                            Dim ID As Integer = CInt(Val((Litem.Tag & "")))
                            Core.NETCore.Objednavky.Odberatele.Objednavka.WorkStateID(ID) = -2
                        Next
                        InitListAsync()
                    End If

                ' A new window is built when none exists yet or the previous one was disposed on
                ' close. Testing for Nothing first keeps IsDisposed from being read on a null
                ' reference. An existing open window is handed to the main form again.
                Case "Max"
                    If FullShowForm Is Nothing Then
                        FullShowForm = New frmOrderRequests
                        FullShowForm.InitListAsync()
                    End If
                    If FullShowForm.IsDisposed Then
                        FullShowForm = New frmOrderRequests
                        FullShowForm.InitListAsync()
                    End If
                    FullShowForm.Text = Translator.LocalizedStringByKey("<LS:516#>")
                    Core.NETCore.UserInterface.MainForm.GetNew.AddForm(FullShowForm)

                ' For each selected line, this gathers the product, its group, its current
                ' supplier, and the customer and recipient of its order. It then shows the product
                ' picker, and the replacement dialog when the picker returns an ID above 0. The
                ' list reloads only if at least one dialog returned OK; otherwise the Finally just
                ' releases the block.
                Case "ZmenitDodavatele"

                    StopAndPreventRefres(False) = True
                    Dim IDItem As Integer
                    Dim IDProduct As Integer
                    Dim IDGroup As Integer
                    Dim IDCustomer As Integer
                    Dim IDPart As Integer
                    Dim IDTmpSupp As Integer
                    Dim AnyChange As Boolean = False
                    Dim Litem As UltraWinListView.UltraListViewItem
                    For Each Litem In lstOrders.SelectedItems
                        IDItem = CInt(Val((Litem.Tag & "")))
                        If IDItem > 0 Then

                            IDProduct = Odberatele.Polozka.IDProdukt(IDItem)
                            IDGroup = Produkty.Produkt.IDSkupina(IDProduct)
                            IDTmpSupp = Produkty.Produkt.IDDodavatel(IDProduct)
                            IDCustomer = Odberatele.Objednavka.IDKontakt(Odberatele.Polozka.IDObjednavka(IDItem))
                            IDPart = Odberatele.Objednavka.IDPrijemce(Odberatele.Polozka.IDObjednavka(IDItem))

                            Dim IDSelSupp As Integer = Core.NETCore.Produkty.UI.List_Produkty(IDGroup, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True, IDProduct, IDTmpSupp, False, True, True)
                            If IDSelSupp > 0 Then
                                Dim Form As New frmZamenaPolozky(IDItem, IDCustomer, IDPart, IDSelSupp)
                                If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    AnyChange = True
                                End If

                                If Form IsNot Nothing Then
                                    Form.Dispose()
                                    Form = Nothing
                                End If
                            End If

                        End If
                    Next


                    If AnyChange Then
                        StopAndPreventRefres(True) = False
                    End If

            End Select

        Catch ex As Exception
            ' Errors of every tool are reported here.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            StopAndPreventRefres(False) = False
        End Try
    End Sub

    Private Sub MezipobockovaObjednavka(ByVal ID As Integer)

    End Sub

    ''' <summary>
    ''' True sets RefreshStopped and disables the list; the InitList argument is ignored. False
    ''' clears the flag before the optional reload, because InitListAsync does nothing while the
    ''' flag is set, and then re-enables the list.
    ''' </summary>
    Private WriteOnly Property StopAndPreventRefres(ByVal InitList As Boolean) As Boolean
        Set(ByVal Value As Boolean)
            If Value = False Then
                RefreshStopped = False
                If InitList Then InitListAsync()
                lstOrders.Enabled = True
            ElseIf Value = True Then
                RefreshStopped = True
                lstOrders.Enabled = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared WithEvents only so the window is disposed when it closes, which lets the Max tool
    ''' build a fresh one next time.
    ''' </summary>
    Private WithEvents FullShowForm As frmOrderRequests
    Private Sub FullShowForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles FullShowForm.FormClosed
        FullShowForm.Dispose()
    End Sub


    ''' <summary>
    ''' With no selection, New, NewFast, Open and ZmenitDodavatele are all disabled. With a
    ''' selection, New and Open are enabled, and NewFast and ZmenitDodavatele only when every
    ''' selected line has the same supplier.
    ''' </summary>
    Private Sub SetTlacitka()
        If lstOrders.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools("New").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("NewFast").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Open").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ZmenitDodavatele").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("New").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("ZmenitDodavatele").SharedProps.Enabled = False
            If TestOneGroup() Then
                UltraToolbarsManager1.Tools("NewFast").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ZmenitDodavatele").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("NewFast").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ZmenitDodavatele").SharedProps.Enabled = False
            End If
            UltraToolbarsManager1.Tools("Open").SharedProps.Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' Does the same as the Open tool: opens the customer order of the first selected line.
    ''' </summary>
    Private Sub lstOrders_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstOrders.ItemDoubleClick
        If lstOrders.SelectedItems.Count > 0 Then
            Odberatele.Objednavka.GetInterface.Open(Val((lstOrders.SelectedItems(0).SubItems(0).Tag & "")))
        End If
    End Sub

    Private Sub lstOrders_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstOrders.ItemSelectionChanged
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' -1 marks "no supplier seen yet", which works because group tags are always positive supplier
    ''' IDs. Example: tags 12, 12, 7 return False at the third item. An empty selection returns
    ''' True.
    ''' </summary>
    Private Function TestOneGroup() As Boolean
        Dim F1 As Integer = 0
        Dim Value As Integer = -1
        For F1 = 0 To lstOrders.SelectedItems.Count - 1
            If Value <> -1 And Value <> Val(lstOrders.SelectedItems(F1).Group.Tag) Then
                Return False
            End If
            If Value = -1 Then Value = Val(lstOrders.SelectedItems(F1).Group.Tag)
        Next
        Return True
    End Function


    ''' <summary>
    ''' Collection keys deduplicate the values, and insertion order is kept, so per-group orders are
    ''' created in the order their groups first appear in the selection.
    ''' </summary>
    Private Function GetGroupList() As Collection
        Dim CollGroup As New Collection
        Dim Value As String = ""
        For F1 As Integer = 0 To lstOrders.SelectedItems.Count - 1
            If lstOrders.SelectedItems(F1).SubItems("skupina").Value.ToString.Trim.Length = 0 Then
                Value = "__NG"
            Else
                Value = lstOrders.SelectedItems(F1).SubItems("skupina").Value.ToString.Trim
            End If
            If Not CollGroup.Contains(Value) Then CollGroup.Add(Value, Value)
        Next
        Return CollGroup

    End Function


#Region " Init "

    ''' <summary>
    ''' InitializeComponent creates the toolbar tools and list columns that the code looks up by
    ''' key.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")> _
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' While AutoRefresh is checked, the manual Aktualizovat button is disabled; unchecking it
    ''' re-enables the button.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        If e.Tool.Key = "AutoRefresh" Then
            Dim sss As Infragistics.Win.UltraWinToolbars.StateButtonTool = DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If sss.Checked = True Then
                UltraToolbarsManager1.Tools("Aktualizovat").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Aktualizovat").SharedProps.Enabled = True
            End If
        End If
    End Sub

    Private Sub lstOrders_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstOrders.ItemActivated

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
