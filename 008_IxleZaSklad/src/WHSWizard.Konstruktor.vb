' Sets up the warehouse wizard form. Only when the core system state is OnLine, the constructor
' loads the movement history control with -1 arguments, calls NacistVyrobce and NacistSklady, then
' OnSave and ShowStockValue, and initializes TecDoc. The warehouse list view keys each item by its
' numeric warehouse ID as text, and GetSklady turns the checked items back into IDs. Toolbar
' clicks are dispatched by tool key.
Imports Core
Imports Ixleza.Tecdoc
Imports Infragistics.Win

Partial Public Class WHSWizard
    Inherits Ixleza.Controls.IForm

    Private IsLoading As Boolean = False
    Private SumOfBase As Double = 0
    Private SumOfNew As Double = 0
    Private PrevSelectedID As Integer = -1
    Private DetailHeight As Integer = 0
    Private DetailHidden As Boolean = False

    Public Sub New()
        InitializeComponent()

        ' In any other state none of the loading runs, so the lists and the history control stay
        ' unfilled.
        If CoreProperties.CoreInfo.State = Core.Enums.SystemState.OnLine Then
            CtlStockItemMovementsHistory1.Nacist(-1, -1, -1, False)

            NacistVyrobce()
            NacistSklady()
            OnSave()
            ShowStockValue()

            ' The guard means TecDoc.Init runs only while TecDoc is not yet initialized.
            If Not Tecdoc.TecDoc.Initialized Then
                Tecdoc.TecDoc.Init()
            End If
        End If
    End Sub

    Private Sub NacistSklady()
        Dim List As List(Of Integer) = NETCore.Warehouse.UI.ListOfWarehouse(False)

        lstWarehousSelection.Items.Clear()

        Dim Item As UltraWinListView.UltraListViewItem
        For Each v As Integer In List
            ' The key is the ID as text, for example 7 becomes "7", which GetSklady parses back to
            ' 7.
            Item = New UltraWinListView.UltraListViewItem(CStr(v))
            lstWarehousSelection.Items.Add(Item)
            Item.Value = NETCore.Warehouse.Sklady.Name(v, True)

            ' Main warehouses start checked. All others are shown in grey and left unchecked.
            If Not NETCore.Warehouse.Sklady.JeHlavni(v) Then
                Item.Appearance.ForeColor = Color.DimGray
            Else
                Item.CheckState = CheckState.Checked
            End If
        Next
    End Sub

    Private Function GetSklady() As List(Of Integer)
        Dim res As New List(Of Integer)
        For Each i As UltraWinListView.UltraListViewItem In lstWarehousSelection.CheckedItems
            ' Val reads the numeric key, for example "12" gives 12.0. Converting that back through
            ' a string gives the integer 12.
            res.Add(CInt(String.Concat(CStr(Val(i.Key)), "")))
        Next
        Return res
    End Function

    Private Sub btnNacist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacist.Click
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export" : NETCore.Exporting.DataExporter.ExportGrid(GrdData)
            Case "SetMin" : NavrhMin()
            Case "SetMax" : NavrhMax()
            Case "GroupRow"
                ' A checked GroupRow button switches the grid to OutlookGroupBy, and an unchecked
                ' one restores the Horizontal layout.
                If DirectCast(UltraToolbarsManager1.Tools("GroupRow"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                    GrdData.DisplayLayout.ViewStyleBand = UltraWinGrid.ViewStyleBand.OutlookGroupBy
                Else
                    GrdData.DisplayLayout.ViewStyleBand = UltraWinGrid.ViewStyleBand.Horizontal
                End If
        End Select
    End Sub

    Private Sub NavrhMin()

    End Sub

    Private Sub NavrhMax()

    End Sub
End Class
