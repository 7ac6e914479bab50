''' <summary>
''' Shows a ranked list of replacement products for one product group, with stock levels and
''' customer prices, inside a grid. Nacist stores the group, partner and recipient IDs and the
''' layout settings, shows a progress panel and starts a background worker. The worker finds the
''' replacement group IDs, picks a prioritized product for each, prices them and queries stock into
''' a fresh DataTable. When the worker completes, prices are written into that table before it is
''' bound to the grid, and the grid's layout events then format the columns and apply the settings'
''' column visibility. The shared fields carry state between these steps, so Nacist must run before
''' any other member has data to work on.
''' </summary>
Public Class ctlReplacing

    ''' <summary>
    ''' Group, partner and recipient IDs captured by Nacist for the worker; they stay -1 until the
    ''' first load.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDPartner As Integer = -1
    Private iIDPrijemce As Integer = -1

    ''' <summary>
    ''' Set only by Nacist, then read both by UpdateLayout and by the SQL built in BG_DoWork, so
    ''' calling UpdateLayout before Nacist fails inside its own error handler.
    ''' </summary>
    Dim LayoutConfig As Core.Settings.User.ConatactCenter.SupplierDialogLayoutConfiguration

    ''' <summary>
    ''' Shows or hides the price, margin and supplier-stock columns from LayoutConfig; it runs at
    ''' the end of Grd_InitializeLayout and can be called again after the settings change.
    ''' </summary>
    Public Sub UpdateLayout()
        Try


            ' The columns are left as they are while a load is running, because the grid's rows
            ' and columns are replaced when the worker finishes.
            If BG.IsBusy = False Then

                With Me.Grd.DisplayLayout.Bands(0)
                    ' IIf(flag, False, True) is just Not flag, so each column is shown only when
                    ' its setting is True.
                    .Columns("RefCena").Hidden = IIf(LayoutConfig.ReplacingBuyPrice, False, True)
                    .Columns("Cena").Hidden = IIf(LayoutConfig.ReplacingEndPrice, False, True)
                    .Columns("CenaZak").Hidden = IIf(LayoutConfig.ReplacingCustomerPrice, False, True)
                    .Columns("CenaDPH").Hidden = IIf(LayoutConfig.ReplacingEndPriceIncVAT, False, True)
                    .Columns("CenaZakDPH").Hidden = IIf(LayoutConfig.ReplacingCustomerPriceIncVAT, False, True)
                    .Columns("MarzeMOC").Hidden = IIf(LayoutConfig.ReplacingEndPriceProfitPercent, False, True)
                    .Columns("MarzePC").Hidden = IIf(LayoutConfig.ReplacingCustomerPriceProfitPercent, False, True)
                    ' This column uses the same flag that, in the query, removes
                    ' preferred-supplier stock from SklademDodavatele, so both columns change
                    ' together.
                    .Columns("SklademDodavateleSpec").Hidden = IIf(LayoutConfig.BaseQtyAvailableSupplierConnected, False, True)
                    .Columns("SklademDodavatele").Hidden = IIf(LayoutConfig.ReplacingQtyAvailableSupplier, False, True)
                    .Columns("SklademOstatni").Hidden = IIf(LayoutConfig.BaseQtyAvailableBranch, False, True)
                End With


            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub
    ''' <summary>
    ''' Starts an asynchronous reload; it returns at once, and the grid is rebound in
    ''' BG_RunWorkerCompleted.
    ''' </summary>
    Public Sub Nacist(ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal c As Core.Settings.User.ConatactCenter.SupplierDialogLayoutConfiguration)

        ' Stored before the worker starts because BG_DoWork reads ReplacingLevels and
        ' BaseQtyAvailableSupplierConnected from it.
        LayoutConfig = c

        Me.iIDSkupina = IDSkupina
        Me.iIDPartner = IDPartner
        Me.iIDPrijemce = IDPrijemce
        Me.pnProgress.Visible = True
        Me.PG1.Value = 0

        ' Assigning a new worker to the WithEvents field moves the Handles BG handlers to it and
        ' detaches them from the previous instance.
        Me.BG = New System.ComponentModel.BackgroundWorker

        ' The progress panel fills and covers the control until BG_RunWorkerCompleted hides it.
        Me.pnProgress.Dock = DockStyle.Fill
        Me.pnProgress.BringToFront()

        Me.BG.WorkerSupportsCancellation = True
        Me.BG.WorkerReportsProgress = True
        Me.BG.RunWorkerAsync()
    End Sub


    ''' <summary>
    ''' Declared WithEvents so that the DoWork, ProgressChanged and RunWorkerCompleted handlers
    ''' follow whichever instance Nacist created last.
    ''' </summary>
    Private WithEvents BG As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Results of the last load, written on the worker thread and read on the UI thread in
    ''' BG_RunWorkerCompleted; CancelLoad empties them.
    ''' </summary>
    Dim iReplacingList As New List(Of Integer)
    Dim iPriceList As InterfaceDefinition.RALMETEC.CatalogItemPriceResult
    Dim iProductList As Core.NETCore.Produkty.Produkt.PriorizedProducts
    Dim iData As New DataTable
    ''' <summary>
    ''' Worker thread captured at the start of BG_DoWork so that CancelLoad can abort it; it is
    ''' Nothing whenever no DoWork is running.
    ''' </summary>
    Dim iThread As System.Threading.Thread
    ''' <summary>
    ''' Stops a running load and empties every result collection; it is safe to call when nothing is
    ''' loading, because the abort branch needs iThread.
    ''' </summary>
    Public Sub CancelLoad()
        If Not iThread Is Nothing Then
            BG.CancelAsync()
            ' The abort reaches BG_DoWork's Catch while CancellationPending is True, so no message
            ' box is shown and its Finally still runs.
            iThread.Abort()
            iData.Clear()
        End If

        ' Runs whether or not a load was active, so the control is always left with no data.
        iReplacingList.Clear()
        If iPriceList IsNot Nothing Then iPriceList.Clear()
        If iProductList IsNot Nothing Then iProductList.Clear()
        iData.Clear()
    End Sub

    Private Sub BG_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        ' Errors inside the worker are only shown, not logged, until the Finally block switches
        ' the mode back to ShowMsgOnLog.
        Core.NETCore.UI.ErrorHandler.HandelrMode = Core.NETCore.UI.ErrorHandler.ErrHandlerMode.ShowMsgOnly
        Dim Adapter As New SqlClient.SqlDataAdapter
        Try



            ' Recorded first so that a cancel arriving during any later step can abort this
            ' thread.
            iThread = System.Threading.Thread.CurrentThread
            BG.ReportProgress(25, "Vyhledání náhrad")
            ' Replacement group IDs are searched to the depth set by LayoutConfig.ReplacingLevels;
            ' the same list later fills the SQL IN clause.
            Me.iReplacingList = Core.NETCore.Produkty.Zameny.LoadReplacing(Me.iIDSkupina, LayoutConfig.ReplacingLevels, False)
            ' The copy is passed on, so the prioritized-product lookup does not receive the field
            ' list itself.
            Dim p As New List(Of Integer)
            For Each pid As Integer In Me.iReplacingList
                p.Add(pid)
            Next

            BG.ReportProgress(50, "Vyhledání priorizovaného dodavatele")
            ' Chooses one product per group for the session's current warehouse (IDSklad);
            ' BG_RunWorkerCompleted looks it up again with ItemByIDSkupina.
            Me.iProductList = Core.NETCore.Produkty.Produkt.GetPriorizedProducts2(p, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

            BG.ReportProgress(75, "Výpočet cen")
            ' Customer prices for the partner and recipient are computed for every prioritized
            ' product, before any row exists, and are matched to rows by product ID later.
            Me.iPriceList = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Me.iIDPartner, Me.iIDPrijemce, Me.iProductList.ToCollection, False)


            ' The list starts with -1 so the IN clause is never empty; for replacements 12 and 15
            ' it becomes "-1, 12, 15", and with none it is just "-1".
            Dim ReplacingIDList As String = "-1"
            For Each pid As Integer In Me.iReplacingList
                ReplacingIDList += ", " & pid
            Next

            ' Skladem and SklademOstatni sum FIFO minus reserved quantity for the current
            ' warehouse and for all other warehouses. Sort1 to Sort4 are 0 when a quantity is
            ' above zero, so rows with local stock come first, then other warehouses, preferred
            ' suppliers and all suppliers, with higher Priorita first within each. Priorita comes
            ' from the assortment, else the subgroup, else the group. Prices are 0.00
            ' placeholders. With the connected flag, a supplier total of 10 with 4 at preferred
            ' suppliers shows 6.
            Dim qry As String = "" & _
                                "SELECT		* " & _
                                "FROM " & _
                                    "(SELECT		Skupiny.ID, " & _
                                    "			-1 as IDPRodukt, " & _
                                    "			CASE WHEN isnull(SKLAD_Karty.Skladem,0.00) > 0 THEN 0 ELSE 1 END as Sort1, " & _
                                    "			CASE WHEN isnull(SKLAD_Karty_Ostatni.Skladem,0.00) > 0 THEN 0 ELSE 1 END as Sort2, " & _
                                    "			CASE WHEN isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.Skladem,0.00) > 0 THEN 0 ELSE 1 END Sort3, " & _
                                    "			CASE WHEN isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.Skladem,0.00) > 0 THEN 0 ELSE 1 END as Sort4, " & _
                                    "			CASE WHEN isnull(Sortimenty.Priority,0) <> 0 THEN isnull(Sortimenty.Priority,0) ELSE CASE WHEN isnull(PPodskupiny.Priority,0) <> 0 THEN isnull(PPodskupiny.Priority,0) ELSE isnull(PSkupiny.Priority,0) END END as Priorita,   " & _
                                    "			Skupiny.Kod_Zbozi, " & _
                                    "			Skupiny.TecDoc_BrandName as Vyrobce, " & _
                                    "			isnull(SKLAD_Karty.Skladem,0.00) as Skladem, " & _
                                    "			isnull(SKLAD_Karty_Ostatni.Skladem,0.00) as SklademOstatni, " & _
                                    "			isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.Skladem,0.00) as SklademDodavateleSpec, " & _
                                    "           isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.Skladem,0.0) " & IIf(LayoutConfig.BaseQtyAvailableSupplierConnected, " - isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.Skladem,0.0) ", "") & " as SklademDodavatele, " & _
                                    "           isnull(Skupiny.Cena_Nakupni,0.0) as RefCena, " & _
                                    "			0.00 as Cena, " & _
                                    "			0.00 as CenaZak, " & _
                                    "			0.00 as CenaDPH, " & _
                                    "			0.00 as CenaZakDPH, " & _
                                    "			0.00 as MarzeMOC, " & _
                                    "			0.00 as MarzePC " & _
                                    "FROM		SKLAD_Produkty Skupiny with (nolock) " & _
                                    "           LEFT JOIN " & _
                                    "           (SELECT SKLAD_Produkty.ID_Parent,  sum(isnull(MJ_FIFO,0.00) - isnull(MJ_Rezervace,0.00)) as Skladem FROM Sklad_Karty with (nolock) LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt  WHERE ID_Sklad = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY SKLAD_Produkty.ID_Parent) SKLAD_Karty " & _
                                    "           ON Skupiny.ID = SKLAD_Karty.ID_Parent " & _
                                    "           LEFT JOIN " & _
                                    "           (SELECT SKLAD_Produkty.ID_Parent,  sum(isnull(MJ_FIFO,0.00) - isnull(MJ_Rezervace,0.00)) as Skladem FROM Sklad_Karty with (nolock) LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt  WHERE ID_Sklad != " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY SKLAD_Produkty.ID_Parent) SKLAD_Karty_Ostatni " & _
                                    "           ON Skupiny.ID = SKLAD_Karty_Ostatni.ID_Parent " & _
                                    "				" & _
                                    "           LEFT JOIN " & _
                                    "           (SELECT Sum(isnull(MJ_Skladem,0.00)) as Skladem, ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) SYSTEM_Kontakty_Dodavatele_StavSkladu " & _
                                    "			ON SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Skupina=Skupiny.ID " & _
                                    "				" & _
                                    "           LEFT JOIN " & _
                                    "           (SELECT Sum(isnull(Stavy.MJ_Skladem,0.00)) as Skladem, Stavy.ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu Stavy with (nolock) LEFT JOIN SYSTEM_Kontakty Partneri with (nolock) ON Partneri.ID=Stavy.ID_Partner  WHERE Partneri.JeDodavatel_Preferovany=1  GROUP BY Stavy.ID_Skupina) SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec " & _
                                    "			  ON SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.ID_Skupina=Skupiny.ID " & _
                                    "				" & _
                                    "           LEFT JOIN " & _
                                    "           SKLAD_CIS_ProduktoveSkupiny PSkupiny ON PSkupiny.ID = Skupiny.ID_Skupina " & _
                                    "           LEFT JOIN " & _
                                    "           SKLAD_CIS_ProduktoveSkupiny PPodskupiny ON PPodskupiny.ID = Skupiny.ID_Podskupina " & _
                                    "           LEFT JOIN " & _
                                    "           SKLAD_CIS_Sortimenty Sortimenty ON Sortimenty.ID = Skupiny.ID_Sortiment " & _
                                    "WHERE		Skupiny.ID in (" & ReplacingIDList & ") " & _
                                    "			) DTBL order by Sort1, Sort2, Sort3, Sort4, Priorita Desc "

            ' Each load fills a new table so that repeated loads do not append rows to earlier
            ' results, and the table bound to the grid is not changed from this thread.
            Me.iData = New DataTable
            ' This label and the 100 report from Finally are the last progress steps, after 25, 50
            ' and 75 above.
            BG.ReportProgress(90, "Zobrazení dat")

            ' With this setting the filled rows stay in the Added state instead of being accepted
            ' as Unchanged.
            Adapter.AcceptChangesDuringFill = False
            Adapter.SelectCommand = New SqlClient.SqlCommand(qry, Core.NETCore.Database.Connection)
            Adapter.SelectCommand.CommandTimeout = 30
            ' Column order in the table follows the SELECT list (ID, IDPRodukt, Sort1 to Sort4
            ' first), which Grd_InitializeLayout relies on when it hides columns by index.
            Adapter.Fill(Me.iData)

            Core.NETCore.Database.Close(Adapter)

        Catch ex As System.Exception
            ' A failure caused by CancelLoad is silent; any other error is shown to the user as
            ' its full exception text.
            If BG.CancellationPending = False Then
                Ixleza.Controls.UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            End If
        Finally
            ' Runs after success, failure and abort alike, so the error mode, iThread and the
            ' adapter's connection are always reset.
            Core.NETCore.UI.ErrorHandler.HandelrMode = Core.NETCore.UI.ErrorHandler.ErrHandlerMode.ShowMsgOnLog
            iThread = Nothing
            Core.NETCore.Database.Close(Adapter)
            Try
                ' Any error from this final progress report is ignored so that it cannot escape
                ' the Finally block.
                BG.ReportProgress(100, "Hotovo")
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread; UserState always holds the step label passed to ReportProgress in
    ''' BG_DoWork.
    ''' </summary>
    Private Sub BG_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BG.ProgressChanged
        Me.PG1.Value = e.ProgressPercentage
        Me.ILabel1.Text = e.UserState.ToString()
    End Sub

    ''' <summary>
    ''' Completes a load on the UI thread: it writes prices into the rows, binds the table and hides
    ''' the progress panel. Any exception is swallowed, so a failure leaves the panel showing.
    ''' </summary>
    Private Sub BG_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        Try


            ' Rows are priced and bound only when no cancellation is pending.
            If BG.CancellationPending = False Then
                Dim ProductID As Integer
                Dim GrooupID As Integer

                For Each r As DataRow In Me.iData.Rows
                    GrooupID = CInt(r.Item("ID"))
                    ' Each row's group ID is mapped to the product chosen for that group in
                    ' BG_DoWork; price data is keyed by this product ID, not by the group.
                    ProductID = Me.iProductList.ItemByIDSkupina(GrooupID).IDProdukt
                    ' Rows without a positive product ID keep IDPRodukt -1 and the 0.00 prices
                    ' from the query.
                    If ProductID > 0 Then
                        Dim pr As InterfaceDefinition.RALMETEC.CatalogItemPrice = Me.iPriceList.ItemByIDProdukt(ProductID)
                        r.Item("IDPRodukt") = ProductID
                        r.Item("Cena") = pr.CenaPultovaCizi
                        r.Item("CenaZak") = pr.CenaProdejniCizi
                        r.Item("CenaDPH") = pr.CenaPultovaCizi_SDPH
                        r.Item("CenaZakDPH") = pr.CenaProdejniCizi_SDPH
                        If pr.RefferencePrice1 > 0 Then
                            ' The margin is percent over RefferencePrice1, taken from CenaPultova
                            ' and CenaProdejni rather than the displayed Cizi prices: with a
                            ' reference of 80 and a price of 100, (100/80)*(100-80) gives 25.
                            r.Item("MarzeMOC") = (100 / pr.RefferencePrice1) * (pr.CenaPultova - pr.RefferencePrice1)
                            r.Item("MarzePC") = (100 / pr.RefferencePrice1) * (pr.CenaProdejni - pr.RefferencePrice1)
                        Else
                            ' A zero or negative reference price would divide by zero or give a
                            ' meaningless margin, so the cells are left empty.
                            r.Item("MarzeMOC") = DBNull.Value
                            r.Item("MarzePC") = DBNull.Value
                        End If

                        pr = Nothing
                    End If

                Next

                ' Binding the table raises Grd_InitializeLayout and InitializeRow, which format
                ' the columns and add stock icons.
                Me.Grd.DataSource = Me.iData
                Me.Grd.ActiveRowScrollRegion.ScrollPosition = 0
                Me.pnProgress.Visible = False
                Me.iThread = Nothing

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed captions, formats and widths for the query's columns; it runs when a table is
    ''' bound, and UpdateLayout at the end then applies the per-user visibility.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

        e.Layout.Override.SelectedRowAppearance.AlphaLevel = 150

        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        With e.Layout.Bands(0)

            ' Indexes 0 to 5 are ID, IDPRodukt and Sort1 to Sort4 in the query's SELECT order, so
            ' reordering those columns changes what is hidden here.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True

            'Priorita
            With .Columns("Priorita")
                ' Priorita is a narrow, fixed, dark badge column with no caption.
                .Width = 22
                .LockedWidth = True
                .MaxWidth = 22
                .MinWidth = 22
                .CellAppearance.BackColor = Color.DimGray
                .CellAppearance.ForeColor = Color.White
                .CellAppearance.BorderColor = Color.DimGray
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = ""
            End With

            'Kod_Zbozi
            With .Columns("Kod_Zbozi")
                .Header.Caption = "Katalog." & vbNewLine & "číslo"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            'Vyrobce
            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
            End With

            'Skladem
            With .Columns("Skladem")
                .Header.Caption = "MJ"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.0"
            End With
            'SklademOstatni
            With .Columns("SklademOstatni")
                .Header.Caption = "MJ" & vbNewLine & "ost."
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.0"
            End With

            'SklademDodavateleSpec
            With .Columns("SklademDodavateleSpec")
                .Header.Caption = "MJ" & vbNewLine & "DS"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.0"
            End With

            'SklademDodavatele
            With .Columns("SklademDodavatele")
                .Header.Caption = "MJ" & vbNewLine & "dod."
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.0"
            End With

            'RefCena
            With .Columns("RefCena")
                .Header.Caption = "NC"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With

            'Cena
            With .Columns("Cena")
                .Header.Caption = "MOC"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With

            'CenaZak
            With .Columns("CenaZak")
                .Header.Caption = "PC"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With

            'CenaDPH
            With .Columns("CenaDPH")
                .Header.Caption = "MOC" & vbNewLine & "s DPH"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With

            'CenaZakDPH
            With .Columns("CenaZakDPH")
                .Header.Caption = "PC" & vbNewLine & "s DPH"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With

            'MarzeMOC
            With .Columns("MarzeMOC")
                .Header.Caption = "Marže %" & vbNewLine & "k MOC"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
            End With

            'MarzePC
            With .Columns("MarzePC")
                .Header.Caption = "Marže %" & vbNewLine & "k PC"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
            End With

            'Skladem
            With .Columns("Skladem")
                ' The stock, price and margin columns get fixed widths so that
                ' AutoFitStyle.ResizeAllColumns stretches only the remaining columns.
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            'SklademOstatni
            With .Columns("SklademOstatni")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            'SklademDodavatele
            With .Columns("SklademDodavatele")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            'SklademDodavateleSpec
            With .Columns("SklademDodavateleSpec")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            'RefCena
            With .Columns("RefCena")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With

            'Cena
            With .Columns("Cena")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With

            'CenaZak
            With .Columns("CenaZak")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With

            'CenaDPH
            With .Columns("CenaDPH")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With

            'CenaZakDPH
            With .Columns("CenaZakDPH")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With

            'MarzeMOC
            With .Columns("MarzeMOC")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            'MarzePC
            With .Columns("MarzePC")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

        End With
        ' Called last so the settings-driven Hidden values are not overwritten by the formatting
        ' above.
        UpdateLayout()
    End Sub

    ''' <summary>
    ''' Marks each stock cell with an on-stock or off-stock icon; values above zero are also shown
    ''' in bold.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        ' The two named appearances are created once on the first row and reused by every later
        ' row and load.
        If Grd.DisplayLayout.Appearances.Exists("OnStockAP") = False Then
            Dim ap As New Infragistics.Win.Appearance("OnStockAP")
            ap.Image = My.Resources._manager_stock_on_16
            ap.ImageHAlign = Infragistics.Win.HAlign.Right
            ap.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        If Grd.DisplayLayout.Appearances.Exists("OffStockAP") = False Then
            Dim ap As New Infragistics.Win.Appearance("OffStockAP")
            ap.Image = My.Resources._manager_stock_off_16
            ap.ImageHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        'Skladem
        If Not IsDBNull(e.Row.Cells("Skladem").Value) Then
            ' A quantity of exactly zero gets the off-stock icon, just like a negative net
            ' quantity.
            If e.Row.Cells("Skladem").Value > 0 Then
                e.Row.Cells("Skladem").Appearance = Grd.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("Skladem").Appearance = Grd.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            ' Only the icon is cleared here; any other appearance the cell already has is kept.
            e.Row.Cells("Skladem").Appearance.Image = Nothing
        End If

        'SklademOstatni
        If Not IsDBNull(e.Row.Cells("SklademOstatni").Value) Then
            If e.Row.Cells("SklademOstatni").Value > 0 Then
                e.Row.Cells("SklademOstatni").Appearance = Grd.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("SklademOstatni").Appearance = Grd.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            e.Row.Cells("SklademOstatni").Appearance.Image = Nothing
        End If

        'SklademDodavatele
        If Not IsDBNull(e.Row.Cells("SklademDodavatele").Value) Then
            If e.Row.Cells("SklademDodavatele").Value > 0 Then
                e.Row.Cells("SklademDodavatele").Appearance = Grd.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("SklademDodavatele").Appearance = Grd.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            e.Row.Cells("SklademDodavatele").Appearance.Image = Nothing
        End If

        'SklademDodavateleSpec
        If Not IsDBNull(e.Row.Cells("SklademDodavateleSpec").Value) Then
            If e.Row.Cells("SklademDodavateleSpec").Value > 0 Then
                e.Row.Cells("SklademDodavateleSpec").Appearance = Grd.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("SklademDodavateleSpec").Appearance = Grd.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            e.Row.Cells("SklademDodavateleSpec").Appearance.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Raised with the grid's selected ID when the user edits a row, leaving the selection to the
    ''' hosting form.
    ''' </summary>
    Public Event OnSelectItem(ByVal ID As Integer)

    ''' <summary>
    ''' Passes Grd.SelectedID through unchanged; what that ID refers to is decided by the grid.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        RaiseEvent OnSelectItem(Me.Grd.SelectedID)
    End Sub

    ''' <summary>
    ''' Stops the running load through CancelLoad, which also empties the shown data.
    ''' </summary>
    Private Sub IButton1_Click(sender As Object, e As EventArgs)
        Me.CancelLoad()
    End Sub
End Class
