' Fills a cascading vehicle selector from the TecDoc web service: manufacturers first, then the
' models of one manufacturer, then the engine variants of one model, each in its own list view.
' Each loader can preselect an item by key and copy that item's Tag text into the matching
' eBarTecDoc group header. SearchCar(ManuID, ModelID, EngineID) runs the three loaders in that
' order and then loads the assortment, so a vehicle can be rebuilt from stored IDs. A private
' event handler refreshes the current partner's search history and stored SPZ lists; the
' constructor and Initialize also call it directly. InProgress is set while the manufacturer,
' model and engine loaders run.
Imports Ixleza.Controls
Imports Infragistics
Imports Ixleza.DataCache
Imports System.ComponentModel
Imports InterfaceDefinition.TCD
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.Catalogs.Tecdoc
Imports Core.NETCore.Events
Imports Core.NETCore
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore.UserInterface


Partial Public Class ctlTecDocSearchInterfaceFull
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Detaches the handler before disposing SystemEvents, so the disposed event source no longer
    ''' holds a delegate to this control.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub


    ''' <summary>
    ''' Only the tab-changed event does any work. With no partner (IDPartner of zero or less), it
    ''' hides the customer panel and returns, and both partner lists keep their previous items.
    ''' Otherwise it reloads both lists, but only when TecDocEngine exists.
    ''' </summary>
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        Try
            ' The handler writes to child controls, so events that arrive after disposal are
            ' ignored.
            If Me.IsDisposed Then Return

            If IDEvent = Enums.EventsPrivate.SystemEventsTabChanged Then
                If CurrentConnection.mdCurrent.IDPartner > 0 Then
                    lblZakaznik.Text = Partneri.Partner.Nazev(CurrentConnection.mdCurrent.IDPartner)
                    pnCustomer.Visible = True
                Else
                    pnCustomer.Visible = False
                    Exit Sub
                End If

                If TecDoc.TecDocEngine IsNot Nothing Then
                    ' Each history entry becomes one item whose key is its ID as text; the item
                    ' shows Description and carries the whole entry in Tag for later use.
                    Dim his As SearchHistory2 = TecDoc.TecDocEngine.SearchHistory2(CurrentConnection.mdCurrent.IDPartner, -1, SearchHistoryType.ByPartner)

                    Dim item As Infragistics.Win.UltraWinListView.UltraListViewItem
                    lstHistoyrCustomer.Items.Clear()
                    For Each hi As InterfaceDefinition.RALMETEC.SearchHistoryItem In his
                        item = New Infragistics.Win.UltraWinListView.UltraListViewItem(hi.ID.ToString)

                        lstHistoyrCustomer.Items.Add(item)
                        item.Value = hi.Description
                        item.Tag = hi
                    Next
                    ' The button caption carries the count, so 3 entries give "Historie hledání
                    ' (3)"; with no entries the button is hidden and its plain caption is
                    ' restored.
                    If his.Count > 0 Then
                        btnZakHistorie.Text = "Historie hledání" & " (" & his.Count & ")"
                        btnZakHistorie.Visible = True
                    Else
                        btnZakHistorie.Text = "Historie hledání"
                        btnZakHistorie.Visible = False
                    End If


                    Dim his2 As EnhancedInfo_SPZ_List = TecDoc.TecDocEngine.EnhancedInfo_SPZ_List(CurrentConnection.mdCurrent.IDPartner)

                    Dim item2 As Infragistics.Win.UltraWinListView.UltraListViewItem
                    lstCustomerSPZ.Items.Clear()
                    ' The loop runs from 1 to Count, so his2.Item is indexed from 1 here; a count
                    ' of zero skips the loop.
                    For ii As Integer = 1 To his2.Count

                        With his2.Item(ii)
                            item2 = New Infragistics.Win.UltraWinListView.UltraListViewItem(.ID)

                            lstCustomerSPZ.Items.Add(item2)
                            item2.Value = .SPZ

                            ' SubItems(0) is the first column after the main value and shows the
                            ' description of the linked history entry.
                            item2.SubItems(0).Value = .HistoryItem.Description
                            item2.Tag = his2.Item(ii)
                        End With

                    Next
                    If his2.Count > 0 Then
                        btnZakSPZ.Text = "Uložené SPZ" & " (" & his2.Count & ")"
                        btnZakSPZ.Visible = True
                    Else
                        btnZakSPZ.Text = "Uložené SPZ"
                        btnZakSPZ.Visible = False
                    End If

                End If
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Becomes True once Initialize has run.
    ''' </summary>
    Private iFormLoaded As Boolean = False
    ''' <summary>
    ''' True while LoadCarManufacturers, LoadCarModels or LoadCarEngines is rebuilding its list.
    ''' </summary>
    Public InProgress As Boolean = False

    ''' <summary>
    ''' WithEvents is what lets the Handles clause on eh_NewPrivateEvent bind to this instance.
    ''' </summary>
    Private WithEvents SystemEvents As New FormPrivateEventsHandler(True)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim ws = TecDoc.TecDocWebService
        ' Runs the handler once at construction, so the customer panel and partner lists match the
        ' current partner before any tab change is raised.
        eh_NewPrivateEvent(Enums.EventsPrivate.SystemEventsTabChanged, "")
    End Sub

    ''' <summary>
    ''' Puts the number into the OEM box, brings the parent form to the front, then runs
    ''' SearchByCode.
    ''' </summary>
    Public Sub SearchNumber(ByVal Number As String)
        Me.txtOemCislo.Text = Number
        Me.ParentForm.BringToFront()
        Me.ParentForm.Activate()
        Me.SearchByCode()
    End Sub
    ''' <summary>
    ''' Only fills the manufacturer text box and brings the parent form forward.
    ''' </summary>
    Public Sub SearchCar(ByVal Manufacturer As String)
        Me.txtHledatVyrobce.Text = Manufacturer
        Me.ParentForm.BringToFront()
        Me.ParentForm.Activate()

    End Sub

    ''' <summary>
    ''' The loaders must run in this order, because each one takes the IDs chosen at the level
    ''' above; car type 1 is passed to all of them. The selector panel stays disabled for the whole
    ''' sequence, and Finally re-enables it, hides the task window and resets the cursors even after
    ''' a failure.
    ''' </summary>
    Public Sub SearchCar(ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer)
        Try
            Me.pnSelector.Enabled = False
            UserInterface.UI.TaskShow(Me.ParentForm, "Otevírání vozidla", "Otevírání vozidla z historie hledání v katalogu TecDoc", "")
            Me.LoadCarManufacturers(1, ManuID)
            Me.LoadCarModels(1, ManuID, ModelID)
            Me.LoadCarEngines(1, ManuID, ModelID, EngineID)

            ' The engine ID selects the vehicle whose assortment is loaded before the view
            ' switches to the Tails group.
            Me.Load_HledaniPodleVozidla_Sortimenty(EngineID)

            Me.ActivateTecDocGroup(TecDocGroupsSection.Tails)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            iLoading = False
            Me.pnSelector.Enabled = True
            UserInterface.UI.TaskHide()
            Me.ParentForm.BringToFront()
            Me.ParentForm.Activate()
            Me.Cursor = Cursors.Default
            MainForm.GetNew.SetCursor(Cursors.Default)

        End Try

    End Sub


    ''' <summary>
    ''' Loads manufacturers with nothing preselected (-1), focuses the manufacturer box, and fills
    ''' the number and car history lists for the current user. It then sets the customer label and
    ''' refreshes the partner lists through the event handler.
    ''' </summary>
    Public Sub Initialize()
        Me.LoadCarManufacturers(1, -1)

        Me.txtHledatVyrobce.Focus()
        Me.txtHledatVyrobce.SelectAll()

        iFormLoaded = True

        Catalogs.Tecdoc.SearchHistory.LoadList_SearchHistory(Me.lstHistoryByNumber, CurrentConnection.mdCurrent.User.ID, SearchHistoryType.ByNumber)
        Catalogs.Tecdoc.SearchHistory.LoadList_SearchHistory(Me.lstHistoryByCar, CurrentConnection.mdCurrent.User.ID, SearchHistoryType.ByCar)
        If CurrentConnection.mdCurrent.IDPartner > 0 Then
            lblZakaznik.Text = Partneri.Partner.Nazev(CurrentConnection.mdCurrent.IDPartner)
        Else

            ' Without a partner, the label shows the localized text stored under this key.
            lblZakaznik.Text = Translator.LocalizedStringByKey("<LS:121#>")
        End If
        eh_NewPrivateEvent(Enums.EventsPrivate.SystemEventsTabChanged, "")


    End Sub


    ''' <summary>
    ''' Rebuilds the combo with three fixed entries whose data values are -1, 1 and 2. A SelectedId
    ''' of 2 selects index 2. A SelectedId of -1, or a value that isn't listed such as 5, falls
    ''' through to index 1 (data value 1). So the -1 entry is never the default choice.
    ''' </summary>
    Private Sub LoadCarTypes(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal SelectedId As Integer = -1)
        Dim ind As Integer
        cbo.Items.Clear()
        cbo.Items.Add(-1, Translator.LocalizedStringByKey("<LS:122#>"))  'ALl
        cbo.Items.Add(1, Translator.LocalizedStringByKey("<LS:123#>"))
        cbo.Items.Add(2, Translator.LocalizedStringByKey("<LS:124#>"))
        With cbo
            ' Always true here, because three items were just added.
            If .Items.Count > 0 Then
                If SelectedId > -1 Then
                    For ind = 0 To .Items.Count - 1
                        If .Items(ind).DataValue = SelectedId Then
                            .SelectedIndex = ind
                            Exit Sub
                        End If
                    Next
                End If
                .SelectedIndex = 1


            End If
        End With
    End Sub
    ''' <summary>
    ''' A CarType of -1 leaves the list empty. Finally sets Enabled back to True and InProgress back
    ''' to False on every path, including that case and after an exception.
    ''' </summary>
    Private Sub LoadCarManufacturers(ByVal CarType As Integer, ByVal SelectedID As Integer)
        Try
            Dim drs As Core.TecDocProxy.VehicleManufacturers2Record
            InProgress = True
            Me.lstCarManufacturers.Enabled = False
            Me.lstCarManufacturers.Items.Clear()

            If CarType = -1 Then
                Me.lstCarManufacturers.Enabled = False
            Else
                Me.lstCarManufacturers.Enabled = True

                ' The request is filled from the shared TecDoc settings; the remaining flags are
                ' fixed values.
                Dim req As New Core.TecDocProxy.VehicleManufacturers2Request()
                req.provider = Setting.SettingForTecDoc.Provider 'TecDoc WS ID
                req.lang = Setting.SettingForTecDoc.Lang 'Language

                req.carType = CarType ' 1 - pro osobní vozidla, 2 - pro užitková vozidla, Null - pro všechny typy

                req.countriesCarSelection = Setting.SettingForTecDoc.CountryGroup 'Kód země podle TecDoc (Random carStr from getCountryDesignation)
                req.countryGroupFlag = False
                req.evalFavor = False
                req.favouredList = 1

                Dim drt As New Core.TecDocProxy.VehicleManufacturers2Response
                drt = TecDoc.TecDocWebService.getVehicleManufacturers2(req)
                Dim lstview As Infragistics.Win.UltraWinListView.UltraListViewItem


                ' Each record becomes one item keyed by manuId; Tag keeps the plain name for the
                ' group header. If the response has no data array, the resulting exception goes to
                ' the Catch block.
                For Each drs In drt.data.array
                    lstview = New Infragistics.Win.UltraWinListView.UltraListViewItem()
                    lstview.Key = drs.manuId
                    lstview.Value = drs.manuName
                    lstview.Tag = drs.manuName
                    Me.lstCarManufacturers.Items.Add(lstview)

                Next

                With lstCarManufacturers
                    If .Items.Count > 0 Then
                        ' Finds SelectedID by a linear scan of item keys. On a match the item is
                        ' activated, scrolled into view, made the only selection, and its Tag goes
                        ' into the MANU header. Exit Try then skips the fallback below, but
                        ' Finally still runs.
                        If SelectedID > -1 Then
                            Dim i As Integer
                            For i = 0 To .Items.Count - 1

                                If .Items(i).Key = SelectedID Then
                                    .Items(i).Activate()
                                    .Items(i).BringIntoView()
                                    .SelectedItems.Clear()
                                    .SelectedItems.Add(.Items(i))
                                    ' Appending "" turns a Nothing tag into an empty string.
                                    eBarTecDoc.Groups("MANU").Text = .Items(i).Tag & ""
                                    Exit Try
                                End If

                            Next

                        End If
                        ' Reached when SelectedID is -1 or isn't found: the first item is
                        ' activated, but the selection and header stay unchanged.
                        .Items(0).Activate()

                    End If
                End With

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            lstCarManufacturers.Enabled = True
            InProgress = False
        End Try


    End Sub
    ''' <summary>
    ''' DoEvents before and after the cursor change lets the wait cursor appear before the blocking
    ''' web call. A CarManufacturer of -1 leaves the list empty and disabled.
    ''' </summary>
    Private Sub LoadCarModels(ByVal CarType As Integer, ByVal CarManufacturer As Integer, ByVal SelectedID As Integer)
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Me.InProgress = True
        Try
            Dim drs As Core.TecDocProxy.VehicleModels2Record

            Me.lstCarModels.Items.Clear()

            If CarManufacturer = -1 Then
                Me.lstCarModels.Enabled = False
            Else
                Me.lstCarModels.Enabled = True


                Dim req As New Core.TecDocProxy.VehicleModels2Request()
                Dim drt As New Core.TecDocProxy.VehicleModels2Response()
                req.provider = Setting.SettingForTecDoc.Provider 'TecDoc WS ID
                req.lang = Setting.SettingForTecDoc.Lang 'Language
                req.countriesCarSelection = Setting.SettingForTecDoc.CountryGroup 'Kód země podle TecDoc (Random carStr from getCountryDesignation)
                req.manuId = CarManufacturer 'ID Výrobce
                req.carType = CarType '1 - pro osobní vozidla, 2 - pro užitková vozidla
                req.evalFavor = False
                req.countryGroupFlag = False

                drt = TecDoc.TecDocWebService.getVehicleModels2(req)

                Dim lstview As Infragistics.Win.UltraWinListView.UltraListViewItem


                ' Each model becomes one item keyed by modelId, with the construction start and
                ' end in the first two sub-columns.
                For Each drs In drt.data.array
                    lstview = New Infragistics.Win.UltraWinListView.UltraListViewItem()
                    Me.lstCarModels.Items.Add(lstview)
                    lstview.Key = drs.modelId
                    lstview.Value = drs.modelname
                    ' Missing years come through GetValueOrDefault as 0 before they are formatted.
                    lstview.SubItems(0).Value = ReformatContructionDate(drs.yearOfConstrFrom.GetValueOrDefault())
                    lstview.SubItems(1).Value = ReformatContructionDate(drs.yearOfConstrTo.GetValueOrDefault())
                    ' Tag holds the header text: the model name, then the from and to dates in
                    ' parentheses, each date preceded by a localized word.
                    lstview.Tag = drs.modelname & " (" & Translator.LocalizedStringByKey("<LS:128#>") & " " & ReformatContructionDate(drs.yearOfConstrFrom.GetValueOrDefault()) & " " & Translator.LocalizedStringByKey("<LS:129#>") & " " & ReformatContructionDate(drs.yearOfConstrTo.GetValueOrDefault()) & ")"
                Next
                With lstCarModels
                    If .Items.Count > 0 Then
                        ' Uses the same preselection pattern as the manufacturer list, but writes
                        ' to the MODEL header.
                        If SelectedID > -1 Then
                            Dim i As Integer
                            For i = 0 To .Items.Count - 1
                                If .Items(i).Key = SelectedID Then
                                    .Items(i).Activate()
                                    .Items(i).BringIntoView()
                                    .SelectedItems.Clear()
                                    .SelectedItems.Add(.Items(i))
                                    eBarTecDoc.Groups("MODEL").Text = .Items(i).Tag & ""
                                    Exit Try
                                End If

                            Next
                        End If
                        .Items(0).Activate()

                    End If
                End With

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Finally restores both cursors even when the web call fails; InProgress is reset
            ' after the Try block.
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Try
        Me.InProgress = False
    End Sub

    ''' <summary>
    ''' Enabling depends on CarType, not on the model ID, so a model of -1 with a valid car type
    ''' still sends a request.
    ''' </summary>
    Private Sub LoadCarEngines(ByVal CarType As Integer, ByVal CarManufacturer As Integer, ByVal CarModel As Integer, Optional ByVal SelectedID As Integer = -1)
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Me.InProgress = True
        Dim drt As Core.TecDocProxy.VehicleSimplifiedSelection4Response
        Dim drs As Core.TecDocProxy.VehicleSimplifiedSelection4Record
        Dim req As Core.TecDocProxy.VehicleSimplifiedSelectionRequest
        Dim im As Integer
        Dim lstview As Infragistics.Win.UltraWinListView.UltraListViewItem
        Dim wr As String
        Try
            Me.lstEngines.Items.Clear()


            If CarType = -1 Then

                lstEngines.Enabled = False
            Else
                lstEngines.Enabled = True
                req = New Core.TecDocProxy.VehicleSimplifiedSelectionRequest()
                drt = New Core.TecDocProxy.VehicleSimplifiedSelection4Response()

                req.provider = Setting.SettingForTecDoc.Provider 'TecDoc WS ID
                req.lang = Setting.SettingForTecDoc.Lang 'Language
                req.countriesCarSelection = Setting.SettingForTecDoc.CountryGroup 'Kód země podle TecDoc (Random carStr from getCountryDesignation)
                req.countryGroupFlag = False

                req.carType = CarType '1 - pro osobní vozidla, 2 - pro užitková vozidla

                req.manuId = CarManufacturer
                req.modId = CarModel
                req.linked = False
                req.favouredList = 1
                ' When the first request, sent with favouredList 1, returns no rows, it is
                ' repeated with favouredList 0. The second result is used whether or not it is
                ' empty.
                drt = TecDoc.TecDocWebService.getVehicleSimplifiedSelection4(req)
                If drt.data.array.Length = 0 Then
                    req.favouredList = 0
                    drt = TecDoc.TecDocWebService.getVehicleSimplifiedSelection4(req)
                End If

                For Each drs In drt.data.array
                    wr = ""
                    ' Joins the motor codes, each with a leading space, so the codes ABC and XYZ
                    ' give " ABC XYZ"; a record with no codes gives an empty string.
                    For im = 0 To drs.motorCodes.array.Length - 1
                        wr &= " " & drs.motorCodes.array(im).motorCode
                    Next
                    lstview = New Infragistics.Win.UltraWinListView.UltraListViewItem()
                    Me.lstEngines.Items.Add(lstview)
                    ' Items are keyed by carId, which is the engine ID that SearchCar passes back
                    ' in as SelectedID.
                    lstview.Key = drs.carDetails.carId
                    lstview.Value = drs.carDetails.carName
                    ' Power shows as, for example, "105hp/77kw" for 105 hp and 77 kW; missing
                    ' values show as 0.
                    lstview.SubItems(0).Value = drs.carDetails.powerHpFrom.GetValueOrDefault() & "hp/" & drs.carDetails.powerKwFrom.GetValueOrDefault() & "kw"
                    lstview.SubItems(1).Value = wr

                    lstview.SubItems(2).Value = ReformatContructionDate(drs.carDetails.yearOfConstrFrom.GetValueOrDefault())
                    lstview.SubItems(3).Value = ReformatContructionDate(drs.carDetails.yearOfConstrTo.GetValueOrDefault())
                    ' With the example values, Tag becomes "name (105hp/77kw,  ABC XYZ)", with two
                    ' spaces after the comma because the motor-code text starts with a space.
                    lstview.Tag = drs.carDetails.carName & " (" & drs.carDetails.powerHpFrom.GetValueOrDefault() & "hp/" & drs.carDetails.powerKwFrom.GetValueOrDefault() & "kw, " & wr & ")"

                Next

                With lstEngines
                    If .Items.Count > 0 Then
                        If SelectedID > -1 Then
                            Dim i As Integer
                            For i = 0 To .Items.Count - 1
                                If .Items(i).Key = SelectedID Then
                                    .Items(i).Activate()
                                    .Items(i).BringIntoView()
                                    .SelectedItems.Clear()
                                    .SelectedItems.Add(.Items(i))
                                    ' Uses the same preselection pattern, writing to the ENGINE
                                    ' header.
                                    eBarTecDoc.Groups("ENGINE").Text = .Items(i).Tag & ""
                                    Exit Try
                                End If

                            Next
                        End If
                        .Items(0).Activate()

                    End If
                End With

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        ' Runs after the Try block rather than in a Finally, but the Catch handles every
        ' exception, so these resets also follow a failed load.
        Me.InProgress = False
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub


End Class
