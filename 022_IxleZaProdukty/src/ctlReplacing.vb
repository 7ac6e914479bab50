' Shows, for one product group, the groups that can replace it, walking the replacement pairs
' outward level by level and listing every supplier product of each group found, with its stock
' and prices. The public initreplacing stores the group, partner and recipient, then starts a
' background LocalProcess. Its DoWork runs LoadReplacing to collect the pair graph and then
' fetches supplier details in one batch; JustDoWorkCompleted rebuilds the grouped list view when
' the work finishes. The price checkboxes drive column visibility through Set_Tlacitka and are
' persisted through SaveSetting, and both are gated by iLoaded. Toolbar tools, double-click, Enter
' and the basket button either edit replacement records or raise ToBasket, and every change
' reloads through the private initreplacing.
Imports Skupina = Core.NETCore.Produkty.Skupina
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Ixleza.Controls.UI
Imports Core.Setting.UserInterface
Imports Core.NETCore.UserInterface
Imports System.ComponentModel
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UI
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty
Imports Core.NETCore.Warehouse.SkladoveKarty
Imports Core.NETCore.Objednavky.Dodavatele
Imports Core.Shared.WorldRegions
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls


''' <summary>
''' User control whose fields hold the context of the last load: the starting group, the partner and
''' recipient used for prices and stock, and the flags that decide when settings are applied and
''' saved.
''' </summary>
Public Class ctlReplacing
    ''' <summary>
    ''' Group whose replacements are shown, -1 until initreplacing or the IDSkupina property sets
    ''' it. LoadReplacing, ToDirect, Add, Edit and Delete all use it as the starting group.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDPartner As Integer = -1
    Private iIDPrijemce As Integer = -1
    ''' <summary>
    ''' Stored by initreplacing, but the background load reads the depth from nmLevels.Value.
    ''' initreplacing sets that editor to the same number, and the plus/minus buttons change it
    ''' afterwards.
    ''' </summary>
    Private iSublevels As Integer = 1
    ''' <summary>
    ''' Backs IsInitialized. While it is False, checkbox changes neither refresh columns nor save
    ''' settings, and Set_Tlacitka skips column visibility.
    ''' </summary>
    Private iLoaded As Boolean = False
    ''' <summary>
    ''' Makes sure the saved price-column setting is applied only on the first initreplacing of this
    ''' control instance, so later reloads keep whatever the user has ticked since.
    ''' </summary>
    Private FirsTimeInit As Boolean = True

    ''' <summary>
    ''' Toggles both the basket button and the Prevzit toolbar tool. Edit reads the same flag to
    ''' decide whether a selection opens the replacement editor (False) or raises ToBasket (True).
    ''' </summary>
    Public Property WievToBasketButtons As Boolean
        Get
            Return btnToBasket.Visible
        End Get
        Set(value As Boolean)
            btnToBasket.Visible = value
            Me.UltraToolbarsManager1.Tools.Item("Prevzit").SharedProps.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' One group found in the replacement graph, keyed in ReplacingList by IDSkupina. Level is -1
    ''' for the starting group, 0 for groups paired with it directly, and n for groups reached
    ''' through n intermediate groups. IDFindedBy is the group whose query found it, or -1 for the
    ''' starting group.
    ''' </summary>
    <Serializable()> _
    Public Class ReplacingItem
        Private iID As Integer = -1
        Private iIDSkupina As Integer = -1
        Private iIDFindedBy As Integer = -1
        Private iLevel As Integer = 0
        Private iNumber As String = ""
        Private iBrandName As String = ""
        Private iName As String = ""
        Private iOnStock_CurrentStock As Double = 0
        Private iOnStock_OtherStocks As Double = 0 '* z ostatch sklad
        Private iOnStock_Supplier As Double = 0
        Private iDescription As String = ""
        Private iInfoText As String = ""
        ''' <summary>
        ''' Filled after construction by the background load with this group's supplier products.
        ''' The list view is built from these details rather than from the OnStock fields, which
        ''' LoadReplacing always passes as 0.
        ''' </summary>
        Private iSupplierDetails As Produkt.FullListProducts

        Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal IDFindedBy As Integer, ByVal Level As Integer, _
                       ByVal Number As String, ByVal BrandName As String, ByVal Name As String, _
                       ByVal OnStock_CurrentStock As Double, ByVal OnStock_OtherStocks As Double, ByVal OnStock_Supplier As Double, _
                       ByVal Desc As String, ByVal InfoText As String)
            iID = ID
            iIDSkupina = IDSkupina
            iIDFindedBy = IDFindedBy
            iLevel = Level
            iNumber = Number
            iBrandName = BrandName
            iName = Name
            iOnStock_CurrentStock = OnStock_CurrentStock
            iOnStock_OtherStocks = OnStock_OtherStocks
            iOnStock_Supplier = OnStock_Supplier
            iDescription = Desc
            iInfoText = InfoText
        End Sub
        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property IDSkupina As Integer
            Get
                Return iIDSkupina
            End Get
        End Property
        Public ReadOnly Property IDFindedBy As Integer
            Get
                Return iIDFindedBy
            End Get
        End Property
        Public ReadOnly Property Level As Integer
            Get
                Return iLevel
            End Get
        End Property
        Public ReadOnly Property Number As String
            Get
                Return iNumber
            End Get
        End Property
        Public ReadOnly Property BrandName As String
            Get
                Return iBrandName
            End Get
        End Property
        Public ReadOnly Property Name As String
            Get
                Return iName
            End Get
        End Property
        Public ReadOnly Property OnStock_CurrentStock As Double
            Get
                Return iOnStock_CurrentStock
            End Get
        End Property
        Public ReadOnly Property OnStock_OtherStocks As Double
            Get
                Return iOnStock_OtherStocks
            End Get
        End Property
        Public ReadOnly Property OnStock_Supplier As Double
            Get
                Return iOnStock_Supplier
            End Get
        End Property
        Public ReadOnly Property Description As String
            Get
                Return iDescription
            End Get
        End Property
        Public ReadOnly Property InfoText As String
            Get
                Return iInfoText
            End Get
        End Property
        Public Property SupplierDetails As Produkt.FullListProducts
            Get
                Return iSupplierDetails
            End Get
            Set(value As Produkt.FullListProducts)
                iSupplierDetails = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Ordered set of ReplacingItem keyed by group ID, with 1-based indexes as in the VB Collection
    ''' beneath it. IDSkupina records the starting group and is copied into every list that
    ''' ListByLevel produces.
    ''' </summary>
    <Serializable()> _
    Public Class ReplacingList
        ''' <summary>
        ''' Key is the item's IDSkupina converted to a string, which is what makes Add ignore a
        ''' second item for the same group.
        ''' </summary>
        Private iList As New Collection
        Private iIDSkupina As Integer = -1


        Public Sub New(ByVal IDSkupina As Integer)
            iIDSkupina = IDSkupina
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return iList.Count
            End Get
        End Property
        ''' <summary>
        ''' Index is 1-based, as in the underlying Collection; an index outside 1..Count throws.
        ''' </summary>
        Public ReadOnly Property Item(ByVal Index As Integer) As ReplacingItem
            Get
                Return iList.Item(Index)
            End Get
        End Property
        ''' <summary>
        ''' A second item for a group already in the list is silently ignored, so the first one
        ''' wins. Because LoadReplacing adds levels in increasing order, each group keeps the lowest
        ''' level and the finder from the point where it was first reached.
        ''' </summary>
        Public Sub Add(ByVal Item As ReplacingItem)
            If iList.Contains(Item.IDSkupina) = False Then
                iList.Add(Item, Item.IDSkupina)
            End If
        End Sub
        ''' <summary>
        ''' Builds a new list holding only the items at exactly this level, in insertion order.
        ''' LoadReplacing uses it to pick the groups whose pairs the next level must query; a level
        ''' with no items yields an empty list.
        ''' </summary>
        Public ReadOnly Property ListByLevel(ByVal Level As Integer) As ReplacingList
            Get
                Dim myReturnList As New ReplacingList(iIDSkupina)
                For Each ItemActual As ReplacingItem In iList
                    If ItemActual.Level = Level Then
                        myReturnList.Add(ItemActual)
                    End If
                Next
                Return myReturnList
            End Get
        End Property

        ''' <summary>
        ''' Highest Level among the items, starting from 0. An empty list, or one holding only the
        ''' starting group (level -1), therefore returns 0. Example: items at levels -1, 0, 0 and 2
        ''' give 2.
        ''' </summary>
        Public ReadOnly Property LevelsCount As Integer
            Get
                Dim iRet As Integer = 0
                For Each ItemActual As ReplacingItem In iList

                    If ItemActual.Level > iRet Then
                        iRet = ItemActual.Level
                    End If
                Next
                Return iRet
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Raised by Edit with the selected row's group ID when the basket buttons are visible.
    ''' </summary>
    Public Event ToBasket(ByVal IDSkupina As Integer)
    ''' <summary>
    ''' Raised after each completed load with the number of groups found, the starting one included.
    ''' This is not the number of list rows: a group can have several rows (one per supplier
    ''' product) or none (when all its products are archived and out of stock).
    ''' </summary>
    Public Event ItemsChanged(ByVal TotalCount As Integer)

    ''' <summary>
    ''' The View* properties mirror the price checkboxes directly. Assigning one fires that
    ''' checkbox's CheckedChanged handler, which refreshes the columns and saves the setting once
    ''' iLoaded is True.
    ''' </summary>
    Public Property ViewSelPrices As Boolean
        Get
            Return chkProdejniCeny.Checked
        End Get
        Set(value As Boolean)
            chkProdejniCeny.Checked = value
        End Set
    End Property
    Public Property ViewBuyPrices As Boolean
        Get
            Return chkNakupniCeny.Checked
        End Get
        Set(value As Boolean)
            chkNakupniCeny.Checked = value
        End Set
    End Property
    Public Property ViewPrices_Priplatky As Boolean
        Get
            Return chkPriplatky.Checked
        End Get
        Set(value As Boolean)
            chkPriplatky.Checked = value
        End Set
    End Property
    Public Property ViewPrices_Sleva As Boolean
        Get
            Return chkSlevy.Checked
        End Get
        Set(value As Boolean)
            chkSlevy.Checked = value
        End Set
    End Property
    Public Property ViewPrices_BezDPH As Boolean
        Get
            Return chkMOCBezDPH.Checked
        End Get
        Set(value As Boolean)
            chkMOCBezDPH.Checked = value
        End Set
    End Property
    Public Property ViewPrices_VcetneDPH As Boolean
        Get
            Return chkMOCVcetneDPH.Checked
        End Get
        Set(value As Boolean)
            chkMOCVcetneDPH.Checked = value
        End Set
    End Property
    Public Property ViewPrices_BezDPH_PoSleve As Boolean
        Get
            Return chkCenaZakaznikaBezDPH.Checked
        End Get
        Set(value As Boolean)
            chkCenaZakaznikaBezDPH.Checked = value
        End Set
    End Property
    Public Property ViewPrices_VcetneDPH_PoSleve As Boolean
        Get
            Return chkCenaZakaznikaVcetneDPH.Checked
        End Get
        Set(value As Boolean)
            chkCenaZakaznikaVcetneDPH.Checked = value
        End Set
    End Property


    ''' <summary>
    ''' Same flag as iLoaded. initreplacing uses it to skip a reload when the group and partner have
    ''' not changed.
    ''' </summary>
    Public Property IsInitialized As Boolean
        Get
            Return iLoaded
        End Get
        Set(Value As Boolean)
            iLoaded = Value
        End Set
    End Property

    ''' <summary>
    ''' Vrac ID partnera, pro kterho jsou vkreslovny hodnoty
    ''' </summary>
    Public ReadOnly Property IDPartner As Integer
        Get
            Return iIDPartner
        End Get
    End Property
    ''' <summary>
    ''' Vrac ID Pjemce - tzn. ID firmy v ktern je pihlaen udivatel
    ''' </summary>
    Public ReadOnly Property IDPrijemce As Integer
        Get
            Return iIDPrijemce
        End Get
    End Property

    ''' <summary>
    ''' Setting this only stores the value and reloads nothing. Because the public initreplacing
    ''' compares its argument with this field, assigning a group here first makes the skip check
    ''' treat that group as already loaded.
    ''' </summary>
    Public Property IDSkupina As Integer
        Get
            Return iIDSkupina
        End Get
        Set(value As Integer)
            iIDSkupina = value
        End Set
    End Property

    ''' <summary>
    ''' iniciace seznamu nahrad
    ''' </summary>
    ''' <param name="IDPartner"> Parametr urujc partnera relevantnho pro dostupnost - vkreslujc ceny a stav skladu</param>
    Public Sub initreplacing(ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal Sublevels As Integer)
        If IDSkupina = iIDSkupina And iIDPartner = IDPartner Then
            If IsInitialized Then
                Exit Sub
            End If
        End If
        ' Set before any checkbox is touched, so each checkbox assignment below already runs its
        ' CheckedChanged refresh and SaveSetting.
        IsInitialized = True

        iIDPartner = IDPartner
        iIDPrijemce = IDPrijemce
        iIDSkupina = IDSkupina
        iSublevels = Sublevels
        ' The depth reaches the background load through this editor, not through iSublevels.
        nmLevels.Value = Sublevels
        ' The in-stock filter is read from the current user's contact-center setting on every
        ' call, so a change made in the list lasts only until the next initreplacing.
        chkJenSkladem.Checked = Core.Settings.User.ConatactCenter.NahradyJenSkladem(Core.CurrentConnection.mdCurrent.User.ID)
        iIDSkupina = IDSkupina
        ' Saved price-column choices are applied once per instance, and only when the stored
        ' setting is marked Valid, which SaveSetting always sets.
        If FirsTimeInit Then
            With UserSetting.ZobrazeniCenNahrad
                If .Valid Then
                    ViewBuyPrices = .ViewBuyPrices
                    ViewSelPrices = .ViewSelPrices
                    ViewPrices_BezDPH = .ViewPrices_BezDPH
                    ViewPrices_BezDPH_PoSleve = .ViewPrices_BezDPH_PoSleve
                    ViewPrices_Priplatky = .ViewPrices_Priplatky
                    ViewPrices_Sleva = .ViewPrices_Sleva
                    ViewPrices_VcetneDPH = .ViewPrices_VcetneDPH
                    ViewPrices_VcetneDPH_PoSleve = .ViewPrices_VcetneDPH_PoSleve
                End If
            End With
            FirsTimeInit = False
        End If
        ' Runs before the load so the buttons match the rows still on screen; the completion
        ' handler runs it again for the new rows.
        Set_Tlacitka()
        ' The private overload may end without loading, either when the group has no replacements
        ' or when a previous load is still running.
        initreplacing()

        iLoaded = True
    End Sub

    ''' <summary>
    ''' Background worker for one load. Each private initreplacing replaces it with a new instance,
    ''' and WithEvents moves the handlers below to that instance.
    ''' </summary>
    Private WithEvents BGLoader As LocalProcess
    ''' <summary>
    ''' The toolbar and tool panel stay disabled while loading, so no action can start a second load
    ''' or act on rows that are about to be rebuilt.
    ''' </summary>
    Private Sub BGLoader_AsyncOperationBegin() Handles BGLoader.AsyncOperationBegin
        Me.pnTools.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub BGLoader_AsyncOperationEnd() Handles BGLoader.AsyncOperationEnd
        Me.pnTools.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on the worker and reads only fields and nmLevels.Value. Progress 0 and 100 bracket the
    ''' work so that BGLoader_ReportProgress can show and hide the overlay.
    ''' </summary>
    Private Sub BGLoader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader.DoWork
        BGLoader.DoWorkReportProgress(0) '* start precteme

        Dim mylist As ReplacingList = LoadReplacing(iIDSkupina, CInt(nmLevels.Value))
        Dim i As Integer
        Dim myListLevel As Collection
        ' Collects the group IDs of every level, the starting group included, so supplier details
        ' come from a single GetFullListProducts call instead of one call per group.
        myListLevel = New Collection
        For i = 1 To mylist.Count
            myListLevel.Add(mylist.Item(i).IDSkupina, Nothing, Nothing, Nothing)
        Next
        ' When cancellation is flagged the list is still returned, but without SupplierDetails.
        If e.Cancel = False Then
            ' Details are priced and stocked for the session warehouse and for the partner and
            ' recipient passed to initreplacing. Each item then receives its own SubList, looked
            ' up by its group ID.
            Dim mydetailsList As Produkt.FullListProducts = Produkt.GetFullListProducts(myListLevel, _
                                                                                    Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, _
                                                                                    True, _
                                                                                    iIDPartner, _
                                                                                    iIDPrijemce)
            For i = 1 To mylist.Count
                mylist.Item(i).SupplierDetails = mydetailsList.SubList(mylist.Item(i).IDSkupina)
            Next
        End If
        BGLoader.DoWorkReportProgress(100) '*ukoncen
        e.Result = mylist
    End Sub

    ''' <summary>
    ''' Supplier product ID from the first selected row, or -1 when nothing is selected. Placeholder
    ''' rows for groups without any supplier product also carry -1.
    ''' </summary>
    Public ReadOnly Property IDProdukt As Integer
        Get
            If lstReplacing.SelectedItems.Count = 0 Then
                Return -1
            End If
            Return CInt(lstReplacing.SelectedItems(0).SubItems("IDProdukt").Value)
        End Get
    End Property

    ''' <summary>
    ''' The DoEvents calls let the wait cursor paint before the rebuild and the default cursor paint
    ''' afterwards. Because the Try catches everything, the cursor is reset even when the rebuild
    ''' throws.
    ''' </summary>
    Private Sub BGLoader_JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean) Handles BGLoader.JustDoWorkCompleted
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try
            If Canceled = False Then
                Dim i As Integer
                Dim myList As ReplacingList = Result
                ' Groups are recreated on every load because how many there are depends on the
                ' deepest level found.
                lstReplacing.Groups.Clear()
                lstReplacing.Items.Clear()
                lstReplacing.BeginUpdate()
                lstReplacing.Groups.Add("LEVEL_-1", "Původní položka")
                ' Creates one group per level from 0 to LevelsCount. Indirect levels are labelled
                ' with 100 minus ten per level, so level 2 shows 80%.
                For i = 0 To myList.LevelsCount
                    lstReplacing.Groups.Add("LEVEL_" & i, IIf(i = 0, "Přímé náhrady", "Ostatní náhrady (" & 100 - i * 10 & "%)"))
                Next
                For i = 1 To myList.Count
                    With myList.Item(i)
                        ' A group with supplier products gets one row per product; a group with
                        ' none gets a single placeholder row in the Else branch.
                        If .SupplierDetails.Count > 0 Then
                            For j As Integer = 1 To .SupplierDetails.Count
                                If .SupplierDetails.Item(j).Archived Then
                                    ' An archived product is listed only while some stock remains
                                    ' in this warehouse, in other warehouses or at the supplier;
                                    ' otherwise it is skipped.
                                    If .SupplierDetails.Item(j).StavSkladu.MJSkladem <= 0 And .SupplierDetails.Item(j).StavSkladuOtherStocks.MJSkladem <= 0 And .SupplierDetails.Item(j).StavSkladuSupplier <= 0 Then
                                        Continue For
                                    End If
                                End If
                                Dim mylistitem As New UltraListViewItem
                                Me.lstReplacing.Items.Add(mylistitem)
                                mylistitem.Value = .Number
                                ' The Tag carries the product details that ShowByOnStockState and
                                ' ShowOnlineStates read. Placeholder rows get no Tag.
                                mylistitem.Tag = .SupplierDetails.Item(j)

                                ' ID is the replacement pair record that Edit and Delete work on.
                                ' IDSkupina is the group used by the group card, the basket and
                                ' ToDirect.
                                mylistitem.SubItems("ID").Value = .ID
                                mylistitem.SubItems("IDSkupina").Value = .IDSkupina
                                mylistitem.SubItems("IDProdukt").Value = .SupplierDetails.Item(j).IDProdukt


                                mylistitem.SubItems("Brand").Value = .BrandName
                                mylistitem.SubItems("Dodavatel").Value = .SupplierDetails.Item(j).ZkratkaDodavateleSystem
                                mylistitem.SubItems("Level").Value = .Level
                                ' The pair note and the group description are joined with " | "
                                ' only when both are present; otherwise whichever one is not empty
                                ' is shown, or nothing. Crimson marks rows whose group has a
                                ' description.
                                mylistitem.SubItems("Desc").Value = IIf(.Description.Length > 0 And .InfoText.Length > 0, .Description & " | " & .InfoText, .Description & .InfoText)
                                If .InfoText.Length > 0 Then
                                    mylistitem.SubItems("Desc").Appearance.ForeColor = Color.Crimson
                                Else
                                    mylistitem.SubItems("Desc").Appearance.ForeColor = Color.SteelBlue
                                End If
                                ' Zero stock is stored as Nothing. This leaves the cell blank, and
                                ' ShowByOnStockState treats Nothing in all three stock cells as
                                ' out of stock.
                                mylistitem.SubItems("Stock").Value = IIf(.SupplierDetails.Item(j).StavSkladu.MJDispozice <> 0, .SupplierDetails.Item(j).StavSkladu.MJDispozice, Nothing)
                                mylistitem.SubItems("StockOther").Value = IIf(.SupplierDetails.Item(j).StavSkladuOtherStocks.MJDispozice <> 0, .SupplierDetails.Item(j).StavSkladuOtherStocks.MJDispozice, Nothing)
                                mylistitem.SubItems("StockSupplier").Value = IIf(.SupplierDetails.Item(j).StavSkladuSupplier <> 0, .SupplierDetails.Item(j).StavSkladuSupplier, Nothing)


                                ' The buy price cell is filled only when the user's price-view
                                ' role does not hide buy prices. Whether the column is shown is
                                ' decided separately in Set_Tlacitka.
                                If Core.NETCore.Users.User.RolePriceView(Core.CurrentConnection.mdCurrent.User.ID).HideBuyPrice = False Then
                                    mylistitem.SubItems("NC").Value = IIf(.SupplierDetails.Item(j).Cena.CenaNakupni_Produktu > 0, .SupplierDetails.Item(j).Cena.CenaNakupni_Produktu, Nothing)

                                End If

                                mylistitem.SubItems("MOC").Value = IIf(.SupplierDetails.Item(j).Cena.CenaPultova > 0, .SupplierDetails.Item(j).Cena.CenaPultova, Nothing)
                                ' The VAT-inclusive price multiplies by 1 plus the rate in
                                ' percent, so 100 at rate 21 gives 121. A price of zero or below
                                ' leaves the cell empty.
                                mylistitem.SubItems("MOCVAT").Value = IIf(.SupplierDetails.Item(j).Cena.CenaPultova > 0, .SupplierDetails.Item(j).Cena.CenaPultova * (1 + (.SupplierDetails.Item(j).DPHSazba / 100)), Nothing)

                                ' Total discount is shown with one decimal and a percent sign, so
                                ' 12.34 becomes 12.3%.
                                mylistitem.SubItems("Discount").Value = IIf(.SupplierDetails.Item(j).Cena.RabatCelkem <> 0, Format(.SupplierDetails.Item(j).Cena.RabatCelkem, "#0.0") & "%", Nothing)

                                mylistitem.SubItems("PC").Value = IIf(.SupplierDetails.Item(j).Cena.CenaProdejni > 0, .SupplierDetails.Item(j).Cena.CenaProdejni, Nothing)
                                mylistitem.SubItems("PCVAT").Value = IIf(.SupplierDetails.Item(j).Cena.CenaProdejni > 0, .SupplierDetails.Item(j).Cena.CenaProdejni * (1 + (.SupplierDetails.Item(j).DPHSazba / 100)), Nothing)

                                mylistitem.SubItems("PriceAdds").Value = IIf(.SupplierDetails.Item(j).Cena.Priplatky > 0, .SupplierDetails.Item(j).Cena.Priplatky, Nothing)

                                ' The key matches a group created above; the starting group's
                                ' level -1 maps to LEVEL_-1.
                                mylistitem.Group = lstReplacing.Groups.Item("LEVEL_" & .Level)


                                ' Archived products that passed the stock check stay in the list
                                ' but are struck through.
                                If .SupplierDetails.Item(j).Archived Then
                                    mylistitem.Appearance.FontData.Strikeout = DefaultableBoolean.True
                                End If
                            Next
                        Else
                            Dim mylistitem As New UltraListViewItem
                            Me.lstReplacing.Items.Add(mylistitem)
                            mylistitem.Value = .Number

                            mylistitem.SubItems("ID").Value = .ID
                            mylistitem.SubItems("IDSkupina").Value = .IDSkupina
                            ' The -1 keeps KartaProduktu disabled for this row in Set_Tlacitka.
                            mylistitem.SubItems("IDProdukt").Value = -1
                            mylistitem.SubItems("Brand").Value = .BrandName
                            mylistitem.SubItems("Dodavatel").Value = "<žádný dodavatel>"
                            mylistitem.SubItems("Level").Value = .Level
                            mylistitem.SubItems("Desc").Value = IIf(.Description.Length > 0 And .InfoText.Length > 0, .Description & " | " & .InfoText, .Description & .InfoText)
                            If .InfoText.Length > 0 Then
                                mylistitem.SubItems("Desc").Appearance.ForeColor = Color.Crimson
                            Else
                                mylistitem.SubItems("Desc").Appearance.ForeColor = Color.SteelBlue
                            End If
                            mylistitem.Group = lstReplacing.Groups.Item("LEVEL_" & .Level)
                        End If
                    End With
                Next

                ' Filtering and online stock lookups run after EndUpdate, on the complete list.
                Me.lstReplacing.EndUpdate()
                ShowByOnStockState()
                ShowOnlineStates()
                Set_Tlacitka()

                RaiseEvent ItemsChanged(myList.Count)
                lstReplacing.Select()
                lstReplacing.Focus()
                If lstReplacing.Items.Count > 0 Then
                    lstReplacing.Items(0).Activate()
                End If
            End If
        Catch ex As Exception
            ' Any error while building the rows is passed to ErrorHandler instead of leaving the
            ' handler, so the cursor reset below still runs.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try


        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew().SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' With the in-stock filter on, a row is hidden only when all three stock cells are empty and
    ''' its product is not served by an online service; a row with any stock is shown. Placeholder
    ''' rows have no product Tag, so their visibility is left as it was. With the filter off, every
    ''' row is shown.
    ''' </summary>
    Private Sub ShowByOnStockState()
        For Each MyItem As UltraListViewItem In lstReplacing.Items
            If chkJenSkladem.Checked Then
                If MyItem.SubItems("Stock").Value Is Nothing And MyItem.SubItems("StockOther").Value Is Nothing And MyItem.SubItems("StockSupplier").Value Is Nothing Then
                    If TypeOf MyItem.Tag Is Produkt.FullListProduct Then

                        Dim mykdo As Produkt.FullListProduct = CType(MyItem.Tag, Produkt.FullListProduct)
                        If mykdo.OnlineWS Then
                            MyItem.Visible = True
                        Else
                            MyItem.Visible = False
                        End If

                    End If
                Else
                    MyItem.Visible = True
                End If
            Else
                MyItem.Visible = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' For each row whose product is served by an online service, creates a loader with that row's
    ''' StockSupplier cell, the supplier, the service type, the group and the in-stock filter flag.
    ''' This control does not keep the loader instance.
    ''' </summary>
    Private Sub ShowOnlineStates()
        For Each Item As UltraListViewItem In lstReplacing.Items
            If Not Item.Tag Is Nothing Then
                If TypeOf Item.Tag Is Produkt.FullListProduct Then
                    Dim myitem As Produkt.FullListProduct = CType(Item.Tag, Produkt.FullListProduct)
                    If myitem.OnlineWS Then
                        Dim myLoader As New Core.NETCore.Partneri.Dodavatel.OnLine.UI.OnlineWSLoader(Item.SubItems("StockSupplier"), myitem.IDDodavatel, myitem.OnlineWSType, myitem.IDSkupina, chkJenSkladem.Checked)
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Progress values other than 0 and 100 are ignored. The IsDisposed checks keep the overlay
    ''' untouched if the control was closed during the load.
    ''' </summary>
    Private Sub BGLoader_ReportProgress(e As System.ComponentModel.ProgressChangedEventArgs) Handles BGLoader.ReportProgress
        If e.ProgressPercentage = 0 Then
            If Me.IsDisposed = False Then Core.NETCore.UserInterface.UI.InsideProgressShow(Me, BGLoader, "Načtení záměn")
        ElseIf e.ProgressPercentage = 100 Then
            If Me.IsDisposed = False Then Core.NETCore.UserInterface.UI.InsideProgressHide(Me)
        End If
    End Sub

    ''' <summary>
    ''' When the group has no replacements, only the empty-state panel is shown and nothing is
    ''' loaded. Otherwise the list and tools are made visible again before loading.
    ''' </summary>
    Private Sub initreplacing()
        If Skupina.MaNahrady(iIDSkupina) = False Then
            UltraToolbarsManager1.Visible = False
            pnTools.Visible = False
            lstReplacing.Visible = False
            pnNoItems.Dock = DockStyle.Fill
            pnNoItems.Visible = True
            Exit Sub
        Else
            UltraToolbarsManager1.Visible = True
            pnTools.Visible = True
            lstReplacing.Visible = True
            pnNoItems.Dock = DockStyle.Fill
            pnNoItems.Visible = False
        End If

        ' Only one load runs at a time: a request made while the previous worker is still running
        ' is refused with a message, not queued.
        If Not BGLoader Is Nothing Then
            If BGLoader.IsWorking Then
                MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If
        End If
        ' A new worker is created for every load; Start leads to BGLoader_DoWork and the events
        ' that follow it.
        BGLoader = New LocalProcess("", 0, LocalProcess.ResultTypes.GenericList, True, True, Enums.ProcessExpensiveLevels.VeryIntensiveNoPriority, "Hledání záměn")
        BGLoader.Start()
    End Sub
    ''' <summary>
    ''' Walks the replacement pairs breadth-first. Example: starting group 10 with pairs (10,20) and
    ''' (30,10) gives 10 at level -1 and both 20 and 30 at level 0. With Sublevels 1, a pair (20,40)
    ''' then adds 40 at level 1 found by 20, while 10 and 20 are not added again. With Sublevels 0,
    ''' only the direct pairs are returned.
    ''' </summary>
    Private Function LoadReplacing(ByVal IDSkupina As Integer, ByVal Sublevels As Integer) As ReplacingList
        Dim myReplacing As New ReplacingList(IDSkupina)
        Dim myCommand As SqlClient.SqlCommand
        ' Each pair is stored in one direction per row, so the query takes every row with the
        ' group on either side. Both sides are joined to level-1 product rows to get code, brand
        ' and a description built from Nazev_2 and Popis.
        myCommand = New SqlClient.SqlCommand("SELECT SKLAD_Produkty_Nahrady.ID , " & _
                                     "       SKLAD_Produkty_Nahrady.ID_Produkt, " & _
                                     "        SKLAD_Produkty_Nahrady.ID_Nahrada, " & _
                                     "       SKLAD_Produkty_Nahrady.Poznamka, " & _
                                     "       SkupinyOrig.Kod_Zbozi as KodOriginal, " & _
                                     "       SkupinyOrig.TecDoc_BrandName as ZnackaOriginal, " & _
                                     "       SkupinyRepl.Kod_Zbozi as KodNahrada, " & _
                                     "       SkupinyRepl.TecDoc_BrandName as ZnackaNahrada, " & _
                                     "       CASE WHEN len(ltrim(rtrim(isnull(SkupinyOrig.Nazev_2,'') + ' ' + isnull(SkupinyOrig.Popis,'')))) > 0 THEN '' + ltrim(rtrim(isnull(SkupinyOrig.Nazev_2,'') + ', ' + isnull(SkupinyOrig.Popis,''))) ELSE '' END as PopisOrig, " & _
                                     "       CASE WHEN len(ltrim(rtrim(isnull(SkupinyRepl.Nazev_2,'') + ' ' + isnull(SkupinyRepl.Popis,'')))) > 0 THEN '' + ltrim(rtrim(isnull(SkupinyRepl.Nazev_2,'') + ', ' + isnull(SkupinyRepl.Popis,''))) ELSE '' END as PopisRepl " & _
                                     "FROM   SKLAD_Produkty_Nahrady with (nolock) " & _
                                     "       LEFT JOIN " & _
                                     "       (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) SkupinyOrig " & _
                                     "       ON SkupinyOrig.ID=SKLAD_Produkty_Nahrady.ID_PRodukt " & _
                                     "       LEFT JOIN " & _
                                     "       (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) SkupinyRepl " & _
                                     "       ON SkupinyRepl.ID=SKLAD_Produkty_Nahrady.ID_Nahrada " & _
                                     "       WHERE  ID_Produkt=" & IDSkupina & " OR ID_Nahrada=" & IDSkupina, Connection)
        Dim MyReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()

        Do While MyReader.Read
            ' The starting group itself is added at level -1, read from whichever side of the row
            ' it is on. Later rows produce the same key and are ignored by Add.
            If Val(MyReader("ID_Produkt") & "") > 0 And Val(MyReader("ID_Produkt") & "") = IDSkupina Then
                Dim myItem As ReplacingItem = New ReplacingItem(MyReader("ID"), MyReader("ID_Produkt"), -1, -1, Trim(MyReader("KodOriginal") & ""), Trim(MyReader("ZnackaOriginal") & ""), "", 0, 0, 0, Trim(MyReader("Poznamka") & ""), Trim(MyReader("PopisOrig") & ""))
                myReplacing.Add(myItem)
            Else
                If Val(MyReader("ID_Nahrada") & "") > 0 And Val(MyReader("ID_Nahrada") & "") = IDSkupina Then
                    Dim myItem As ReplacingItem = New ReplacingItem(MyReader("ID"), MyReader("ID_Nahrada"), -1, -1, Trim(MyReader("KodNahrada") & ""), Trim(MyReader("ZnackaNahrada") & ""), "", 0, 0, 0, Trim(MyReader("Poznamka") & ""), Trim(MyReader("PopisRepl") & ""))
                    myReplacing.Add(myItem)
                End If

            End If
            ' The other side of the pair becomes a direct replacement at level 0, found by the
            ' starting group. The side equal to the starting group is excluded, and so are missing
            ' IDs (0 or empty).
            Dim myItem1 As ReplacingItem = New ReplacingItem(MyReader("ID"), MyReader("ID_Produkt"), IDSkupina, 0, Trim(MyReader("KodOriginal") & ""), Trim(MyReader("ZnackaOriginal") & ""), "", 0, 0, 0, Trim(MyReader("Poznamka") & ""), Trim(MyReader("PopisOrig") & ""))
            If Val(MyReader("ID_Produkt") & "") > 0 And Val(MyReader("ID_Produkt") & "") <> IDSkupina Then
                myReplacing.Add(myItem1)
            End If
            Dim myItem2 As ReplacingItem = New ReplacingItem(MyReader("ID"), MyReader("ID_Nahrada"), IDSkupina, 0, Trim(MyReader("KodNahrada") & ""), Trim(MyReader("ZnackaNahrada") & ""), "", 0, 0, 0, Trim(MyReader("Poznamka") & ""), Trim(MyReader("PopisRepl") & ""))
            If Val(MyReader("ID_Nahrada") & "") > 0 And Val(MyReader("ID_Nahrada") & "") <> IDSkupina Then
                myReplacing.Add(myItem2)
            End If
        Loop
        ' Closed before the level loop opens its own readers on the same Connection.
        Close(MyReader, myCommand)

        ' Each level issues one query per group of the previous level, so the number of queries
        ' grows with how wide the graph is.
        If Sublevels > 0 Then
            For i As Integer = 1 To Sublevels
                ' Only groups first reached at the previous level are expanded. Groups already
                ' known keep their earlier level because Add ignores duplicates.
                Dim LastLevelReplacingList As ReplacingList = myReplacing.ListByLevel(i - 1)
                For j As Integer = 1 To LastLevelReplacingList.Count
                    With LastLevelReplacingList.Item(j)
                        myCommand = New SqlClient.SqlCommand("SELECT SKLAD_Produkty_Nahrady.ID , " & _
                                                     "       SKLAD_Produkty_Nahrady.ID_Produkt, " & _
                                                     "        SKLAD_Produkty_Nahrady.ID_Nahrada, " & _
                                                     "       SKLAD_Produkty_Nahrady.Poznamka, " & _
                                                     "       SkupinyOrig.Kod_Zbozi as KodOriginal, " & _
                                                     "       SkupinyOrig.TecDoc_BrandName as ZnackaOriginal, " & _
                                                     "       SkupinyRepl.Kod_Zbozi as KodNahrada, " & _
                                                     "       SkupinyRepl.TecDoc_BrandName as ZnackaNahrada, " & _
                                                     "       CASE WHEN len(ltrim(rtrim(isnull(SkupinyOrig.Nazev_2,'') + ' ' + isnull(SkupinyOrig.Popis,'')))) > 0 THEN '' + ltrim(rtrim(isnull(SkupinyOrig.Nazev_2,'') + ', ' + isnull(SkupinyOrig.Popis,''))) ELSE '' END as PopisOrig, " & _
                                                     "       CASE WHEN len(ltrim(rtrim(isnull(SkupinyRepl.Nazev_2,'') + ' ' + isnull(SkupinyRepl.Popis,'')))) > 0 THEN '' + ltrim(rtrim(isnull(SkupinyRepl.Nazev_2,'') + ', ' + isnull(SkupinyRepl.Popis,''))) ELSE '' END as PopisRepl " & _
                                                     "FROM   SKLAD_Produkty_Nahrady with (nolock) " & _
                                                     "       LEFT JOIN " & _
                                                     "       (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) SkupinyOrig " & _
                                                     "       ON SkupinyOrig.ID=SKLAD_Produkty_Nahrady.ID_PRodukt " & _
                                                     "       LEFT JOIN " & _
                                                     "       (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) SkupinyRepl " & _
                                                     "       ON SkupinyRepl.ID=SKLAD_Produkty_Nahrady.ID_Nahrada " & _
                                                     "       WHERE  ID_Produkt=" & .IDSkupina & " OR ID_Nahrada=" & .IDSkupina, Connection)
                        MyReader = myCommand.ExecuteReader()

                        Do While MyReader.Read
                            Dim myItem1 As ReplacingItem = New ReplacingItem(MyReader("ID"), MyReader("ID_Produkt"), .IDSkupina, i, Trim(MyReader("KodOriginal") & ""), Trim(MyReader("ZnackaOriginal") & ""), "", 0, 0, 0, Trim(MyReader("Poznamka") & ""), Trim(MyReader("PopisOrig") & ""))
                            ' The exclusion compares with the starting group, not the group being
                            ' queried. The queried group shows up again in its own rows, but it is
                            ' already in the list, so Add drops it.
                            If Val(MyReader("ID_Produkt") & "") > 0 And Val(MyReader("ID_Produkt") & "") <> IDSkupina Then
                                myReplacing.Add(myItem1)
                            End If
                            Dim myItem2 As ReplacingItem = New ReplacingItem(MyReader("ID"), MyReader("ID_Nahrada"), .IDSkupina, i, Trim(MyReader("KodNahrada") & ""), Trim(MyReader("ZnackaNahrada") & ""), "", 0, 0, 0, Trim(MyReader("Poznamka") & ""), Trim(MyReader("PopisRepl") & ""))
                            If Val(MyReader("ID_Nahrada") & "") > 0 And Val(MyReader("ID_Nahrada") & "") <> IDSkupina Then
                                myReplacing.Add(myItem2)
                            End If
                        Loop
                        Close(MyReader, myCommand)
                    End With
                Next
            Next
        End If
        Return myReplacing
    End Function

    ''' <summary>
    ''' Plus has no upper limit and minus stops at 0. Any click reloads, even when the value did not
    ''' change.
    ''' </summary>
    Private Sub nmLevels_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles nmLevels.EditorButtonClick
        If e.Button.Key = "plus" Then
            nmLevels.Value += 1
        ElseIf e.Button.Key = "minus" Then
            If nmLevels.Value > 0 Then
                nmLevels.Value -= 1
            End If
        End If
        initreplacing()
    End Sub

    ''' <summary>
    ''' Enables tools according to the selection. With one row, most tools are on; the group-related
    ''' ones also need a group ID above 0, ToDirect a level above 0, and KartaProduktu a product ID
    ''' above 0. With several rows, only Delete stays on; with none, everything is off. It then ties
    ''' the price sub-options to the sale-price box and, once loaded, sets which price columns are
    ''' visible.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If lstReplacing.SelectedItems.Count = 1 Then
                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Prevzit").SharedProps.Enabled = True
                If Val(lstReplacing.SelectedItems(0).SubItems("IDSkupina").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools.Item("KartaSkupiny").SharedProps.Enabled = True

                    btnToBasket.Enabled = True
                    If Val(lstReplacing.SelectedItems(0).SubItems("Level").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools.Item("ToDirect").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools.Item("ToDirect").SharedProps.Enabled = False
                    End If
                Else
                    UltraToolbarsManager1.Tools.Item("KartaSkupiny").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("ToDirect").SharedProps.Enabled = False
                    btnToBasket.Enabled = False
                End If
                If Val(lstReplacing.SelectedItems(0).SubItems("IDProdukt").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools.Item("KartaProduktu").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools.Item("KartaProduktu").SharedProps.Enabled = False
                End If

                UltraToolbarsManager1.Tools.Item("ObjednatNaSklad").SharedProps.Enabled = True
            Else
                If lstReplacing.SelectedItems.Count > 1 Then
                    UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools.Item("KartaProduktu").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("KartaSkupiny").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("Prevzit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("ObjednatNaSklad").SharedProps.Enabled = False
                    btnToBasket.Enabled = False
                    UltraToolbarsManager1.Tools.Item("ToDirect").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("KartaProduktu").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("KartaSkupiny").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("Prevzit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("ObjednatNaSklad").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("ToDirect").SharedProps.Enabled = False
                    btnToBasket.Enabled = False
                End If
            End If



            ' Without sale prices, the sub-options are disabled and cleared. Clearing them fires
            ' their handlers, which call back into this method and SaveSetting while iLoaded is
            ' True.
            If chkProdejniCeny.Checked = False Then
                chkMOCBezDPH.Enabled = False
                chkMOCVcetneDPH.Enabled = False
                chkCenaZakaznikaBezDPH.Enabled = False
                chkCenaZakaznikaVcetneDPH.Enabled = False
                chkSlevy.Enabled = False
                chkPriplatky.Enabled = False

                chkMOCBezDPH.Checked = False
                chkMOCVcetneDPH.Checked = False
                chkCenaZakaznikaBezDPH.Checked = False
                chkCenaZakaznikaVcetneDPH.Checked = False
                chkSlevy.Checked = False
                chkPriplatky.Checked = False

            Else
                chkMOCBezDPH.Enabled = True
                chkMOCVcetneDPH.Enabled = True
                chkCenaZakaznikaBezDPH.Enabled = True
                chkCenaZakaznikaVcetneDPH.Enabled = True
                chkSlevy.Enabled = True
                chkPriplatky.Enabled = True

            End If

            If iLoaded Then
                ' Neither sale nor buy prices are wanted, so every price column is hidden.
                If Not ViewSelPrices And Not ViewBuyPrices Then
                    Me.lstReplacing.SubItemColumns.Item("PriceAdds").VisibleInDetailsView = DefaultableBoolean.False
                    Me.lstReplacing.SubItemColumns.Item("NC").VisibleInDetailsView = DefaultableBoolean.False
                    Me.lstReplacing.SubItemColumns.Item("PC").VisibleInDetailsView = DefaultableBoolean.False
                    Me.lstReplacing.SubItemColumns.Item("PCVAT").VisibleInDetailsView = DefaultableBoolean.False
                    Me.lstReplacing.SubItemColumns.Item("MOC").VisibleInDetailsView = DefaultableBoolean.False
                    Me.lstReplacing.SubItemColumns.Item("MOCVAT").VisibleInDetailsView = DefaultableBoolean.False
                    Me.lstReplacing.SubItemColumns.Item("Discount").VisibleInDetailsView = DefaultableBoolean.False
                Else

                    ' Each sale-price column follows its own option.
                    If ViewSelPrices Then
                        Me.lstReplacing.SubItemColumns.Item("PriceAdds").VisibleInDetailsView = IIf(ViewPrices_Priplatky, DefaultableBoolean.True, DefaultableBoolean.False)
                        Me.lstReplacing.SubItemColumns.Item("NC").VisibleInDetailsView = IIf(ViewBuyPrices, DefaultableBoolean.True, DefaultableBoolean.False)

                        Me.lstReplacing.SubItemColumns.Item("PC").VisibleInDetailsView = IIf(ViewPrices_BezDPH_PoSleve, DefaultableBoolean.True, DefaultableBoolean.False)
                        Me.lstReplacing.SubItemColumns.Item("PCVAT").VisibleInDetailsView = IIf(ViewPrices_VcetneDPH_PoSleve, DefaultableBoolean.True, DefaultableBoolean.False)

                        Me.lstReplacing.SubItemColumns.Item("MOC").VisibleInDetailsView = IIf(ViewPrices_BezDPH, DefaultableBoolean.True, DefaultableBoolean.False)
                        Me.lstReplacing.SubItemColumns.Item("MOCVAT").VisibleInDetailsView = IIf(ViewPrices_VcetneDPH, DefaultableBoolean.True, DefaultableBoolean.False)


                        Me.lstReplacing.SubItemColumns.Item("Discount").VisibleInDetailsView = IIf(ViewPrices_Sleva, DefaultableBoolean.True, DefaultableBoolean.False)

                    Else
                        Me.lstReplacing.SubItemColumns.Item("PriceAdds").VisibleInDetailsView = DefaultableBoolean.False
                        Me.lstReplacing.SubItemColumns.Item("PC").VisibleInDetailsView = DefaultableBoolean.False
                        Me.lstReplacing.SubItemColumns.Item("PCVAT").VisibleInDetailsView = DefaultableBoolean.False
                        Me.lstReplacing.SubItemColumns.Item("MOC").VisibleInDetailsView = DefaultableBoolean.False
                        Me.lstReplacing.SubItemColumns.Item("MOCVAT").VisibleInDetailsView = DefaultableBoolean.False
                        Me.lstReplacing.SubItemColumns.Item("Discount").VisibleInDetailsView = DefaultableBoolean.False
                    End If
                    ' NC visibility follows ViewBuyPrices alone and overrides whatever the
                    ' sale-price branch set for it.
                    If ViewBuyPrices Then
                        Me.lstReplacing.SubItemColumns.Item("NC").VisibleInDetailsView = IIf(ViewBuyPrices, DefaultableBoolean.True, DefaultableBoolean.False)

                    Else

                        Me.lstReplacing.SubItemColumns.Item("NC").VisibleInDetailsView = DefaultableBoolean.False
                    End If


                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    ''' <summary>
    ''' Actions that change pairs reload the list. The two card tools are handled in a second Select
    ''' under the same Try, so an error in any action goes to ErrorHandler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Aktualizovat"
                    initreplacing()
                ' Through Edit, this either opens the pair editor or raises ToBasket, depending on
                ' WievToBasketButtons.
                Case "Prevzit"
                    If lstReplacing.SelectedItems.Count = 1 Then
                        Edit()
                    End If

                Case "ToDirect"
                    ' Pairs the starting group directly with the selected indirect group. A
                    ' positive result reloads the list, so the selected group moves to level 0.
                    Dim myNewSkupina As Integer = CInt(Val(lstReplacing.SelectedItems(0).SubItems("IDSkupina").Value & ""))
                    If Zameny.Create(iIDSkupina, myNewSkupina) > 0 Then

                        initreplacing()
                    End If
                Case "ObjednatNaSklad"
                    ' Builds a warehouse order for the selected product from its stock card in the
                    ' session warehouse, the product's supplier, that supplier's price-list
                    ' currency and the order exchange rate for that currency.
                    Dim myIDSkupinaProduktu As Integer = CInt(lstReplacing.SelectedItems(0).SubItems("IDSkupina").Value)
                    Dim myIDProduktu As Integer = CInt(lstReplacing.SelectedItems(0).SubItems("IDProdukt").Value)
                    Dim mykartaskladu As Integer = Karta.GetID(myIDProduktu, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)

                    Dim myIDDodavatele As Integer
                    myIDDodavatele = Produkt.IDDodavatel(myIDProduktu)

                    Dim IDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrencyPriceList(myIDDodavatele)
                    Dim myIDObjednavky As Integer = Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, myIDDodavatele, IDMena, ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Orderes, IDMena, -1).exRate, "SKLAD")
                    Dim myIDObjPolozky As Integer = Objednavka.CreateItem(myIDDodavatele, myIDObjednavky, myIDSkupinaProduktu, mykartaskladu)
                    ' If the item cannot be created (-1), the new order is deleted so no empty
                    ' order remains. Otherwise the order is committed and opened over the parent
                    ' form.
                    If myIDObjPolozky = -1 Then
                        Objednavka.GetInterface.Delete(myIDObjednavky)
                    Else
                        Objednavka.CommitOrderCreated(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, myIDObjednavky)
                        Objednavka.GetInterface.Open(Me.ParentForm, myIDObjednavky)
                    End If

            End Select
            Select Case e.Tool.Key
                Case "KartaProduktu"
                    Produkt.GetNew.Open(CInt(Val(lstReplacing.SelectedItems(0).SubItems("IDProdukt").Value & "")))

                Case "KartaSkupiny"
                    Skupina.GetNew.Open(CInt(Val(lstReplacing.SelectedItems(0).SubItems("IDSkupina").Value & "")))
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Every price checkbox handler refreshes the columns only after the first load; SaveSetting
    ''' applies the same iLoaded check itself.
    ''' </summary>
    Private Sub chkNakupniCeny_CheckedChanged(sender As Object, e As EventArgs) Handles chkNakupniCeny.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub

    Private Sub chkProdejniCeny_CheckedChanged(sender As Object, e As EventArgs) Handles chkProdejniCeny.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub

    Private Sub chkPriplatky_CheckedChanged(sender As Object, e As EventArgs) Handles chkPriplatky.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub
    Private Sub chkSlevy_CheckedChanged(sender As Object, e As EventArgs) Handles chkSlevy.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub
    Private Sub chkMOCBezDPH_CheckedChanged(sender As Object, e As EventArgs) Handles chkMOCBezDPH.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub

    Private Sub chkMOCVcetneDPH_CheckedChanged(sender As Object, e As EventArgs) Handles chkMOCVcetneDPH.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub

    Private Sub chkCenaZakaznikaBezDPH_CheckedChanged(sender As Object, e As EventArgs) Handles chkCenaZakaznikaBezDPH.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub

    Private Sub chkCenaZakaznikaVcetneDPH_CheckedChanged(sender As Object, e As EventArgs) Handles chkCenaZakaznikaVcetneDPH.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
        SaveSetting()
    End Sub

    ''' <summary>
    ''' Writes all eight price options as one setting marked Valid. The first initreplacing of a
    ''' later instance reads it back.
    ''' </summary>
    Private Sub SaveSetting()
        Try
            If iLoaded Then
                Dim mySetting As UserSetting.NastaveniZobrazeniCenNahrad
                mySetting.Valid = True
                mySetting.ViewBuyPrices = ViewBuyPrices
                mySetting.ViewSelPrices = ViewSelPrices
                mySetting.ViewPrices_BezDPH = ViewPrices_BezDPH
                mySetting.ViewPrices_BezDPH_PoSleve = ViewPrices_BezDPH_PoSleve
                mySetting.ViewPrices_Priplatky = ViewPrices_Priplatky
                mySetting.ViewPrices_Sleva = ViewPrices_Sleva
                mySetting.ViewPrices_VcetneDPH = ViewPrices_VcetneDPH
                mySetting.ViewPrices_VcetneDPH_PoSleve = ViewPrices_VcetneDPH_PoSleve
                UserSetting.ZobrazeniCenNahrad = mySetting
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub lstReplacing_DoubleClick(sender As Object, e As EventArgs) Handles lstReplacing.DoubleClick
        Edit()
    End Sub
    ''' <summary>
    ''' Both item activation and selection changes recompute the tool states.
    ''' </summary>
    Private Sub lstReplacing_ItemActivated(sender As Object, e As ItemActivatedEventArgs) Handles lstReplacing.ItemActivated
        Set_Tlacitka()
    End Sub
    Private Sub lstReplacing_ItemSelectionChanged(sender As Object, e As ItemSelectionChangedEventArgs) Handles lstReplacing.ItemSelectionChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Requires access right 7803. Reserves a new pair ID and opens the editor in new mode. After
    ''' OK, the group's stored replacement flag is recomputed from MaNahrady, then the list reloads.
    ''' </summary>
    Private Sub Add()
        Try
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7803) = False Then Exit Sub
            Dim myNewID As Integer = Core.NETCore.Database.NewID("SKLAD_Produkty_Nahrady")
            Dim mynewform As New Add_Nahrada(myNewID, iIDSkupina, True)
            If mynewform.ShowDialog = DialogResult.OK Then

                Skupina.ReplacingState(iIDSkupina) = Skupina.MaNahrady(iIDSkupina)
                initreplacing()

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Acts on the first selected row only. With the basket buttons hidden, it edits the pair
    ''' record behind that row and reloads on OK. With them shown, it sends the row's group through
    ''' ToBasket instead.
    ''' </summary>
    Private Sub Edit()
        Try
            If lstReplacing.SelectedItems.Count > 0 Then
                If Not WievToBasketButtons Then



                    Dim mynewform As New Add_Nahrada(CInt(lstReplacing.SelectedItems(0).SubItems("ID").Value), iIDSkupina, False)
                    If mynewform.ShowDialog = DialogResult.OK Then

                        Skupina.ReplacingState(iIDSkupina) = Skupina.MaNahrady(iIDSkupina)
                        initreplacing()

                    End If
                Else
                    RaiseEvent ToBasket(CInt(Val(lstReplacing.SelectedItems(0).SubItems("IDSkupina").Value & "")))
                End If


            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Requires access right 7803 and a confirmation. Each selected row's pair is deleted by its
    ''' ID; rows of the same pair share that ID, so repeated deletes of it remove nothing more. The
    ''' replacement flag is recomputed for each affected group and then for the starting group,
    ''' before the list reloads.
    ''' </summary>
    Private Sub Delete()
        Try
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7803) = False Then Exit Sub
            If lstReplacing.SelectedItems.Count > 0 Then
                If MsgboxTranslated(Translator.LocalizedString(862), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                For i As Integer = 0 To lstReplacing.SelectedItems.Count - 1

                    Dim mysqlcommand As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_Nahrady where ID=@ID", Connection)
                    mysqlcommand.Parameters.AddWithValue("@ID", lstReplacing.SelectedItems(i).SubItems("ID").Value)
                    mysqlcommand.ExecuteNonQuery()
                    Close(mysqlcommand)
                    Skupina.ReplacingState(lstReplacing.SelectedItems(i).SubItems("IDSkupina").Value) = Skupina.MaNahrady(lstReplacing.SelectedItems(i).SubItems("IDSkupina").Value)
                Next
                Skupina.ReplacingState(iIDSkupina) = Skupina.MaNahrady(iIDSkupina)
                initreplacing()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub

    ''' <summary>
    ''' Enter with exactly one row selected behaves like a double-click.
    ''' </summary>
    Private Sub lstReplacing_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lstReplacing.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If lstReplacing.SelectedItems.Count = 1 Then
                Edit()
            End If

        End If
    End Sub
    Private Sub btnAddProdukt_Click(sender As Object, e As EventArgs) Handles btnAddProdukt.Click
        Add()
    End Sub

    ''' <summary>
    ''' Same behaviour as the Prevzit tool, and only for a single selected row.
    ''' </summary>
    Private Sub btnToBasket_Click(sender As Object, e As EventArgs) Handles btnToBasket.Click
        If lstReplacing.SelectedItems.Count = 1 Then
            Edit()
        End If
    End Sub

    ''' <summary>
    ''' Re-filters the rows already in the list without reloading from the database.
    ''' </summary>
    Private Sub chkJenSkladem_CheckedChanged(sender As Object, e As EventArgs) Handles chkJenSkladem.CheckedChanged
        If iLoaded Then
            ShowByOnStockState()
        End If
    End Sub

End Class
