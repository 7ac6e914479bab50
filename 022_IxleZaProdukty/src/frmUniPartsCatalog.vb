''' <summary>
''' Lists the products linked to the folder picked in CtlEshopStructure1, with stock quantities and
''' customer prices, in IxleZaGrid1. Selecting a folder stores its ID and calls Nacist. Nacist runs
''' a SQL query for the rows, then writes prices and a concrete product ID into each bound row from
''' a price lookup for the current partner and recipient. The grid's layout and row handlers style
''' the columns and pick stock icons per cell. The toolbar reloads, exports, or toggles the PC
''' columns through SetColumnLayout. A private event refreshes the caption's partner text, and that
''' handler is detached when the form is disposed.
''' </summary>
Public Class frmUniPartsCatalog
    ''' <summary>
    ''' Folder ID placed in the query's WHERE clause. It stays -1 until the first OnSelect, so a
    ''' refresh before any selection queries folder -1.
    ''' </summary>
    Private IDFolder As Integer = -1

    ''' <summary>
    ''' WithEvents lets the Handles clause on eh_NewPrivateEvent subscribe automatically.
    ''' ThisDisposed undoes that and disposes this source.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' The handler is removed before Dispose so the event source no longer holds this form or calls
    ''' into it after disposal.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler Me.SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub

    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        Try
            ' Events can still arrive after the form is gone, and touching ICaptionEditForm1 then
            ' would throw. Such calls return at once.
            If Me.IsDisposed Then Exit Sub
            Select Case IDEvent
                Case Core.NETCore.Events.Enums.EventsPrivate.AktualizeHeader
                    ' A partner counts as selected only when its ID is above zero. The constructor
                    ' and Nacist apply the same rule, so all three places show the same caption
                    ' text.
                    If Core.CurrentConnection.mdCurrent.IDPartner > 0 Then
                        ICaptionEditForm1.Description = "Partner: " & Core.NETCore.Partneri.Partner.Nazev(Core.CurrentConnection.mdCurrent.IDPartner)
                    Else
                        ICaptionEditForm1.Description = ""
                    End If
            End Select
        Catch ex As Exception
            ' Failures go to the shared error handler with this method's identity instead of
            ' reaching the code that raised the event.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the folder tree and sets the caption only. The grid stays empty until a folder is
    ''' selected or Aktualizovat is clicked.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CtlEshopStructure1.Init(-1)

        If Core.CurrentConnection.mdCurrent.IDPartner > 0 Then
            ICaptionEditForm1.Description = "Partner: " & Core.NETCore.Partneri.Partner.Nazev(Core.CurrentConnection.mdCurrent.IDPartner)
        Else
            ICaptionEditForm1.Description = ""
        End If
    End Sub

    ''' <summary>
    ''' Each selection replaces IDFolder and reruns the whole query and price lookup, with no
    ''' caching between folders.
    ''' </summary>
    Private Sub CtlEshopStructure1_OnSelect(ID As Integer) Handles CtlEshopStructure1.OnSelect
        IDFolder = ID
        Nacist()
    End Sub

    ''' <summary>
    ''' Works in two phases: the query fills the grid with prices at 0.00 and IDProdukt at -1, then
    ''' a second pass maps each group row to a product and overwrites those placeholders. It also
    ''' refreshes the caption on every load.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim _mena As String = ""
            ' The currency code comes from the partner's own currency when a partner is selected.
            ' Otherwise it comes from the default currency, and it is repeated in both Mena
            ' columns of every row.
            If Core.CurrentConnection.mdCurrent.IDPartner > 0 Then
                Dim _IDPartner As Integer = Core.CurrentConnection.mdCurrent.IDPartner
                ICaptionEditForm1.Description = "Partner: " & Core.NETCore.Partneri.Partner.Nazev(_IDPartner)
                With Core.NETCore.Partneri.Partner.Currency(_IDPartner)
                    _mena = .Zkratka
                End With
            Else
                ICaptionEditForm1.Description = ""
                With Core.NETCore.WorldRegions.Currency.Currency
                    _mena = .Zkratka
                End With
            End If
            ' The code is pasted inside a quoted SQL literal, so each single quote is doubled to
            ' keep the literal closed. For example, A'B becomes A''B.
            _mena = Replace(_mena, "'", "''")
            ' One row per product linked to the folder, ordered by Kod_Zbozi. Only the image row
            ' with the highest ID per product is joined, so each product gets at most one image.
            ' Sklad1 is FIFO minus reservations over child products in the session warehouse;
            ' children holding 10 with 2 reserved and 5 with none give 13. Sklad2 covers the other
            ' level-1 warehouses, and Sklad3 is supplier stock. isnull turns missing sums into
            ' 0.00. Kosik is an empty placeholder for the button column.
            Dim _query As String = "SELECT" & _
                "			Skupiny.ID, " & _
                "				-1 as IDProdukt, " & _
                "				Obrazky.Obrazek , " & _
                "				Skupiny.Kod_Zbozi as Cislo, " & _
                "				Skupiny.TecDoc_BrandName as Znacka, " & _
                "				Skupiny.Eshop_Popis as Popis, " & _
                "				isnull(Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') as Nazev , " & _
                "				isnull(Sklady1.Skladem,0.00) as Sklad1, " & _
                "				isnull(Sklady2.Skladem,0.00) as Sklad2, " & _
                "				isnull(StavyDodavatele.Skladem,0.00) as Sklad3, " & _
                "				0.00 as MOC, " & _
                "				0.00 as PC, " & _
                "				0.00 as MOC_DPH , " & _
                "				0.00 as PC_DPH, " & _
                "				'' as Kosik, " & _
                "				'" & _mena & "' as Mena1 , " & _
                "				'" & _mena & "' as Mena2 " & _
                " FROM" & _
                "			SKLAD_Produkty_EshopStructure_Connection Spojeni with (nolock) " & _
                "				JOIN " & _
                "				SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Spojeni.ID_Skupina " & _
                "				LEFT JOIN " & _
                "				SKLAD_CIS_Nazvy Nazvy with (nolock)  ON Nazvy.ID=Skupiny.ID_Nazev " & _
                "				LEFT JOIN " & _
                "				(SELECT max(sortindex) as SortIndex , max(ID) as ID , ID_Produkt   FROM SKLAD_Produkty_Obrazky with (nolock) GROUP BY ID_Produkt) PrvniObrazek ON PrvniObrazek.ID_Produkt=Skupiny.ID " & _
                "				LEFT JOIN " & _
                "				SKLAD_Produkty_Obrazky Obrazky with (nolock) ON Obrazky.ID=PrvniObrazek.ID " & _
                "				LEFT JOIN " & _
                "				(SELECT Sum(MJ_FIFO) - SUM(isnull(MJ_Rezervace,0.00)) as Skladem, p.ID_Parent FROM SKLAD_Karty s JOIN SKLAD_Produkty P ON s.id_produkt=p.ID  WHERE s.ID_Sklad = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY p.ID_Parent) Sklady1 " & _
                "				ON Sklady1.ID_Parent=Skupiny.ID " & _
                "				LEFT JOIN " & _
                "				(SELECT Sum(MJ_FIFO) - SUM(isnull(MJ_Rezervace,0.00)) as Skladem, p.ID_Parent FROM SKLAD_Karty s JOIN SKLAD_Produkty P ON s.id_produkt=p.ID  WHERE s.ID_Sklad IN (SELECT ID FROM Provozovny_Cis_Sklady WHERE ID_Level=1) AND s.ID_Sklad != " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY p.ID_Parent) Sklady2 " & _
                "				ON Sklady2.ID_Parent=Skupiny.ID " & _
                "				LEFT JOIN " & _
                "				(SELECT SUM(MJ_Skladem) as Skladem, ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) StavyDodavatele " & _
                "				ON StavyDodavatele.ID_Skupina=Skupiny.ID" & _
                " WHERE	" & _
                "		Spojeni.ID_Slozka = " & IDFolder & _
                " ORDER BY" & _
                "		Skupiny.Kod_Zbozi "

            ' After this call the grid's IDs and its DataSource are the ones the price pass below
            ' reads. The DataSource is a DataSet whose first table is edited in place.
            IxleZaGrid1.LoadData(_query, False)

            ' Prices are looked up by a concrete product, not by the group in the grid. Each group
            ' ID is first mapped to its prioritised product for the session warehouse, so this
            ' must run after LoadData has filled IxleZaGrid1.IDs.
            Dim oPriorizedProducts = Core.NETCore.Produkty.Produkt.GetPriorizedProducts2(IxleZaGrid1.IDs, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            ' Prices are fetched in one call for all prioritised products, scoped to the current
            ' partner and recipient, instead of one call per row.
            Dim ceny = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Core.CurrentConnection.mdCurrent.IDPartner, Core.CurrentConnection.mdCurrent.IDPrijemce, oPriorizedProducts.ToCollection, False)
            ' Rows of the bound table are changed directly, so the grid shows the new values
            ' without another LoadData.
            Dim dt = CType(IxleZaGrid1.DataSource, DataSet).Tables(0)
            For Each obj As DataRow In dt.Rows
                ' ID is Skupiny.ID from the query, the group, not the product that carries the
                ' price.
                Dim IDSkupina As Integer = obj("ID")
                Dim IDProduct As Integer = oPriorizedProducts.ItemByIDSkupina(IDSkupina).IDProdukt
                Dim oCena = ceny.ItemByIDProdukt(IDProduct)
                ' The placeholder 0.00 values from the query are replaced. PC and MOC take the
                ' CenaProdejniCizi and CenaPultovaCizi values, and the _DPH columns take their
                ' _SDPH counterparts.
                obj("PC") = oCena.CenaProdejniCizi
                obj("MOC") = oCena.CenaPultovaCizi
                obj("PC_DPH") = oCena.CenaProdejniCizi_SDPH
                obj("MOC_DPH") = oCena.CenaPultovaCizi_SDPH
                ' The basket button reads this cell, so it adds the prioritised product and not
                ' the group shown in the row.
                obj("IDProdukt") = IDProduct
            Next
        Catch ex As Exception
            ' If the price phase fails after LoadData, the rows stay visible with 0.00 prices and
            ' IDProdukt -1.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Only the Kosik column reacts. The product passed is the row's IDProdukt, which Nacist's
    ''' second pass sets, so clicks depend on that pass having completed.
    ''' </summary>
    Private Sub IxleZaGrid1_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles IxleZaGrid1.ClickCellButton
        Dim key As String = e.Cell.Column.Key
        Select Case key
            Case "Kosik"
                Core.NETCore.Manager.Manager.GetInterface.AddItemByProduct(e.Cell.Row.Cells("IDProdukt").Value)
        End Select
    End Sub

    ''' <summary>
    ''' Runs when the query's table is bound. Every column key used below must exist in Nacist's
    ''' SELECT list, so renaming a column there means renaming it here too.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.Override.RowSizing = CType(2, Infragistics.Win.UltraWinGrid.RowSizing)

        With e.Layout

            ' Columns are stretched to the grid width. The locked widths below keep the fixed
            ' columns steady, so resizing is taken up by the unlocked Nazev and Popis.
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)

            .Override.RowAlternateAppearance.BackColor = Color.White

            With .Bands(0)
                ' IDProdukt comes from the query but is not in the designer band, so it is hidden
                ' here, once the query's table is bound.
                If .Columns.Exists("IDProdukt") Then .Columns("IDProdukt").Hidden = True

                With .Columns("Cislo")
                    .Width = 100
                    .MaxWidth = 100
                    .MinWidth = 100
                    .LockedWidth = True
                End With

                With .Columns("Znacka")
                    .Width = 100
                    .MaxWidth = 100
                    .MinWidth = 100
                    .LockedWidth = True
                End With

                ' Grid Layout - Nazev
                With .Columns("Nazev")
                End With

                ' Grid Layout - Obrazek
                With .Columns("Obrazek")
                    ' The image column holds the picture from SKLAD_Produkty_Obrazky. The renderer
                    ' draws it as an image scaled without distortion instead of as raw data.
                    Dim r As New Infragistics.Win.EmbeddableImageRenderer
                    r.DrawBorderShadow = False
                    r.MaintainAspectRatio = True
                    .Editor = r
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Width = 140
                    .MaxWidth = 140
                    .MinWidth = 140
                    .LockedWidth = True

                    .CellAppearance.FontData.SizeInPoints = 10
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                    .Header.Caption = ""
                End With

                With .Columns("Popis")
                    .Width = 1500
                    .MinWidth = 200
                End With

                'Grid Layout - Kosik
                With .Columns("Kosik")
                    ' Shown as a cart-image button on every row, whatever its empty text value.
                    ' Clicks are handled in IxleZaGrid1_ClickCellButton.
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    .CellButtonAppearance.Image = My.Resources.shopping_cart
                    .CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Width = 60
                    .MaxWidth = 60
                    .MinWidth = 60
                    .LockedWidth = True

                    .CellAppearance.FontData.SizeInPoints = 10
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                    .Header.Caption = ""
                End With


                ' PC, PC_DPH, MOC and MOC_DPH share the same format, width and bold 12-point font.
                With .Columns("PC")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 100
                    .MaxWidth = 100
                    .MinWidth = 100
                    .LockedWidth = True

                    With .CellAppearance
                        .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .FontData.SizeInPoints = 12
                    End With

                End With

                With .Columns("PC_DPH")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 100
                    .MaxWidth = 100
                    .MinWidth = 100
                    .LockedWidth = True

                    With .CellAppearance
                        .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .FontData.SizeInPoints = 12
                    End With
                End With

                With .Columns("MOC")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 100
                    .MaxWidth = 100
                    .MinWidth = 100
                    .LockedWidth = True

                    With .CellAppearance
                        .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .FontData.SizeInPoints = 12
                    End With
                End With

                With .Columns("MOC_DPH")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 100
                    .MaxWidth = 100
                    .MinWidth = 100
                    .LockedWidth = True

                    With .CellAppearance
                        .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .FontData.SizeInPoints = 12
                    End With
                End With


                ' The three stock columns show two decimals. Their icons are set per row in
                ' IxleZaGrid1_InitializeRow.
                With .Columns("Sklad1")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Width = 90
                    .MaxWidth = 90
                    .MinWidth = 90
                    .LockedWidth = True
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("Sklad2")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Width = 90
                    .MaxWidth = 90
                    .MinWidth = 90
                    .LockedWidth = True
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("Sklad3")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Width = 90
                    .MaxWidth = 90
                    .MinWidth = 90
                    .LockedWidth = True
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
                End With

                ' Grid Layout - Mena1
                With .Columns("Mena1")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ForeColor = Color.Gray

                    .Width = 55
                    .MaxWidth = 55
                    .MinWidth = 55
                    .LockedWidth = True

                    .CellAppearance.FontData.SizeInPoints = 10
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                    .Header.Caption = ""
                End With


                ' Grid Layout - Mena2
                With .Columns("Mena2")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ForeColor = Color.Gray

                    .Width = 55
                    .MaxWidth = 55
                    .MinWidth = 55
                    .LockedWidth = True

                    .CellAppearance.FontData.SizeInPoints = 10
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                    .Header.Caption = ""

                End With

                ' Applied at the end of layout so the PC toolbar state is restored whenever a new
                ' table is bound.
                SetColumnLayout()

            End With
        End With

    End Sub

    ''' <summary>
    ''' Runs for each row. The two named appearances are created once, on the first row, and then
    ''' shared by name by all stock cells.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("OnStockAP") Then
            Dim On_Stock As New Infragistics.Win.Appearance("OnStockAP")
            On_Stock.Image = My.Resources._manager_stock_on_16
            On_Stock.ImageHAlign = Infragistics.Win.HAlign.Right
            On_Stock.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            IxleZaGrid1.DisplayLayout.Appearances.Add(On_Stock)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("OffStockAP") Then
            Dim OFF_Stock As New Infragistics.Win.Appearance("OffStockAP")
            OFF_Stock.Image = My.Resources._manager_stock_off_16
            OFF_Stock.ImageHAlign = Infragistics.Win.HAlign.Right
            IxleZaGrid1.DisplayLayout.Appearances.Add(OFF_Stock)
        End If

        ' A value above zero gets the bold on-stock icon. Zero or a negative value gets the
        ' off-stock icon. For example, 13 shows on-stock, and -2, when reservations exceed FIFO,
        ' shows off-stock.
        If Not IsDBNull(e.Row.Cells("Sklad1").Value) Then
            If e.Row.Cells("Sklad1").Value > 0 Then
                e.Row.Cells("Sklad1").Appearance = IxleZaGrid1.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("Sklad1").Appearance = IxleZaGrid1.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            e.Row.Cells("Sklad1").Appearance.Image = IxleZaGrid1.DisplayLayout.Appearances("OffStockAP")
        End If


        ' Same rule for stock in the other level-1 warehouses.
        If Not IsDBNull(e.Row.Cells("Sklad2").Value) Then
            If e.Row.Cells("Sklad2").Value > 0 Then
                e.Row.Cells("Sklad2").Appearance = IxleZaGrid1.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("Sklad2").Appearance = IxleZaGrid1.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            e.Row.Cells("Sklad2").Appearance.Image = IxleZaGrid1.DisplayLayout.Appearances("OffStockAP")
        End If


        ' Same rule for the supplier stock total.
        If Not IsDBNull(e.Row.Cells("Sklad3").Value) Then
            If e.Row.Cells("Sklad3").Value > 0 Then
                e.Row.Cells("Sklad3").Appearance = IxleZaGrid1.DisplayLayout.Appearances("OnStockAP")
            Else
                e.Row.Cells("Sklad3").Appearance = IxleZaGrid1.DisplayLayout.Appearances("OffStockAP")
            End If
        Else
            e.Row.Cells("Sklad3").Appearance.Image = IxleZaGrid1.DisplayLayout.Appearances("OffStockAP")
        End If


    End Sub

    ''' <summary>
    ''' Aktualizovat reruns Nacist for the current IDFolder. Export hands the grid as displayed to
    ''' the exporter. PC toggles selling-price visibility.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "PC"
                SetColumnLayout()
        End Select
    End Sub

    ''' <summary>
    ''' Only PC and PC_DPH follow the PC toggle; MOC columns are always shown. With no rows the
    ''' method returns without changes, so the visibility from the last loaded table stays.
    ''' </summary>
    Private Sub SetColumnLayout()
        If IxleZaGrid1.Rows.Count > 0 Then
            ' The tool must be a StateButtonTool, or this cast throws. Checked shows both columns
            ' and unchecked hides them.
            If CType(IToolbar1.Tools("PC"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
                IxleZaGrid1.DisplayLayout.Bands(0).Columns("PC").Hidden = False
                IxleZaGrid1.DisplayLayout.Bands(0).Columns("PC_DPH").Hidden = False
            Else
                IxleZaGrid1.DisplayLayout.Bands(0).Columns("PC").Hidden = True
                IxleZaGrid1.DisplayLayout.Bands(0).Columns("PC_DPH").Hidden = True
            End If
        End If
    End Sub

End Class
