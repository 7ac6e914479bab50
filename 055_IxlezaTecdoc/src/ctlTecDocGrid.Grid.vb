' Handles the grid side of the TecDoc results control. Cell-button clicks find the clicked row's
' item in iRes by its ID cell, then open a detail form or pass on the item's group ID.
' InitializeLayout and InitializeRow hide helper columns and format prices and stock. They also
' show or hide each row's price, stock and button cells, based on ID_Skupina and two toolbar
' toggle buttons. Toolbar clicks export, copy or e-mail, or reload the rows so InitializeRow reads
' the toggles again. Helpers fetch TecDoc document images as thumbnails or temp files, and fill,
' bulk-check and restore the brand and name filter lists before SaveFiltersToUser and ApplyFilters
' run.
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.SharedTools.Localization
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.IO
Imports InterfaceDefinition.Enums

Partial Public Class ctlTecDocGrid
    Inherits System.Windows.Forms.UserControl

    '####################################################################################################

    Private Sub IxleZaGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles IxleZaGrid1.ClickCellButton

        ' Each button case reads the row's ID cell as text and resolves it through iRes.ItemByID,
        ' so the ID column must stay in the data even though InitializeLayout hides it. A column
        ' key not listed here does nothing.
        Select Case e.Cell.Column.Key

            Case "btnKosik" : Dim iRowID = CStr(e.Cell.Row.Cells("ID").Value) : Dim iItem = iRes.ItemByID(iRowID) : Core.NETCore.Manager.Manager.GetInterface().AddItemByGroup(iItem.CatalogItem.IDSkupina)
            ' btnDetail and btnZameny open the same frmTecDocDetail form and differ only in the
            ' section passed. The form is shown modeless, with the parent form as its owner.
            ' btnZameny is hidden in InitializeLayout, so its branch runs only if that column is
            ' shown again.
            Case "btnDetail" : Dim iRowID = CStr(e.Cell.Row.Cells("ID").Value) : Dim iItem = iRes.ItemByID(iRowID) : Dim iForm As New frmTecDocDetail(iItem, Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Mounting) : iForm.Show(Me.ParentForm)
            Case "btnZameny" : Dim iRowID = CStr(e.Cell.Row.Cells("ID").Value) : Dim iItem = iRes.ItemByID(iRowID) : Dim iForm As New frmTecDocDetail(iItem, Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Ekvivalence) : iForm.Show(Me.ParentForm)
            ' btnKarta opens by the item's catalog group ID, the same value that btnKosik hands to
            ' AddItemByGroup.
            Case "btnKarta" : Dim iRowID = CStr(e.Cell.Row.Cells("ID").Value) : Dim iItem = iRes.ItemByID(iRowID) : Core.NETCore.Produkty.Skupina.GetNew.Open(iItem.CatalogItem.IDSkupina)

        End Select


    End Sub

    ''' <summary>
    ''' Runs when the grid binds a layout. Resizing all columns to fit is the starting state, which
    ''' the AutoFitCols and AutoFitDisable toolbar buttons later switch.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


        ' The IsDetailLoaded column serves as the marker that the band has the full result schema.
        ' Without it, none of the columns below are looked up by key, so a table with other
        ' columns binds untouched.
        If e.Layout.Bands(0).Columns.Exists("IsDetailLoaded") = True Then
            With e.Layout.Bands(0)

                ' These columns hold keys and flags for the code rather than the user: ID feeds
                ' the button handlers and GetGridRowByID, and ID_Skupina drives InitializeRow.
                .Columns("ID").Hidden = True
                .Columns("IsDetailLoaded").Hidden = True
                .Columns("ID_Skupina").Hidden = True
                .Columns("IxlezaInfo_A").Hidden = True
                .Columns("btnZameny").Hidden = True

                .Columns("Props_A").CellAppearance.TextHAlign = HAlign.Right


                ' These are .NET custom numeric formats in which the spaces are literal group
                ' separators, so 1234567.5 shows as 1 234 567.50, using the culture's decimal
                ' separator.
                .Columns("MOC_MJ").Format = "# ### ##0.00"
                .Columns("MOC_Celkem").Format = "# ### ##0.00"
                .Columns("Sleva").Format = "#0.00"
                .Columns("PC_MJ").Format = "# ### ##0.00"
                .Columns("PC_Celkem").Format = "# ### ##0.00"
                .Columns("Mena1").Format = ""
                .Columns("Mena2").Format = ""
                .Columns("MJ").Format = "NC"
                .Columns("SKLAD_1").Format = "#0.00"
                .Columns("SKLAD_2").Format = "#0.00"
                .Columns("SKLAD_3").Format = "#0.00"

                .Columns("MOC_MJ").Header.Caption = "MOC (bez DPH)"
                .Columns("MOC_Celkem").Header.Caption = "MOC (s DPH)"
                .Columns("Sleva").Header.Caption = "Sleva (%)"
                .Columns("PC_MJ").Header.Caption = "PC (bez DPH)"
                .Columns("PC_Celkem").Header.Caption = "PC (s DPH)"
                .Columns("SKLAD_1").Header.Caption = "Akt. sklad"
                .Columns("SKLAD_2").Header.Caption = "Dod. sklad"
                .Columns("SKLAD_3").Header.Caption = "Ost. sklad"

                .Columns("Separator").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Separator").CellAppearance.ImageVAlign = VAlign.Top
                .Columns("Separator").CellAppearance.ForeColor = Color.Black

                .Columns("MJ").CellAppearance.TextHAlign = HAlign.Right
            End With
        End If
    End Sub

    ''' <summary>
    ''' Fires for each row as it is created or refreshed, including after the ViewPriceInfos and
    ''' ViewRCPrice reloads. Group-by rows have none of these cells and are skipped.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If e.Row.IsGroupByRow = False Then
            ' The two stock appearances are created once, on the first data row, and reused by
            ' every later row, so all stock cells share two appearance objects.
            If Me.IxleZaGrid1.DisplayLayout.Appearances.Exists("WhsOK") = False Then
                Dim iAppearance As New Infragistics.Win.Appearance("WhsOK")
                Me.IxleZaGrid1.DisplayLayout.Appearances.Add(iAppearance)
                iAppearance.Image = My.Resources.ok_16
            End If
            If Me.IxleZaGrid1.DisplayLayout.Appearances.Exists("WhsNone") = False Then
                Dim iAppearance As New Infragistics.Win.Appearance("WhsNone")
                Me.IxleZaGrid1.DisplayLayout.Appearances.Add(iAppearance)
                iAppearance.Image = My.Resources.Minus_16
            End If

            ' An ID_Skupina above zero marks a row tied to a catalog group. Only such rows show
            ' prices, stock and the btnKosik and btnKarta buttons, both of which act on that
            ' group.
            If e.Row.Cells("ID_Skupina").Value > 0 Then
                e.Row.Cells("MOC_MJ").Hidden = False
                e.Row.Cells("MOC_Celkem").Hidden = False
                ' MJ is unhidden here, but its final state is decided by the ViewRCPrice check
                ' below.
                e.Row.Cells("MJ").Hidden = False

                ' Discount and PC prices follow the ViewPriceInfos toggle. Clicking the toggle
                ' reloads the rows, so this branch runs again with the new state.
                If DirectCast(Me.UltraToolbarsManager1.Tools("ViewPriceInfos"), StateButtonTool).Checked = True Then
                    e.Row.Cells("Sleva").Hidden = False
                    e.Row.Cells("PC_MJ").Hidden = False
                    e.Row.Cells("PC_Celkem").Hidden = False
                Else
                    e.Row.Cells("Sleva").Hidden = True
                    e.Row.Cells("PC_MJ").Hidden = True
                    e.Row.Cells("PC_Celkem").Hidden = True
                End If

                If DirectCast(Me.UltraToolbarsManager1.Tools("ViewRCPrice"), StateButtonTool).Checked = True Then
                    e.Row.Cells("MJ").Hidden = False
                Else
                    e.Row.Cells("MJ").Hidden = True
                End If

                e.Row.Cells("Mena1").Hidden = False
                e.Row.Cells("Mena2").Hidden = False

                e.Row.Cells("SKLAD_1").Hidden = False
                e.Row.Cells("SKLAD_2").Hidden = False
                e.Row.Cells("SKLAD_3").Hidden = False

                e.Row.Cells("btnKosik").Hidden = False
                e.Row.Cells("btnKarta").Hidden = False

                ' Each stock cell gets the WhsOK icon for a quantity above zero and WhsNone
                ' otherwise; for example, SKLAD_1 = 3 shows the ok icon and 0 shows the minus
                ' icon.
                If e.Row.Cells("SKLAD_1").Value > 0 Then
                    e.Row.Cells("SKLAD_1").Appearance = Me.IxleZaGrid1.DisplayLayout.Appearances("WhsOK")
                Else
                    e.Row.Cells("SKLAD_1").Appearance = Me.IxleZaGrid1.DisplayLayout.Appearances("WhsNone")
                End If
                If e.Row.Cells("SKLAD_2").Value > 0 Then
                    e.Row.Cells("SKLAD_2").Appearance = Me.IxleZaGrid1.DisplayLayout.Appearances("WhsOK")
                Else
                    e.Row.Cells("SKLAD_2").Appearance = Me.IxleZaGrid1.DisplayLayout.Appearances("WhsNone")
                End If
                If e.Row.Cells("SKLAD_3").Value > 0 Then
                    e.Row.Cells("SKLAD_3").Appearance = Me.IxleZaGrid1.DisplayLayout.Appearances("WhsOK")
                Else
                    e.Row.Cells("SKLAD_3").Appearance = Me.IxleZaGrid1.DisplayLayout.Appearances("WhsNone")
                End If
            Else

                ' Rows without a group hide every price, stock and button cell, including MJ
                ' whatever the ViewRCPrice toggle says.
                e.Row.Cells("MOC_MJ").Hidden = True
                e.Row.Cells("MOC_Celkem").Hidden = True
                e.Row.Cells("Sleva").Hidden = True
                e.Row.Cells("PC_MJ").Hidden = True
                e.Row.Cells("PC_Celkem").Hidden = True
                e.Row.Cells("Mena1").Hidden = True
                e.Row.Cells("Mena2").Hidden = True
                e.Row.Cells("SKLAD_1").Hidden = True
                e.Row.Cells("SKLAD_2").Hidden = True
                e.Row.Cells("SKLAD_3").Hidden = True
                e.Row.Cells("btnKosik").Hidden = True
                e.Row.Cells("btnKarta").Hidden = True
                e.Row.Cells("MJ").Hidden = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Only switches lblProgress visibility on; IndicatorStop switches it back off.
    ''' </summary>
    Private Sub IndicatorStart()
        Me.lblProgress.Visible = True
    End Sub

    Private Sub IndicatorStop()
        Me.lblProgress.Visible = False
    End Sub


    ''' <summary>
    ''' Walks the given collection with its enumerator and lets each row size its own height. An
    ''' empty collection is skipped, and only rows in this collection are visited, not child rows.
    ''' </summary>
    Private Sub AutoSizeRows(ByVal rows As RowsCollection)
        If rows.Count > 0 Then
            Dim row As UltraGridRow
            Dim rowEnum As RowEnumerator
            rowEnum = rows.GetEnumerator

            Do While (rowEnum.MoveNext())
                row = rowEnum.Current
                row.PerformAutoSize()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Scans the bound DataTable in order and returns the first row whose ID cell equals the
    ''' argument, or Nothing if none does. The test calls Equals on the cell value, so only a String
    ''' value equal to ID matches. DataSource must be a DataTable or the cast throws.
    ''' </summary>
    Private Function GetGridRowByID(ByVal ID As String) As DataRow
        For Each r As DataRow In DirectCast(Me.IxleZaGrid1.DataSource, DataTable).Rows
            If r("ID").Equals(ID) = True Then
                Return r
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A document ID of -1 means no image, and the caller then gets Nothing rather than the
    ''' placeholder. Otherwise it requests the thumbnail of that document from the TecDoc service
    ''' and decodes the first returned document. Any exception, such as an empty result array or
    ''' bytes that are not an image, yields the b_noimage resource.
    ''' </summary>
    Private Function Get_catalogitem_imagethumbnail_tecdoc(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As System.Drawing.Image
        If Item.TechnicalInformations.TecDocImageDocumentID = -1 Then Return Nothing
        Try
            Dim request As New Core.TecDocProxy.ArticleDocumentsByDocIdRequest
            Dim response As New Core.TecDocProxy.ArticleDocumentsByDocIdResponse
            request.provider = Core.Setting.SettingForTecDoc.Provider
            request.thumbFlag = True
            request.docId = Item.TechnicalInformations.TecDocImageDocumentID
            response = TecDoc.TecDocWebService.getArticleDocumentsByDocId(request)

            Dim memstream As New MemoryStream
            Dim binwriter As New BinaryWriter(memstream)
            binwriter.Write(response.data.array(0).docData)

            Dim fileData As Byte()
            fileData = response.data.array(0).docData
            memstream.Read(fileData, 0, fileData.Length)
            ' The position is reset to the start so that Image.FromStream decodes the bytes
            ' written above.
            memstream.Position = 0
            Dim decodedImage As System.Drawing.Image = System.Drawing.Image.FromStream(memstream)
            ' The decoded image is copied into a new Bitmap before it is disposed, because an
            ' image from FromStream needs its stream to stay open while the copy does not.
            Dim retVal As System.Drawing.Image = New Bitmap(decodedImage)
            decodedImage.Dispose()
            binwriter.Close()

            If Not retVal Is Nothing Then
                Return retVal
            Else
                Return My.Resources.b_noimage
            End If
        Catch

            Return My.Resources.b_noimage
        End Try
    End Function

    ''' <summary>
    ''' Sends the same request as the thumbnail helper but with thumbFlag False, so the full
    ''' document is fetched. The image is saved in the temp folder and its path is returned; an ID
    ''' of -1 or any failure returns an empty string.
    ''' </summary>
    Private Function SaveTecDocImageToFile(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As String
        If Item.TechnicalInformations.TecDocImageDocumentID = -1 Then Return ""
        Try
            Dim request As New Core.TecDocProxy.ArticleDocumentsByDocIdRequest
            Dim response As New Core.TecDocProxy.ArticleDocumentsByDocIdResponse
            request.provider = Core.Setting.SettingForTecDoc.Provider
            request.thumbFlag = False
            request.docId = Item.TechnicalInformations.TecDocImageDocumentID
            response = TecDoc.TecDocWebService.getArticleDocumentsByDocId(request)

            Dim memstream As New MemoryStream
            Dim binwriter As New BinaryWriter(memstream)
            binwriter.Write(response.data.array(0).docData)

            Dim fileData As Byte()
            fileData = response.data.array(0).docData
            memstream.Read(fileData, 0, fileData.Length)
            memstream.Position = 0
            Dim retVal As System.Drawing.Image = System.Drawing.Image.FromStream(memstream)
            ' The name is the item number (the system value if one exists, else the TecDoc one)
            ' with / and \ removed, plus the text after the last slash of docFileType as the
            ' extension. For example, number AB/12 with type image/jpeg gives AB12.jpeg in the
            ' temp path, and saving the same item again targets the same file.
            Dim NewFileName As String = IO.Path.GetTempPath & Replace(Replace(Item.Number(InterfaceDefinition.Enums.PriorizedInformationSources.SystemIfExistElseTecDoc), "/", ""), "\", "") & "." & response.data.array(0).docFileType.Substring(response.data.array(0).docFileType.LastIndexOf("/") + 1)

            binwriter.Close()

            If Not retVal Is Nothing Then
                ' The bitmap copy is saved and disposed before the decoded image, which still
                ' depends on memstream.
                Using NewBitmap As New Bitmap(retVal)
                    NewBitmap.Save(NewFileName)
                End Using
                retVal.Dispose()
                Return NewFileName
            Else
                Return ""
            End If
        Catch

            Return ""
        End Try
    End Function

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Export" : Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            ' ClipCopy puts the Number cell of the first selected row on the clipboard. With no
            ' selection the index fails and ErrorHandler receives the error, which is why
            ' SetButtonLayout keeps this button disabled then.
            Case "ClipCopy" : Try
                    Clipboard.Clear()
                    Clipboard.SetDataObject(Me.IxleZaGrid1.Selected.Rows(0).Cells("Number").Value)
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try

            Case "AutoFitCols" : Me.IxleZaGrid1.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            ' Switching auto-fit off then sizes the columns from the rows that are currently
            ' visible.
            Case "AutoFitDisable" : Me.IxleZaGrid1.DisplayLayout.AutoFitStyle = AutoFitStyle.None : Me.IxleZaGrid1.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
            Case "SendMail" : Communication.Email.Email.GetInterface.ShowNewMessage(createHtmlOutput)
            ' Both price toggles reload the row data with InitializeRow fired again, which is
            ' where the toggle states are read.
            Case "ViewPriceInfos" : Me.IxleZaGrid1.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData, True)
            Case "ViewRCPrice" : Me.IxleZaGrid1.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData, True)
        End Select

    End Sub


    ''' <summary>
    ''' Enables ClipCopy and SendMail only when the first selected row is a data row. No selection,
    ''' or a group-by row, disables both, matching ClipCopy's use of Selected.Rows(0).
    ''' </summary>
    Private Sub SetButtonLayout()

        If Me.IxleZaGrid1.Selected.Rows.Count > 0 Then
            If Me.IxleZaGrid1.Selected.Rows(0).IsGroupByRow = False Then
                Me.UltraToolbarsManager1.Tools("ClipCopy").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("SendMail").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("ClipCopy").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("SendMail").SharedProps.Enabled = False
            End If
        Else
            Me.UltraToolbarsManager1.Tools("ClipCopy").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SendMail").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The bulk check and uncheck handlers only change check states; nothing is filtered until an
    ''' apply button runs. RepopulateFiltersToUser calls the brand uncheck-all handler directly.
    ''' </summary>
    Private Sub btnFilterBrands_CheckAll_Click(sender As Object, e As EventArgs) Handles btnFilterBrands_CheckAll.Click
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstFilterBrands.Items
            li.CheckState = CheckState.Checked
        Next
    End Sub
    Private Sub btnFilterBrands_UnCheckAll_Click(sender As Object, e As EventArgs) Handles btnFilterBrands_UnCheckAll.Click
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstFilterBrands.Items
            li.CheckState = CheckState.Unchecked
        Next
    End Sub
    Private Sub btnFilterNames_CheckAll_Click(sender As Object, e As EventArgs) Handles btnFilterNames_CheckAll.Click
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstFilterName.Items
            li.CheckState = CheckState.Checked
        Next
    End Sub
    Private Sub btnFilterNames_UnCheckAll_Click(sender As Object, e As EventArgs) Handles btnFilterNames_UnCheckAll.Click
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstFilterName.Items
            li.CheckState = CheckState.Unchecked
        Next
    End Sub

    ''' <summary>
    ''' All three apply buttons do the same thing: save the current choices for the user, then call
    ''' ApplyFilters with False.
    ''' </summary>
    Private Sub btnApplyFilterBrand_Click(sender As Object, e As EventArgs) Handles btnApplyFilterBrand.Click
        Me.SaveFiltersToUser()
        Me.ApplyFilters(False)
    End Sub
    Private Sub btnApplyFilterName_Click(sender As Object, e As EventArgs) Handles btnApplyFilterName.Click
        Me.SaveFiltersToUser()
        Me.ApplyFilters(False)
    End Sub
    Private Sub btnApplyFilterOther_Click(sender As Object, e As EventArgs) Handles btnApplyFilterOther.Click
        Me.SaveFiltersToUser()
        Me.ApplyFilters(False)
    End Sub

    ''' <summary>
    ''' Rebuilds both lists from iRes, using the configured source priority for brands and for
    ''' names. Each distinct text becomes one item, keyed and valued by the text itself and checked
    ''' by default. Repeated texts are skipped through Exists, since a second item with the same key
    ''' would clash.
    ''' </summary>
    Private Sub PopulateFilters()
        Me.lstFilterBrands.Items.Clear()
        For Each s In Me.iRes.FilterList_Brands(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands)
            If lstFilterBrands.Items.Exists(s) = False Then
                Dim li As New Infragistics.Win.UltraWinListView.UltraListViewItem(s)
                li.Value = s
                li.CheckState = CheckState.Checked
                li.Appearance.Image = Nothing
                Me.lstFilterBrands.Items.Add(li)
            End If
        Next

        Me.lstFilterName.Items.Clear()
        For Each s In Me.iRes.FilterList_Names(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNames)
            If lstFilterName.Items.Exists(s) = False Then
                Dim li As New Infragistics.Win.UltraWinListView.UltraListViewItem(s)
                li.Value = s
                li.CheckState = CheckState.Checked
                li.Appearance.Image = Nothing
                Me.lstFilterName.Items.Add(li)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Must run after PopulateFilters, because it only rechecks items that already exist in the
    ''' list. The saved brand string is split on ';'; for example, "A;B" unchecks all brands, then
    ''' checks A and B if listed, and ignores saved brands that are not listed. An empty string
    ''' keeps the all-checked default. The name list is not restored here, and any error goes to
    ''' ErrorHandler.
    ''' </summary>
    Private Sub RepopulateFiltersToUser()
        Try
            ' Brand choices are stored per user and iConstGroupID and are restored only when
            ' iConstGroupID is above zero.
            If Me.iConstGroupID > 0 Then
                Dim iBrands As String = Core.Settings.User.TecDoc.FilterBrandsSetting(Core.CurrentConnection.mdCurrent.User.ID, Me.iConstGroupID)
                If iBrands.Length > 0 Then
                    Dim iSplitBrands = Split(iBrands, ";")
                    If iSplitBrands.Length = 0 Then Return
                    Me.btnFilterBrands_UnCheckAll_Click(New Object, New EventArgs)
                    For Each s As String In iSplitBrands
                        If Me.lstFilterBrands.Items.Exists(s) Then Me.lstFilterBrands.Items(s).CheckState = CheckState.Checked
                    Next
                End If
            End If

            ' The filter type is stored per user only. A value that matches no case leaves the
            ' option buttons as they are.
            Select Case Core.Settings.User.TecDoc.FilterConnectionSetting(Core.CurrentConnection.mdCurrent.User.ID)
                Case Core.Settings.TecDoc.FilterTyp.ShowAll : Me.optFilterItems_All.Checked = True
                Case Core.Settings.TecDoc.FilterTyp.WithConnection : Me.optFilterItems_WithConnection.Checked = True
                Case Core.Settings.TecDoc.FilterTyp.WithConnectionAndOnStock : Me.optFilterItems_WithConnection_OnStock.Checked = True
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
