' Shows the rows of one route in a grid and lets the user export them or open the order or
' delivery note behind a row. Nacist(Route) stores the route and binds its Data to the grid.
' InitializeLayout then hides the ID columns and sets Czech captions and number formats.
' SetButtonLayout enables the OpenOrder and OpenDelivery buttons from the IDs of the first
' selected row. It runs after each bind and on each selection change, so the toolbar follows the
' grid.
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza._7.Logistics.PCL

#Region " Imports "

Imports Core.NETCore
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Warehouse.WarehouseMovements
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.UI

#End Region ' Imports

Public Class ctlRoutePreview

#Region " Properties "

    ''' <summary>
    ''' Last route passed to Nacist. The parameterless Nacist reads it, so it must be set first.
    ''' </summary>
    Private iRoute As RouteLoadItem = Nothing

#End Region ' Properties

#Region " Methods "

    Public Sub Nacist(ByVal Route As RouteLoadItem)
        iRoute = Route
        ' A Nothing route empties the grid and returns without calling SetButtonLayout.
        If Route Is Nothing Then
            IxleZaGrid1.DataSource = Nothing
            Exit Sub
        Else
            Call Nacist()
        End If
    End Sub

    Private Sub Nacist()
        Try
            ' Errors go to ErrorHandler. The Finally block refreshes the buttons even when binding
            ' fails.
            IxleZaGrid1.DataSource = iRoute.Data
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            SetButtonLayout()
        End Try
    End Sub

#End Region ' Methods

#Region " Events "

#Region " Grid "

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Global.Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        ' Column widths are scaled to fill the grid width, so the Width set on Currency is not a
        ' fixed size.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Hidden
            .Columns("Key").Hidden = True
            .Columns("Type").Hidden = True
            .Columns("IDOrder").Hidden = True
            .Columns("IDOrderItem").Hidden = True
            .Columns("IDDeliveryNote").Hidden = True
            .Columns("IDDeliveryNoteItem").Hidden = True
            .Columns("IDGroup").Hidden = True
            .Columns("IDPRoduct").Hidden = True

            ' Visible columns

            ' TypeName
            With .Columns("TypeName")
                .Header.Caption = "Typ"
            End With

            ' PartnerName
            With .Columns("PartnerName")
                .Header.Caption = "Odběratel"
            End With

            ' PartnerDelivery
            With .Columns("PartnerDelivery")
                .Header.Caption = "Příjemce"
            End With

            ' ItemCode
            With .Columns("ItemCode")
                .Header.Caption = "Číslo skupiny"
            End With

            ' ItemBrand
            With .Columns("ItemBrand")
                .Header.Caption = "Výrobce"
            End With

            ' ItemPrice
            With .Columns("ItemUnitPrice")
                ' Unit price and unit weight are hidden but still configured. Unhiding them shows
                ' a two-line header, since vbNewLine breaks the caption.
                .Hidden = True
                .Header.Caption = "Cena" & vbNewLine & "(MJ)"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            End With

            ' ItemWeight
            With .Columns("ItemUnitWeight")
                .Hidden = True
                .Header.Caption = "Váha" & vbNewLine & "(Kg/MJ)"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            ' ItemQty
            With .Columns("ItemQty")
                .Header.Caption = "Množství"
                ' One decimal place, so 12.345 displays as 12.3 and 0.5 as 0.5.
                .Format = "#0.0"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With


            ' ItemPrice * Qty
            With .Columns("TotalAmount")
                .Header.Caption = "Cena" & vbNewLine & "(celkem)"
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            ' ItemWeight * Qty
            With .Columns("TotalWeight")
                .Header.Caption = "Váha" & vbNewLine & "(celkem)"
                ' Two decimals with no group spacing, so 3.456 displays as 3.46.
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            ' Currency
            With .Columns("Currency")
                .Header.Caption = "Měna"
                .Width = 30
            End With
        End With
    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        ' Both checks run independently. A row carrying both a delivery note ID and an order ID
        ' opens both.
        If IxleZaGrid1.SelectedID("IDDeliveryNote") > 0 Then Vydejka.GetNew.Open(IxleZaGrid1.SelectedID("IDDeliveryNote"))
        If IxleZaGrid1.SelectedID("IDOrder") > 0 Then Objednavka.GetInterface.Open(IxleZaGrid1.SelectedID("IDOrder"))
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        With IToolbar1.Tools
            ' Both buttons start disabled. An empty selection leaves them that way.
            .Item("OpenOrder").SharedProps.Enabled = False
            .Item("OpenDelivery").SharedProps.Enabled = False
        End With
        With IxleZaGrid1.Selected
            If .Rows.Count = 0 Then Exit Sub
            ' Only the first selected row decides, even when several rows are selected.
            With .Rows(0)
                ' An ID greater than zero counts as present. Zero or a negative value keeps the
                ' button disabled.
                If .Cells("IDOrder").Value > 0 Then IToolbar1.Tools.Item("OpenOrder").SharedProps.Enabled = True
                If .Cells("IDDeliveryNote").Value > 0 Then IToolbar1.Tools.Item("OpenDelivery").SharedProps.Enabled = True
            End With
        End With
    End Sub
#End Region ' Grid

#Region " Toolbar "

    Private Sub IToolbar1_ToolClick(sender As Object, e As Global.Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            ' Export passes the whole grid to the exporter, not just the selected rows.
            Case "Export"
                Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "OpenDelivery"
                ' These cases rely on SetButtonLayout having enabled the button, so the selection
                ' holds the matching ID.
                Vydejka.GetNew.Open(IxleZaGrid1.SelectedID("IDDeliveryNote"))
            Case "OpenOrder"
                Objednavka.GetInterface.Open(IxleZaGrid1.SelectedID("IDOrder"))
        End Select
    End Sub
#End Region ' Toolbar 

#End Region ' Events

End Class ' ctlRoutePreview
