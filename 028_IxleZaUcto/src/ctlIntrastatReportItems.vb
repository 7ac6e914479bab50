' Shows the items of one Intrastat report in a grid and lets the user add, edit, delete, reload
' and export them, and open the related product, product group or invoice card. The public Nacist
' overload stores the report id and direction in the two fields, then the private Nacist builds
' one SQL query and loads it asynchronously. The grid's load-start and load-end events disable the
' whole toolbar and then re-enable it. SetTlacitka, run after each load and on each selection
' change, enables the row-bound tools only when a row is selected.
Imports Core.NETCore
Imports Core.Login.User
Imports Ixleza.Controls
Imports System.Data.SqlClient
Public Class ctlIntrastatReportItems
    ''' <summary>
    ''' Stays -1 until the public Nacist stores a report id; both the WHERE clause and the item
    ''' dialog use it.
    ''' </summary>
    Private iIDReport As Integer = -1
    ''' <summary>
    ''' Direction handed to the item dialog for new and edited items; it starts at the Dovoz enum
    ''' value.
    ''' </summary>
    Private iSmer As Integer = Enums.IntrastatSmeryEnum.Dovoz


    ''' <summary>
    ''' Entry point for the host: it must run before the toolbar is used, because Add and Edit pass
    ''' the stored id and direction to the dialog.
    ''' </summary>
    Public Sub Nacist(IDPreport As Integer, Smer As Integer)
        iIDReport = IDPreport
        iSmer = Smer
        Nacist()
    End Sub


    ''' <summary>
    ''' Rebuilds and reloads the full item list from the stored report id, so the Aktualizovat tool
    ''' can call it again without arguments.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim SQLchilds As String


            ' All joins are LEFT JOINs, so an item with no invoice, invoice line, product, group,
            ' currency or contact is still listed with nulls. ProductTotalWeight is weight times
            ' quantity, for example 2.5 × 4 = 10. Keep the first three columns in this order,
            ' because InitializeLayout hides columns by index.
            SQLchilds = "SELECT		Items.ID, " & _
                                "			Items.IDInvoice," & _
                                "			Polozky.ID_Produkt , " & _
                                "			Items.DIC, " & _
                                "			SYSTEM_Kontakty.NazevFirmy, " & _
                                "			CASE WHEN Items.Smer=" & Enums.IntrastatSmeryEnum.Dovoz & " THEN 'Dovoz' ELSE 'Vývoz' END as Smer ," & _
                                "			Items.DestinationCountry," & _
                                "			Items.SourceCountry, " & _
                                "			Items.TransactionType, " & _
                                "			Items.TransportType, " & _
                                "			Items.DeliveryType, " & _
                                "			Items.CloNo," & _
                                "			Items.StatSymbol," & _
                                "			Items.ProductName," & _
                                "			Items.ProductWeight, " & _
                                "			Items.ProductQty," & _
                                "			Items.ProductWeight * Items.ProductQty ProductTotalWeight," & _
                                "			Items.TotalValue, " & _
                                "			Skupiny.Kod_Zbozi, " & _
                                "			Skupiny.TecDoc_BrandName , " & _
                                "			Doklady.Cislo_Dokladu, " & _
                                "			MenaZakladni.Val_2 as MenaZaklad, " & _
                                "			MenaFaktury.Val_2 as MenaFaktura, " & _
                                "			Items.ExRate as KurzIntrastat " & _
                                "FROM		INTRASTAT_Report_Items Items with (nolock) " & _
                                "			LEFT JOIN " & _
                                "			DOKLADY with (nolock) ON Doklady.ID=Items.IDInvoice " & _
                                "			LEFT JOIN " & _
                                "			DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID=Items.IDInvoiceItem " & _
                                "			LEFT JOIN " & _
                                "			SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = Polozky.ID_Produkt " & _
                                "			LEFT JOIN " & _
                                "			SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Produkty.ID_Parent " & _
                                "			LEFT JOIN " & _
                                "			a_Ciselnik MenaZakladni with (nolock) on MenaZakladni.ID=Items.IDCurrency " & _
                                "			LEFT JOIN " & _
                                "			a_Ciselnik MenaFaktury with (nolock) on MenaFaktury.ID=Items.IDCurrencyInvoice " & _
                                "			LEFT JOIN " & _
                                "			SYSTEM_Kontakty with (nolock) on SYSTEM_Kontakty.ID=DOKLADY.ID_Kontakt " & _
                                "WHERE		IDReport=" & iIDReport

            ' The grid loads in the background and raises OnAsyncLoadStart and OnAsyncLoadEnd,
            ' which toggle the toolbar.
            Me.IxleZaGrid1.LoadDataAsync(SQLchilds, True, Me.ParentForm)

        Catch ex As Exception
            ' Errors raised while building or starting the load go to the shared handler and are
            ' not rethrown.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        With e.Layout
            With .Bands(0)
                ' Indexes 0–2 are Items.ID, Items.IDInvoice and Polozky.ID_Produkt. They are only
                ' hidden, so SelectedID can still read "ID_Produkt" and "IDINVOICE".
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True

            End With
        End With
    End Sub

    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' The id is reserved before the dialog opens so that, on OK, the grid can refresh
                ' exactly that new row.
                Dim ID As Integer = Database.NewID("INTRASTAT_Report_Items")
                Dim LForm As New FDIntrastatReportItem(ID, iIDReport, iSmer, Enums.OpenModeList.NewRecord)
                If LForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.IxleZaGrid1.RefreshRows(ID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.All, True)
                End If
                ' The dialog is disposed whether it returned OK or not.
                LForm.Dispose()
            Case "Edit"
                Dim LForm As New FDIntrastatReportItem(Me.IxleZaGrid1.SelectedID, iIDReport, iSmer, Enums.OpenModeList.EditRecord)
                If LForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Selected)
                End If
                LForm.Dispose()
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Each selected id is deleted with a separate call, and nothing here catches
                    ' an exception partway through the loop.
                    For Each itemID As Integer In Me.IxleZaGrid1.SelectedIDs
                        Core.NETCore.Intrastat.Reporting.DeleteItem(itemID)
                    Next

                    Me.IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Selected)
                End If

            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Exporting.DataExporter.ExportGrid(Me.IxleZaGrid1)

            Case "Tisk"
            Case "PK"
                ' Reads the hidden product column of the selected row and opens that product's
                ' card.
                Produkty.Produkt.GetNew.Open(Me.IxleZaGrid1.SelectedID("ID_Produkt"))
            Case "PKS"
                ' A group id of zero or less is treated as no group card, so a message is shown
                ' instead of opening one.
                Dim IDSkup As Integer = Produkty.Produkt.IDSkupina(Me.IxleZaGrid1.SelectedID("ID_Produkt"))
                If IDSkup > 0 Then
                    Produkty.Skupina.GetNew.Open(IDSkup)
                Else
                    MsgBox("Karta neexistuje", vbApplicationModal + vbInformation)
                End If
            Case "FA"
                ' Opens the invoice referenced by the hidden invoice-id column of the selected
                ' row.
                Doklady.UniversalController.Open(Me.IxleZaGrid1.SelectedID("IDINVOICE"))


        End Select
    End Sub
    ''' <summary>
    ''' Grid edit requests follow the same path as the Edit tool: open the dialog in edit mode, then
    ''' refresh the selected rows on OK.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Dim LForm As New FDIntrastatReportItem(Me.IxleZaGrid1.SelectedID, iIDReport, iSmer, Enums.OpenModeList.EditRecord)
        If LForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Selected)
        End If
        LForm.Dispose()
    End Sub
    ''' <summary>
    ''' Button states are recomputed before the toolbar is re-enabled, so it never shows stale
    ''' row-bound tools after a reload.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        SetTlacitka()
        Me.UltraToolbarsManager1.Enabled = True
    End Sub
    ''' <summary>
    ''' Disabling the whole toolbar keeps every tool from acting on a grid that is still loading.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadStart() Handles IxleZaGrid1.OnAsyncLoadStart
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' SelectedID &gt; 0 counts as a selected row. All five row-bound tools switch together, while
    ''' Add, Aktualizovat and Export are left enabled whenever the toolbar is.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.IxleZaGrid1.SelectedID > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("PKS").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("FA").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("PKS").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("FA").SharedProps.Enabled = False

        End If
    End Sub

End Class
