Imports Core
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Ixleza.Controls

''' <summary>
''' Formulář, který umožňuje vybrat vozidlo opět generické napříč moduly. 
''' </summary>
''' <remarks></remarks>
Public Class frmVozidloTecDoc

#Region " Properties "

    ''' <summary>
    ''' -1 means nothing chosen. SetButtonLayout treats only ids above 0 as chosen. iCarTypeID is
    ''' passed as the car type to the model and engine loads.
    ''' </summary>
    Property iCarTypeID As Integer = 1
    Property iManuID As Integer = -1
    Property iModelID As Integer = -1
    Property iEngineID As Integer = -1

    ''' <summary>
    ''' Definuje skup jen informaci kterou mužeme načíst v TecDoc systému. 
    ''' </summary>
    ''' <remarks></remarks>
    Enum TecDocGroupsSection
        ''' <summary>
        ''' Each value maps to one tab in ActivateTecDocGroup.
        ''' </summary>
        Manufacturer = 1
        Model = 2
        Engine = 3
    End Enum

#End Region

#Region " Constructor "

    Private InProgress As Boolean = False

    Public Sub New(ByVal CarType As Integer, ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer)

        MyBase.New()
        InitializeComponent()

        'Vyčistíme texty na tlačítkách
        btnVyrobce.Text = ""
        btnVyrobce.Enabled = False
        btnModel.Text = ""
        btnModel.Enabled = False
        btnMotor.Text = ""
        btnMotor.Enabled = False

        ' Manufacturers are loaded for the given car type during construction, before the form is
        ' shown. The passed manufacturer, model and engine are preselected when given, and
        ' SetButtonLayout shows only the buttons that got a text. A vehicle with no catalogue link
        ' (-1, or 0 from a NULL) starts at car type 1.
        If CarType < 1 Then CarType = 1
        LoadCarManufacturers(CarType, ManuID)
        If ManuID > 0 Then LoadCarModels(CarType, ManuID, ModelID)
        If ManuID > 0 AndAlso ModelID > 0 Then LoadCarEngines(CarType, ManuID, ModelID, EngineID)
        iCarTypeID = CarType
        iManuID = ManuID
        iModelID = ModelID
        iEngineID = EngineID
        SetButtonLayout()

    End Sub

#End Region

    ''' <summary>
    ''' One proxy instance per form serves all three lookups.
    ''' </summary>
    Private tecdoc As New TecDocProxy.TecdocToCatService

#Region " Načítání vozidla - TecDoc "

    ''' <summary>
    ''' Funkce,která načítá výrobce kamionů do ListView. 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadCarManufacturers(ByVal CarType As Integer, ByVal SelectedID As Integer)


        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()
        ' The wait cursor is set on this form and on the main form. Both are reset to Default once
        ' the load ends.
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)
        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()

        Try
            InProgress = True
            'Vyčistíme list
            lstCarManufacturers.Enabled = False
            lstCarManufacturers.Items.Clear()
            'Pokud je vybraný typ vozidla nahodnocený -1 tak práve nemáme ještě vybraný typ a tedy nemůžeme zobrazit, kteří vyrobci odpovídají výběru
            If CarType = -1 Then
                lstCarManufacturers.Enabled = False
                Exit Try
            Else
                lstCarManufacturers.Enabled = True
            End If

            'Vytvoření requestu
            Dim Vehicleman As New TecDocProxy.VehicleManufacturers2Request
            Vehicleman.provider = CInt(Setting.SettingForTecDoc.Provider)
            Vehicleman.lang = Setting.SettingForTecDoc.Lang
            Vehicleman.countriesCarSelection = Setting.SettingForTecDoc.CountryGroup
            Vehicleman.countryGroupFlag = False
            Vehicleman.evalFavor = False
            Vehicleman.carType = CarType
            Vehicleman.favouredList = 1


            'Vytvoření responseu
            Dim VehicleDet As New TecDocProxy.VehicleManufacturers2Response

            'Načtení výroců vozidla podle kritérií
            VehicleDet = tecdoc.getVehicleManufacturers2(Vehicleman)

            Dim model As TecDocProxy.VehicleManufacturers2Record

            'Naplnění listu z výsledků pomocí cyklu
            For Each model In VehicleDet.data.array
                Dim Item As New Infragistics.Win.UltraWinListView.UltraListViewItem
                'Přiřazení hodnot do listitemu
                'Klíčem je id výrobce, ten nám poté slouží pro daší požadavek callback
                Item.Key = model.manuId
                Item.Value = model.manuName
                ' Tag holds the caption that the selection handler puts on btnVyrobce.
                Item.Tag = model.manuName
                'Přidáme item do itemsu v ListView
                lstCarManufacturers.Items.Add(Item)
            Next

            'Pokud máme nějaký item v listu Výrobců, tak jej přes cyklus najdeme a pokud je zadáno, 
            'tak aktivujeme item jinak se activuje první v pořadí z ListView
            With lstCarManufacturers
                ' An empty response leaves the list empty and nothing activated. The buttons are
                ' left unchanged.
                If .Items.Count > 0 Then
                    'Jestliže je nastaveno od nadřízeného formu nastavení, ovlivñì se focus na dané item.
                    'Tato funkce vyvolá Event ItemActivated, tudíž zde nemusí být vše instančně načítáno.
                    If SelectedID > 1 Then
                        For i As Integer = 0 To .Items.Count - 1
                            ' If no row matches SelectedID, nothing is activated or selected and
                            ' the button text stays as it was. The same holds in the model and
                            ' engine loads.
                            If .Items(i).Key = SelectedID Then
                                .Items(i).Activate()
                                .Items(i).BringIntoView()
                                .SelectedItems.Clear()
                                .SelectedItems.Add(.Items(i))
                                ' Appending "" turns a Nothing Tag into an empty string, so
                                ' SetButtonLayout can read Text.Length.
                                btnVyrobce.Text = .Items(i).Tag & ""
                                Exit For
                            End If
                        Next
                    Else
                        'Jinak vše toto načítáme, protože nám funkce nevyvolá item activate u prvního itemu ListView.
                        .Items(0).Activate()
                    End If
                End If
            End With

            ' Reached only on a full load. Exit Try on CarType -1 leaves the list disabled.
            lstCarManufacturers.Enabled = True
            InProgress = False

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            'Z důvodu správného vykreslovaní progress baru. 
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)
            'Z důvodu správného vykreslovaní progress baru. 
            Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' Funkce která načítá modely vybraného typu a výrobce kumionů do ListView, a Automaticky v závislosti od volby aktivuje Item
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadCarModels(ByVal CarType As Integer, ByVal CarManufacturer As Integer, ByVal SelectedID As Integer)

        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)
        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()

        InProgress = True

        Try
            'Vyčistíme list
            lstCarModels.Items.Clear()

            'Pokud nemáme vybraného výrobce, tak nastavíme List, jako disable a opustíme proceduru. 
            'Jestliže máme výrobce vybraného, tak list enable. Snažím se pracovat ve správném pořadí menu - první výrobce - poté model atd. 
            If CarManufacturer = -1 Then
                lstCarModels.Enabled = False : Exit Try
            Else
                lstCarModels.Enabled = True
            End If

            'Vytvoření requestu
            Dim ModelsRequest As New TecDocProxy.VehicleModels2Request
            Dim ModelsResponse As New TecDocProxy.VehicleModels2Response

            ModelsRequest.provider = CInt(Setting.SettingForTecDoc.Provider)
            ModelsRequest.lang = Setting.SettingForTecDoc.Lang
            ModelsRequest.countriesCarSelection = Setting.SettingForTecDoc.CountryGroup
            ModelsRequest.manuId = CarManufacturer
            ModelsRequest.carType = CarType
            ModelsRequest.evalFavor = False
            ModelsRequest.countryGroupFlag = False


            ModelsResponse = tecdoc.getVehicleModels2(ModelsRequest)


            Dim Item As TecDocProxy.VehicleModels2Record

            'Přiřazeni vložně dat do listu
            For Each Item In ModelsResponse.data.array
                Dim ListItem As New Infragistics.Win.UltraWinListView.UltraListViewItem
                ' The item is added to the list before its SubItems are indexed, so SubItems
                ' follow the columns of lstCarModels. Index 0 is "Vyrobeno od" and index 1 is
                ' "Vyrobeno do", as set in the designer.
                lstCarModels.Items.Add(ListItem)
                'klíčem je id modelu tedy Model Code, ten nám poté slouží pro daší požadavek callback
                ListItem.Key = Item.modelId
                ListItem.Value = Item.modelname
                ListItem.SubItems.Item(0).Value = ReformatContructionDate(Item.yearOfConstrFrom.GetValueOrDefault)
                ListItem.SubItems.Item(1).Value = ReformatContructionDate(Item.yearOfConstrTo.GetValueOrDefault)
                ' Tag is the caption shown on btnModel. Example: "Name (03.2005 -  nyní)", with
                ' two spaces after the dash as built here.
                ListItem.Tag = Item.modelname & " (" & ReformatContructionDate(Item.yearOfConstrFrom.GetValueOrDefault) & " -  " & ReformatContructionDate(Item.yearOfConstrTo.GetValueOrDefault) & ")"
            Next Item

            'Po načtení Listu, ověříme, zdali máme nějaký item v listu Modelu, pokud je zadáno, tak focus dostane item.
            With lstCarModels
                If .Items.Count > 0 Then
                    If SelectedID > -1 Then
                        'Jestliže je nastaveno od nadřízeného formu nastavení, ovlivñì se focus na dané item.
                        'Tato funkce vyvolá Event ItemActivated, tudíž zde nemusí být vše instančně načítáno.
                        For i As Integer = 0 To .Items.Count - 1
                            If .Items(i).Key = SelectedID Then
                                .Items(i).Activate()
                                .Items(i).BringIntoView()
                                .SelectedItems.Clear()
                                .SelectedItems.Add(.Items(i))
                                btnModel.Text = .Items(i).Tag & ""
                                Exit For
                            End If
                        Next
                    Else
                        'Jinak vše toto načítáme, protože nám funkce nevyvolá item activate u prvního itemu ListView.
                        .Items(0).Activate()
                    End If
                End If
            End With

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        End Try

        ' This runs after the Try block, so it also runs when the Catch has handled an exception.
        InProgress = False


        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)
        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Funkce která načítá motory pro zvlený typ vozidla, výrobce a model. Načítá a focusuje automaticky první item. 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadCarEngines(ByVal CarType As Integer, ByVal CarManufacturer As Integer, ByVal CarModel As Integer, Optional ByVal SelectedID As Integer = -1)


        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)

        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()

        InProgress = True

        Try
            'Vyčistíme list
            lstEngines.Items.Clear()

            'Kontrola, jestili máme zadaný typ vozidla, tak máže probíhat načítání dat. Jestliže nemáme, nebudeme list enablim a máže probíhat další logika formu.
            If CarType = -1 Then
                lstEngines.Enabled = False
                Exit Try
            Else
                lstEngines.Enabled = True
            End If

            'Vytvoření requestu
            Dim EngineRequest As New TecDocProxy.VehicleSimplifiedSelectionRequest
            Dim EngineResponse As New TecDocProxy.VehicleSimplifiedSelection4Response

            EngineRequest.provider = CInt(Setting.SettingForTecDoc.Provider)
            EngineRequest.lang = Setting.SettingForTecDoc.Lang
            EngineRequest.countriesCarSelection = Setting.SettingForTecDoc.CountryGroup
            EngineRequest.countryGroupFlag = False
            EngineRequest.carType = CStr(CarType)
            EngineRequest.manuId = CarManufacturer
            EngineRequest.modId = CarModel
            EngineRequest.linked = False
            EngineRequest.favouredList = 1

            EngineResponse = tecdoc.getVehicleSimplifiedSelection4(EngineRequest)

            ' When the favoured-list query returns no engines, the same request is sent again with
            ' favouredList set to 0. The list ends up empty only when both calls return nothing.
            If EngineResponse.data.array.Length = 0 Then
                EngineRequest.favouredList = 0
                EngineResponse = tecdoc.getVehicleSimplifiedSelection4(EngineRequest)
            End If

            Dim Item As TecDocProxy.VehicleSimplifiedSelection4Record
            Dim i As Integer
            Dim MotorCode As String

            For Each Item In EngineResponse.data.array
                MotorCode = ""
                ' Motor codes are joined with a leading space before each code, so codes A and B
                ' give " A B". The same text, leading space included, goes into the sub item and
                ' into the Tag.
                For i = 0 To Item.motorCodes.array.Length - 1
                    MotorCode &= " " & Item.motorCodes.array(i).motorCode
                Next

                Dim ListItem As New Infragistics.Win.UltraWinListView.UltraListViewItem
                lstEngines.Items.Add(ListItem)
                'klíčem je id vozidla, ten nám poté slouží pro daší požadavek callback
                ListItem.Key = Item.carDetails.carId
                ListItem.Value = Item.carDetails.carName
                ' Power text is built as hp/kw, for example 110 and 81 give "110hp/81kw". A
                ' missing value shows as 0.
                ListItem.SubItems.Item(0).Value = "" & Item.carDetails.powerHpFrom.GetValueOrDefault & "hp/" & Item.carDetails.powerKwFrom.GetValueOrDefault & "kw"
                ListItem.SubItems.Item(1).Value = MotorCode
                ' Indexes 2 and 3 are the "rvod" and "rvdo" columns of lstEngines. 0 and 1 are
                ' power and motor code.
                ListItem.SubItems.Item(2).Value = ReformatContructionDate(Item.carDetails.yearOfConstrFrom.GetValueOrDefault(0))
                ListItem.SubItems.Item(3).Value = ReformatContructionDate(Item.carDetails.yearOfConstrTo.GetValueOrDefault(0))
                ' Tag is the caption shown on btnMotor when this row is selected. Example: "Name
                ' (110hp/81kw,  A B)".
                ListItem.Tag = Item.carDetails.carName & " (" & Item.carDetails.powerHpFrom.GetValueOrDefault & "hp/" & Item.carDetails.powerKwFrom.GetValueOrDefault & "kw, " & MotorCode & ")"

            Next Item

            'Po načtení Listu, ověříme, zdali máme nějaký item v listu Motorů, pokud je zadáno, tak focus dostane item.
            With lstEngines
                If .Items.Count > 0 Then
                    If SelectedID > -1 Then
                        'Jestliže je nastaveno od nadřízeného formu nastavení, ovlivñì se focus na dané item.
                        'Tato funkce vyvolá Event ItemActivated, tudíž zde nemusí být vše instančně načítáno.
                        For i = 0 To .Items.Count - 1
                            If .Items(i).Key = SelectedID Then
                                .Items(i).Activate()
                                .Items(i).BringIntoView()
                                .SelectedItems.Clear()
                                .SelectedItems.Add(.Items(i))
                                btnMotor.Text = .Items(i).Tag & ""
                                Exit For
                            End If
                        Next
                    Else
                        'Jinak vše toto načítáme, protože nám funkce nevyvolá item activate u prvního itemu ListView.
                        .Items(0).Activate()
                    End If
                End If
            End With

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        End Try

        InProgress = False


        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)
        'Z důvodu správného vykreslovaní progress baru. 
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Procedura pro načítání modelů, které jsou zavislé od vyrobce a jeho typu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstCarManufacturers_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstCarManufacturers.ItemDoubleClick

        If iLoading Then Exit Sub

        ' Passing -1 as SelectedID makes LoadCarModels activate the first model instead of looking
        ' up a preselected one.
        LoadCarModels(iCarTypeID, CInt(e.Item.Key), -1)
        'Aktivuj irelevantní záložku
        ActivateTecDocGroup(TecDocGroupsSection.Model)

        'Zobraz buttony a schovej nepoužité
        SetButtonLayout()

    End Sub

    ''' <summary>
    ''' Procedura pro výběr vyrobce, a namapování do Buttonu v PAnelu. 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstCarManufacturers_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstCarManufacturers.ItemSelectionChanged

        ' Changing the manufacturer invalidates the model and engine below it. Their ids and
        ' captions are therefore reset in the lines that follow.
        If e.SelectedItems.Count > 0 Then
            btnVyrobce.Text = CStr(e.SelectedItems(0).Tag)
            iManuID = CInt(e.SelectedItems(0).Key)
        Else
            btnVyrobce.Text = ""
            iManuID = -1
        End If

        'Vyvolej vymazání irelevantních filtrů
        btnModel.Text = ""
        iModelID = -1
        btnMotor.Text = ""
        iEngineID = -1

        'Zobraz buttony a schovej nepoužité
        SetButtonLayout()

    End Sub

    ''' <summary>
    ''' Procedura pro načítání motorů, které jsou zavislé od vyrobce a jeho typu, modelu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstCarModels_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstCarModels.ItemDoubleClick

        If iLoading Then Exit Sub

        ' The manufacturer id is taken from the current selection in lstCarManufacturers, not from
        ' iManuID. A manufacturer row must be selected when this runs, or SelectedItems(0) has no
        ' item.
        LoadCarEngines(iCarTypeID, CInt(lstCarManufacturers.SelectedItems(0).Key), CInt(e.Item.Key), -1)
        'Aktivuj irelevantní záložku
        ActivateTecDocGroup(TecDocGroupsSection.Engine)

        'Zobraz buttony a schovej nepoužité
        SetButtonLayout()


    End Sub

    ''' <summary>
    ''' Procedura pro výběr modelu, a namapování do Buttonu v PAnelu. 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstCarModels_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstCarModels.ItemSelectionChanged

        If iLoading Then Exit Sub

        ' Changing the model resets only the engine. The manufacturer choice is kept.
        If e.SelectedItems.Count > 0 Then
            btnModel.Text = CStr(e.SelectedItems(0).Tag)
            iModelID = CInt(e.SelectedItems(0).Key)
        Else
            btnModel.Text = ""
            iModelID = -1
        End If

        'Vyvolej vymazání irelevantních filtrů
        btnMotor.Text = ""
        iEngineID = -1

        'Zobraz buttony a schovej nepoužité
        SetButtonLayout()

    End Sub

    ''' <summary>
    ''' Procedure for action when we choose motor, a package yes is setted as DialogResult OK
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstEngines_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstEngines.ItemDoubleClick

        ' Double-click, or Enter through lstEngines_KeyPress, is the only path in this form that
        ' closes with OK. The ids set by the selection handlers are returned as they stand.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Procedura pro výběr motor, a namapování do Buttonu v PAnelu. 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstEngines_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstEngines.ItemSelectionChanged

        If iLoading Then Exit Sub

        If e.SelectedItems.Count > 0 Then
            btnMotor.Text = CStr(e.SelectedItems(0).Tag)
            ' iEngineID, together with iManuID and iModelID, is what the calling screen reads
            ' after the dialog closes.
            iEngineID = CInt(e.SelectedItems(0).Key)
        Else
            btnMotor.Text = ""
            iEngineID = -1
        End If
        SetButtonLayout()

    End Sub

    ''' <summary>
    ''' Aktivace daného záložkového ovladače. 
    ''' </summary>
    ''' <param name="Section">Sekce na kterou chceme focusovat.</param>
    ''' <remarks></remarks>
    Private Sub ActivateTecDocGroup(ByVal Section As TecDocGroupsSection)

        Select Case Section

            Case TecDocGroupsSection.Manufacturer
                ' These strings must match the UltraTab Key values set in the designer: "Vyrobce",
                ' "Model" and "Motor".
                tbSelector.Tabs("Vyrobce").Selected = True
                lstCarManufacturers.Focus()

            Case TecDocGroupsSection.Model
                tbSelector.Tabs("Model").Selected = True
                lstCarModels.Focus()

            Case TecDocGroupsSection.Engine
                tbSelector.Tabs("Motor").Selected = True
                lstEngines.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Funkce, která pro naší potřebu rozdělí datum výroby modelu v daném formátu. 
    ''' </summary>
    ''' <returns>Vrací datum v požadovaném formátu</returns>
    ''' <param name="d">Datum výroby ve formátu RRRRMM</param>
    ''' <remarks></remarks>
    Private Function ReformatContructionDate(ByVal d As Integer) As String
        ' d is read as YYYYMM, for example 200503 gives "03.2005" and 199812 gives "12.1998". A
        ' missing year arrives as 0 through GetValueOrDefault and shows "nyní", for both the start
        ' and the end of production.
        If d > 0 Then
            Return Mid(CStr(d), 5, 2) & "." & Microsoft.VisualBasic.Left(CStr(d), 4)
        Else
            Return "nyní"
        End If
    End Function

#Region " Buttons handlers "

    Private Sub btnVyrobce_Click(sender As System.Object, e As System.EventArgs) Handles btnVyrobce.Click
        ActivateTecDocGroup(TecDocGroupsSection.Manufacturer)
    End Sub

    Private Sub btnModel_Click(sender As System.Object, e As System.EventArgs) Handles btnModel.Click
        ActivateTecDocGroup(TecDocGroupsSection.Model)
    End Sub

    Private Sub btnMotor_Click(sender As System.Object, e As System.EventArgs) Handles btnMotor.Click
        ActivateTecDocGroup(TecDocGroupsSection.Engine)
    End Sub

    ''' <summary>
    ''' Funkce která schovávájí a zobracují relevatní buttony s ohledem na kontext menu a výběru hodnot ve stavuidla na daném formuláři. 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetButtonLayout()

        'Model
        If iModelID > 0 Then
            ' The engine button is enabled only for a model id above 0, so both -1 and 0 disable
            ' it.
            btnMotor.Enabled = True
        Else
            btnMotor.Enabled = False
        End If


        'Výrobce
        If iManuID > 0 Then
            ' The model button is enabled only for a manufacturer id above 0.
            btnModel.Enabled = True
        Else
            btnModel.Enabled = False
        End If

        ' The manufacturer step can always be reopened.
        btnVyrobce.Enabled = True

        'Kontrola zdali je vypsaná nějaký text a aktivují se relevantní buttony
        If btnVyrobce.Text.Length > 0 Then
            ' Visibility depends on the caption text, not on the id. A button can be visible but
            ' disabled, or enabled but hidden.
            btnVyrobce.Visible = True
        Else
            btnVyrobce.Visible = False
        End If
        If btnModel.Text.Length > 0 Then
            btnModel.Visible = True
        Else
            btnModel.Visible = False
        End If
        If btnMotor.Text.Length > 0 Then
            btnMotor.Visible = True
        Else
            btnMotor.Visible = False
        End If
    End Sub

#End Region

    Private iLoading As Boolean = False

    Private Sub lstCarManufacturers_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstCarManufacturers.ItemActivated

    End Sub

    ''' <summary>
    ''' Poklud stiskem klavesy : Enter, tak nám podle Itemu který je vybraný pokračuje formulář dal.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstCarManufacturers_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lstCarManufacturers.KeyPress

        Select Case Asc(e.KeyChar)
            ' 13 is the carriage return sent by Enter. It reuses the double-click handler with the
            ' first selected row, so keyboard and mouse take the same path.
            Case 13
                If lstCarManufacturers.SelectedItems.Count > 0 Then
                    lstCarManufacturers_ItemDoubleClick(sender, New Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs(lstCarManufacturers.SelectedItems(0)))
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Poklud stiskem klavesy : Enter, tak nám podle Itemu který je vybraný pokračuje formulář dal.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstCarModels_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lstCarModels.KeyPress
        Select Case Asc(e.KeyChar)
            Case 13
                If lstCarModels.SelectedItems.Count > 0 Then
                    lstCarModels_ItemDoubleClick(sender, New Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs(lstCarModels.SelectedItems(0)))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Poklud stiskem klavesy : Enter, tak nám podle Itemu který je vybraný pokračuje formulář dal.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstEngines_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lstEngines.KeyPress

        Select Case Asc(e.KeyChar)
            Case 13
                If lstEngines.SelectedItems.Count > 0 Then
                    ' Enter on an engine closes the dialog with OK, as a double-click does.
                    lstEngines_ItemDoubleClick(sender, New Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs(lstEngines.SelectedItems(0)))
                End If
        End Select

    End Sub

    Private Sub frmVozidloTecDoc_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the form regains activation, so focus returns to the
        ' manufacturer list even when another tab is showing.
        lstCarManufacturers.Focus()
    End Sub

#End Region

End Class
