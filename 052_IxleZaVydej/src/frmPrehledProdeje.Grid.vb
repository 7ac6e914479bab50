' A partial form lists issued sale items in Grd and lets the user pick one, delete items, export
' the grid, or gather selected items into a second grid (grdItemsToMake, bound to the DataTable
' DT) that holds quantities and price-correction columns for follow-up documents. Grid loading is
' asynchronous: toolbars and panels are disabled when a load starts, and re-enabled when it ends,
' after which button states, the items grid layout and row styles are refreshed.
' CreateCustomActionTable must define DT's columns before AddCustomActionItem can fill it.
' ValidateDelete and ValidateReturnDoc act as gates that show a message and return False before an
' action runs.
Imports Ixleza.LocalString
Imports Ixleza.Controls
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Exporting
Imports Core.Config.Global.Enums

Partial Public Class frmPrehledProdeje
    Inherits IForm

#Region "INIT"
    ''' <summary>
    ''' Filled from the grid's IDPolozka when the form closes with OK, so the caller reads it after
    ''' the dialog returns.
    ''' </summary>
    Public Property IDSelectedItem() As Integer
        Get
            Return _IDSelectedItem
        End Get
        Set(ByVal value As Integer)
            _IDSelectedItem = value
        End Set
    End Property

    ''' <summary>
    ''' Handles only an OK close. If no row is selected (SelectedID returns -1), the close is
    ''' cancelled and the result is switched to Cancel, so an OK result never stays set without a
    ''' valid item.
    ''' </summary>
    Private Sub frmPrehledProdeje_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If Grd.SelectedID("IDPolozka") = -1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information)
                e.Cancel = True
                Me.DialogResult = DialogResult.Cancel
            Else

                Me.IDSelectedItem = (Grd.SelectedID("IDPolozka"))
            End If
        End If
    End Sub

#End Region

    ''''''''''''''''''''''' EXPORT '''''''''''''''''''''''''''''''''

    Private Sub Export()

        ' The five document-number columns are switched from button style to the default style
        ' before the export runs. They are set back to buttons afterwards.
        Grd.DisplayLayout.Bands(0).Columns("CisloVydejky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
        Grd.DisplayLayout.Bands(0).Columns("CisloObjednavky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
        Grd.DisplayLayout.Bands(0).Columns("CisloDokladu").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
        Grd.DisplayLayout.Bands(0).Columns("CisloReklamace").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
        Grd.DisplayLayout.Bands(0).Columns("CisloVratky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default

        DataExporter.ExportGrid(Me.Grd)

        ' ButtonDisplayStyle.Always draws the button in every row, not only in the active cell.
        Grd.DisplayLayout.Bands(0).Columns("CisloVydejky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Grd.DisplayLayout.Bands(0).Columns("CisloVydejky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Grd.DisplayLayout.Bands(0).Columns("CisloObjednavky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Grd.DisplayLayout.Bands(0).Columns("CisloObjednavky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Grd.DisplayLayout.Bands(0).Columns("CisloDokladu").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Grd.DisplayLayout.Bands(0).Columns("CisloDokladu").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Grd.DisplayLayout.Bands(0).Columns("CisloReklamace").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Grd.DisplayLayout.Bands(0).Columns("CisloReklamace").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Grd.DisplayLayout.Bands(0).Columns("CisloVratky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Grd.DisplayLayout.Bands(0).Columns("CisloVratky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button


    End Sub

#Region "GRID"

    ''' <summary>
    ''' Re-enables the same three containers that the load-start handler disabled. It then
    ''' recomputes toolbar state and layouts now that the rows exist.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        tbMain.Enabled = True
        Panel2.Enabled = True
        Me.IFormMainBar1.Enabled = True
        SetButtonLayout()
        SetItemsToMakeLayout()
        SetSpecialRowsStyle()
    End Sub

    ''' <summary>
    ''' Blocks toolbar and panel actions while rows are still arriving, so no command runs against a
    ''' partly loaded grid.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Panel2.Enabled = False
        Me.IFormMainBar1.Enabled = False
        tbMain.Enabled = False
    End Sub

    ''' <summary>
    ''' In pick mode, where btnOK is shown, an edit confirms the selection and goes through the
    ''' FormClosing check. Otherwise the selected rows are added to grdItemsToMake.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If btnOK.Visible Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            AddCustomActionItem()
        End If
    End Sub

    ''' <summary>
    ''' Tool enablement depends only on whether any row is selected, so it must be refreshed on
    ''' every selection change.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Sorts each selected row into deletable or not. A row with a positive IDDoklad, or one
    ''' reported by IsPeriodLocked, counts as not deletable. It returns True when every row is
    ''' deletable, or when the selection is mixed and the user answers Yes. For example, 3 selected
    ''' rows with 1 linked to a document ask the question; 3 linked rows only inform and return
    ''' False.
    ''' </summary>
    Private Function ValidateDelete() As Boolean

        Dim CountCanDelete = 0
        Dim CountCantDelete As Integer = 0

        For DeleteItem As Integer = 0 To Grd.Selected.Rows.Count - 1
            ' Appending "" before Val turns a null or DBNull cell into an empty string, which Val
            ' reads as 0, so a row without a document counts as unlinked.
            If Val(Grd.Selected.Rows(DeleteItem).Cells("IDDoklad").Value & "") > 0 Then
                CountCantDelete += 1
            ElseIf NETCore.Warehouse.Vydejka.IsPeriodLocked(CInt(Val(Grd.Selected.Rows(DeleteItem).Cells("IDDoklad").Value & ""))) Then
                CountCantDelete += 1
            Else
                CountCanDelete += 1
            End If
        Next

        ' The four branches cover every combination of zero and non-zero counts. The last branch
        ' is reached only when nothing is selected.
        If CountCantDelete > 0 And CountCanDelete > 0 Then
            If (Ixleza.Controls.UI.MsgboxTranslated("Některé položky mají vazbu na doklad nebo se nacházejí v uzamčeném období a nelze je zde odstranit (celkem:" & CountCantDelete & " z " & CountCanDelete & "). Tyto položky nebudou odstraněny. Přejete si pokračovat?", MsgBoxStyle.YesNo)) = MsgBoxResult.Yes Then
                Return True
            Else
                Return False
            End If
        ElseIf CountCantDelete = 0 And CountCanDelete > 0 Then
            Return True
        ElseIf CountCantDelete > 0 And CountCanDelete = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Označené položky mají vazbu na doklad nebo se nacházejí v uzamčeném období a nelze je zde odstranit.", MsgBoxStyle.Information)
            Return False
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Nejsou vybrány žádné položky k odstranění.", MsgBoxStyle.Information)
            Return False
        End If
    End Function

    ''' <summary>
    ''' The permission check runs first, and a denied check returns without any message from this
    ''' method. Items are deleted by all selected IDPolozka values, and the grid is reloaded through
    ''' Nacist only when the delete call returns True.
    ''' </summary>
    Private Sub Delete()
        Try
            If Not AccessRightManager.OveritOpravneni(362) Then
                Return
            End If


            If Not ValidateDelete() Then Exit Sub
            If NETCore.Warehouse.Vydejka.DeleteItemsByIDsWithOrderDialog(Grd.SelectedIDs("IDPolozka")) Then
                Nacist()
            End If
        Catch
            ' Any exception from validation, deletion or reload ends here and is shown as a
            ' localized prefix followed by Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(891) & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Closing with OK passes through FormClosing, which may still cancel the close if no row is
    ''' selected.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

#Region "ITEMS TO MAKE"

    ''' <summary>
    ''' Defines the schema that AddCustomActionItem writes to. Calling it a second time on the same
    ''' DT would throw, because DataColumnCollection.Add rejects duplicate column names.
    ''' </summary>
    Private Sub CreateCustomActionTable()
        DT.Columns.Add("ID", GetType(String))
        DT.Columns.Add("Item", GetType(String))
        DT.Columns.Add("Brand", GetType(String))
        DT.Columns.Add("Qty", GetType(Decimal))
        DT.Columns.Add("QtyMax", GetType(Decimal))
        DT.Columns.Add("ItemName", GetType(String))
        DT.Columns.Add("InfoPreview", GetType(String))
        DT.Columns.Add("IDDoklad", GetType(Decimal))
        DT.Columns.Add("BeforeCorrection", GetType(Decimal))
        DT.Columns.Add("CorrectionPrice", GetType(Decimal))
        DT.Columns.Add("CorrectionPercent", GetType(Decimal))
        DT.Columns.Add("AfterCorrection", GetType(Decimal))

        DT.Columns.Add("ForeignPriceUnit", GetType(Decimal))
        DT.Columns.Add("ForeignPriceCurrency", GetType(String))

        grdItemsToMake.DataSource = DT
        SetItemsToMakeLayout()
    End Sub

    ''' <summary>
    ''' For each selected row, QtyMax is the issued quantity minus the quantity already returned.
    ''' For example, 5 issued and 2 returned give QtyMax 3, and the row is added with Qty 3. Rows
    ''' with an issued quantity of zero or less, or nothing left to return, get a message and the
    ''' loop moves on to the next row. A failed PL check uses Exit For, which stops the remaining
    ''' rows, but rows already added stay in DT.
    ''' </summary>
    Private Sub AddCustomActionItem()
        Dim row As DataRow

        For Each ExpRow As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Selected.Rows
            Dim QtyMax As Double = ExpRow.Cells("Mnozstvi_Vydej").Value - cSysnum(ExpRow.Cells("MnozstviVracene").Value & "")
            'Prohibit adding zero(or lower) quantity item into Custom action screen
            If ExpRow.Cells("Mnozstvi_Vydej").Value <= 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Záporné položky nelze přidat do výběru.", MsgBoxStyle.Information)
            ElseIf QtyMax <= 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Položku nelze vrátit (již byla vrácena).", MsgBoxStyle.Information)
            Else
                ' The Cz and Sk cases are empty. VB Select Case does not fall through, so only the
                ' Pl model runs the checks below.
                Select Case Core.NETCore.Localization.CountryOptions.O().DocumentsCountryModel
                    Case CountryModel.Cz
                    Case CountryModel.Sk
                    Case CountryModel.Pl
                        ' Each check compares the candidate row's document state with rows already
                        ' in grdItemsToMake. The ContainItems guard means the first row added to
                        ' an empty list is never rejected here.
                        If ContainItemsWithDocument() And Val(ExpRow.Cells("IDDoklad").Value & "") < 1 And ContainItems() Then
                            Ixleza.Controls.UI.MsgboxTranslated("V režimu PL nelze vytvářet dobropisy pokud není původní položka již vyúčtovaná.", MsgBoxStyle.Information)
                            Exit For
                        End If

                        If Not ContainItemsWithDocument() And Val(ExpRow.Cells("IDDoklad").Value & "") > 0 And ContainItems() Then
                            Ixleza.Controls.UI.MsgboxTranslated("V režimu PL nelze vytvářet dobropisy pokud není původní položka již vyúčtovaná.", MsgBoxStyle.Information)
                            Exit For
                        End If

                        If ContainItemsWithoutDocument() And Val(ExpRow.Cells("IDDoklad").Value & "") > 0 And ContainItems() Then
                            Ixleza.Controls.UI.MsgboxTranslated("V režimu PL nelze kombinovat vyúčtované a nevyúčtované položky.", MsgBoxStyle.Information)
                            Exit For
                        End If

                        If Not ContainItemsWithoutDocument() And Val(ExpRow.Cells("IDDoklad").Value & "") < 1 And ContainItems() Then
                            Ixleza.Controls.UI.MsgboxTranslated("V režimu PL nelze kombinovat vyúčtované a nevyúčtované položky.", MsgBoxStyle.Information)
                            Exit For
                        End If

                        ' Applies only when the candidate row's document differs from
                        ' FirstDocumentID(). It is blocked when that first document's IDMena and
                        ' IDMenaCizi differ.
                        If ContainItemsWithDocument() And Val(ExpRow.Cells("IDDoklad").Value & "") > 0 And Not Val(ExpRow.Cells("IDDoklad").Value & "") = FirstDocumentID() Then
                            If Doklad.IDMena(FirstDocumentID()) <> Doklad.IDMenaCizi(FirstDocumentID()) Then
                                Ixleza.Controls.UI.MsgboxTranslated("V režimu PL nelze vystavovat dobropisy z více dokladů (platí pouze pro cizí měny). S ohledem na kurz měny musí být vystaven dobropis vždy pouze z jediného dokladu.", MsgBoxStyle.OkOnly)
                                Exit For
                            End If
                        End If

                End Select

                ' Rows whose IDPolozka is already present are skipped, so editing the same
                ' selection twice does not duplicate items.
                If Not grdItemsToMake.IDs.Contains(CType(ExpRow.Cells("IDPolozka").Value, Integer)) Then

                    row = DT.Rows.Add

                    row.Item("ID") = ExpRow.Cells("IDPolozka").Value
                    row.Item("Item") = ExpRow.Cells("KodSkupiny").Value
                    row.Item("Brand") = Trim(ExpRow.Cells("Znacka").Value & "")
                    ' Qty starts at the full returnable amount. QtyMax keeps the upper limit for
                    ' later edits.
                    row.Item("Qty") = QtyMax
                    row.Item("QtyMax") = QtyMax
                    row.Item("ItemName") = Trim(ExpRow.Cells("Nazev").Value & "")
                    row.Item("InfoPreview") = "Výdejka ze dne " & ExpRow.Cells("Datum").Value & " číslo " & ExpRow.Cells("CisloVydejky").Value & ", objednávka " & ExpRow.Cells("CisloObjednavky").Value & ", doklad " & ExpRow.Cells("CisloDokladu").Value
                    row.Item("IDDoklad") = Val(ExpRow.Cells("IDDoklad").Value & "")
                    row.Item("BeforeCorrection") = ExpRow.Cells("Cena_MJ_PoSleve_Cizi").Value
                    ' Corrections start at zero, so AfterCorrection equals BeforeCorrection until
                    ' CalculateCorrection or the user changes them.
                    row.Item("CorrectionPrice") = 0.0
                    row.Item("CorrectionPercent") = 0.0
                    row.Item("AfterCorrection") = ExpRow.Cells("Cena_MJ_PoSleve_Cizi").Value

                    row.Item("ForeignPriceUnit") = ExpRow.Cells("Cena_MJ_PoSleve_Cizi").Value
                    row.Item("ForeignPriceCurrency") = ExpRow.Cells("Mena").Value
                End If
            End If
        Next

        ' Runs once after the loop, even when no row was added, so totals, layout and row styles
        ' always reflect DT's current contents.
        grdItemsToMake.ResetInfoPanel(False)

        CalculateCorrection()
        SetItemsToMakeLayout()
        SetSpecialRowsStyle()

        SetGridLayout()
    End Sub

    ''' <summary>
    ''' Counts rows of the bound grid grdItemsToMake, not of DT directly.
    ''' </summary>
    Private Function ContainItems() As Boolean
        If grdItemsToMake.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns True as soon as one listed row has a positive IDDoklad. An empty list returns False.
    ''' </summary>
    Private Function ContainItemsWithDocument() As Boolean
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
            If Val(row.Cells("IDDOklad").Value & "") > 0 Then
                Return True
            End If
        Next
        Return False
    End Function
#End Region

    ''' <summary>
    ''' The six main-toolbar tools are enabled together exactly when at least one row is selected.
    ''' After that, IToolbar1 tool visibility is set from the active option tab and the country
    ''' model.
    ''' </summary>
    Private Sub SetButtonLayout()

        If Grd.Selected.Rows.Count = 0 Then
            tbMain.Tools("Delete").SharedProps.Enabled = False
            tbMain.Tools("CreateReturnDoc").SharedProps.Enabled = False
            tbMain.Tools("SKS").SharedProps.Enabled = False
            tbMain.Tools("SK").SharedProps.Enabled = False
            tbMain.Tools("PK").SharedProps.Enabled = False
            tbMain.Tools("KPS").SharedProps.Enabled = False
        Else
            tbMain.Tools("Delete").SharedProps.Enabled = True
            tbMain.Tools("CreateReturnDoc").SharedProps.Enabled = True
            tbMain.Tools("SKS").SharedProps.Enabled = True
            tbMain.Tools("SK").SharedProps.Enabled = True
            tbMain.Tools("PK").SharedProps.Enabled = True
            tbMain.Tools("KPS").SharedProps.Enabled = True
        End If

        ' The key of the selected tool in the "Options" option set. Keys other than GoodsBack and
        ' PriceCorrection leave tool visibility unchanged.
        Dim CurTab As String = Me.IToolbar1.OptionSets("Options").SelectedTool.Key

        If CurTab = "GoodsBack" Then

            ' On GoodsBack, Cz and Sk show the return, paragon and invoice tools, while Pl hides
            ' them. Both show CancelDeliveryNote and hide the reclamation tools. Other country
            ' models change nothing inside this Select.
            Select Case Core.NETCore.Localization.CountryOptions.O().DocumentsCountryModel
                Case CountryModel.Cz, CountryModel.Sk
                    Me.IToolbar1.Tools("CreateReturnDoc").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateDelivery").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateCorrection").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateParagon").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateInvoice").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateReclamation").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateReclamationCorrection").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateReclamationDeliveryNote").SharedProps.Visible = False

                    Me.IToolbar1.Tools("CancelDeliveryNote").SharedProps.Visible = True
                Case CountryModel.Pl
                    Me.IToolbar1.Tools("CreateReturnDoc").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateDelivery").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateCorrection").SharedProps.Visible = True
                    Me.IToolbar1.Tools("CreateParagon").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateInvoice").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateReclamation").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateReclamationCorrection").SharedProps.Visible = False
                    Me.IToolbar1.Tools("CreateReclamationDeliveryNote").SharedProps.Visible = False

                    Me.IToolbar1.Tools("CancelDeliveryNote").SharedProps.Visible = True
            End Select

            ' CreateCorrection2 belongs to the PriceCorrection tab, so it is hidden here whatever
            ' the country model.
            Me.IToolbar1.Tools("CreateCorrection2").SharedProps.Visible = False

        ElseIf CurTab = "PriceCorrection" Then

            ' PriceCorrection hides every goods-back tool and CancelDeliveryNote, leaving
            ' CreateCorrection2 as the only creation tool shown.
            Me.IToolbar1.Tools("CreateReturnDoc").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateDelivery").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateCorrection").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateParagon").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateInvoice").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateReclamation").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateReclamationCorrection").SharedProps.Visible = False
            Me.IToolbar1.Tools("CreateReclamationDeliveryNote").SharedProps.Visible = False

            Me.IToolbar1.Tools("CreateCorrection2").SharedProps.Visible = True

            Me.IToolbar1.Tools("CancelDeliveryNote").SharedProps.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' The first loop rejects any row with Qty of zero or less, so the sum in the second loop can
    ''' be zero only when the list is empty. For example, quantities 2 and 1.5 sum to 3.5 and pass,
    ''' while an empty grid sums to 0 and shows the message.
    ''' </summary>
    Private Function ValidateReturnDoc() As Boolean


        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
            If row.Cells("Qty").Value <= 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Množství musí být větší než 0.", MsgBoxStyle.Information)
                Return False
            End If
        Next

        Dim KvantitaCelkem As Double = 0

        For Each Item As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
            If Core.NETCore.Database.cSysnum(Item.Cells("Qty").Value) > 0 Then
                KvantitaCelkem += Core.NETCore.Database.cSysnum(Item.Cells("Qty").Value)
            End If
        Next
        If KvantitaCelkem = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro žádnou z označených položek nelze vystavit zpětný list.", MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

End Class
