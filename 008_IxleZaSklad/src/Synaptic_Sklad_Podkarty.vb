' Shows the child products of one parent product that have a stock card in one warehouse, with
' supplier, stock balance and min/max limits, and acts on the selected row. The public Nacist
' stores both IDs and calls the private loader, which refresh paths reuse with the stored IDs.
' Binding the result fires the grid's layout and row events, which format columns and set status
' icons. Toolbar buttons are enabled only while a row is selected. Toolbar commands and
' double-click open the card, product or supplier of that row through hidden ID columns.
Imports Core.NETCore
Imports System.Data
Imports System.Reflection

Public Class Synaptic_Sklad_Podkarty
#Region "Deklarace"
    ''' <summary>
    ''' Both IDs stay -1 until the public Nacist sets them, and every later reload uses the last
    ''' values set.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Private iIDSklad As Integer = -1
#End Region

#Region "Public procedures"
    ''' <summary>
    ''' Callers use this entry point because the parameterless loader reads only these fields.
    ''' </summary>
    Public Sub Nacist(ByVal IDProdukt As Integer, ByVal IDSklad As Integer)
        iIDProdukt = IDProdukt
        iIDSklad = IDSklad

        Call Nacist()
    End Sub
#End Region


#Region "Grid"
    Private Sub Nacist()
        Try
            ' The derived tables filter products by ID_Parent and cards by ID_Sklad before
            ' joining. The inner joins drop any child product that has no card in this warehouse
            ' or no matching supplier row. isnull turns a missing balance into 0 for the row
            ' comparisons. The first three columns must stay the three IDs, because the layout
            ' handler hides columns by index.
            Dim sSql As String = "" & _
            "SELECT " & _
            " SKLAD_Karty.ID as ID_SkladKarta , " & _
            "       SKLAD_Produkty.ID as ID_PodProdukt , " & _
            "       SKLAD_Produkty.ID_Dodavatel , " & _
            "       JeDodavatel_Zkratka as Zkratka , " & _
            "       Nazev_Firmy as Dodavatel, " & _
            "       isnull(MJ_FIFO,0) as Zustatek, " & _
            "       Minimum_MJ, " & _
            "       Maximum_MJ" & _
            " FROM " & _
            "  (SELECT * FROM SKLAD_Produkty WHERE ID_Parent=@IDProdukt) SKLAD_Produkty " & _
            "        INNER JOIN" & _
            "        (SELECT * FROM SKLAD_Karty WHERE ID_Sklad=@IDSklad) SKLAD_Karty" & _
            "        ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID" & _
            "        INNER JOIN std_NazevFirmy" & _
            "        ON SKLAD_Produkty.ID_Dodavatel=std_NazevFirmy.ID "

            Dim oDS As New DataSet
            Dim oDA As New SqlClient.SqlDataAdapter(sSql, Database.Connection)
            ' Both values go in as parameters, so the SQL text never changes with the IDs.
            oDA.SelectCommand.Parameters.AddWithValue("@IDProdukt", iIDProdukt)
            oDA.SelectCommand.Parameters.AddWithValue("@IDSklad", iIDSklad)
            oDA.Fill(oDS, "Tbl")
            ' Binding rebuilds the rows, which raises InitializeLayout and then InitializeRow for
            ' each row.
            Grd.SetDataBinding(oDS, "Tbl")
            Database.Close(oDA)

            ' The rows were just rebound, so the button state is recomputed from the current
            ' selection.
            Set_Tlacitka()

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
#Region "Format"
        'AUTOFIT
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 1

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

        ' Indexes 0 to 2 are ID_SkladKarta, ID_PodProdukt and ID_Dodavatel in SELECT order. They
        ' stay in the data for SelectedID but are not shown.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Zkratka").Header.Caption = "Zkratka"
        e.Layout.Bands(0).Columns("Minimum_MJ").Header.Caption = "Min (MJ)"
        e.Layout.Bands(0).Columns("Maximum_MJ").Header.Caption = "Max (MJ)"
        e.Layout.Bands(0).Columns("Zustatek").Header.Caption = "Skladem (MJ)"


        e.Layout.Bands(0).Columns("Zkratka").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Zustatek").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Minimum_MJ").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Maximum_MJ").Header.VisiblePosition = 5

        e.Layout.Bands(0).Columns("Zustatek").CellAppearance.ForeColor = Color.Crimson
        e.Layout.Bands(0).Columns("Zustatek").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Zustatek").Format = "#0"
        e.Layout.Bands(0).Columns("Minimum_MJ").Format = "#0"
        e.Layout.Bands(0).Columns("Maximum_MJ").Format = "#0"

        ' The five visible widths are 1+4+1+1+1 eighths of the grid width, so they sum to the
        ' whole grid. For example, an 800-pixel grid gives 100, 400, 100, 100 and 100.
        ' ResizeAllColumns then adjusts them to fit.
        e.Layout.Bands(0).Columns("Zkratka").Width = CInt((Grd.Width / 8) * 1)
        e.Layout.Bands(0).Columns("Dodavatel").Width = CInt((Grd.Width / 8) * 4)
        e.Layout.Bands(0).Columns("Zustatek").Width = CInt((Grd.Width / 8) * 1)
        e.Layout.Bands(0).Columns("Minimum_MJ").Width = CInt((Grd.Width / 8) * 1)
        e.Layout.Bands(0).Columns("Maximum_MJ").Width = CInt((Grd.Width / 8) * 1)

#End Region
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' The icon compares the minimum with the balance. With minimum 10 and balance 4 the
            ' row gets the warning icon, with balance 12 the ok icon, and with balance 10 the info
            ' icon. Any exception from the comparison is swallowed, so that row simply shows no
            ' icon.
            If e.Row.Cells("Minimum_MJ").Value > e.Row.Cells("Zustatek").Value Then
                e.Row.Cells("Zustatek").Appearance.Image = My.Resources.Warning_16
            ElseIf e.Row.Cells("Minimum_MJ").Value < e.Row.Cells("Zustatek").Value Then
                e.Row.Cells("Zustatek").Appearance.Image = My.Resources.ok_16_2
            ElseIf e.Row.Cells("Minimum_MJ").Value = e.Row.Cells("Zustatek").Value Then
                e.Row.Cells("Zustatek").Appearance.Image = My.Resources.Info_16
            End If
        Catch

        End Try
    End Sub
#End Region

#Region "Enable/Disable"
    Private Sub Set_Tlacitka()
        Try
            ' The four row-dependent commands are switched together, and any error, such as a
            ' missing tool key, is ignored.
            If Grd.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Prevod").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("KartaDodavatele").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Prevod").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("KartaDodavatele").SharedProps.Enabled = False
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' Keyboard navigation and mouse clicks can change the selection, so both refresh the button
    ''' state.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' The row element is found from the last UI element the mouse entered. A double-click on a
        ' header or another non-row area exits here.
        Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim LastElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim RowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf LastElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RowUIElement = CType(LastElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            RowUIElement = CType(LastElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If RowUIElement Is Nothing Then Exit Sub
        End If

        ' The card opened is that of the selected row, and only when its ID is positive.
        If Grd.Selected.Rows.Count > 0 AndAlso Grd.SelectedID("ID_SkladKarta") > 0 Then
            Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.SelectedID("ID_SkladKarta"))
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "SK"
                    If Grd.Selected.Rows.Count > 0 AndAlso Grd.SelectedID("ID_SkladKarta") > 0 Then
                        Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.SelectedID("ID_SkladKarta"))
                    End If

                Case "PK"
                    ' Opening the product is gated by an access-rights check. When the check
                    ' fails, the click does nothing more.
                    If Not Users.AccessRightManager.OveritOpravneni(35) Then Exit Sub
                    If Grd.Selected.Rows.Count > 0 AndAlso Grd.SelectedID("ID_PodProdukt") > 0 Then

                        Produkty.Produkt.GetNew.Open(Grd.SelectedID("ID_PodProdukt"))
                    End If


                Case "KartaDodavatele"
                    If Grd.Selected.Rows.Count > 0 AndAlso Grd.SelectedID("ID_Dodavatel") > 0 Then
                        ' Besides the supplier ID, the call passes a caller label built from the
                        ' module name and this method's name.
                        Core.NETCore.Partneri.Partner.GetNew.Open(Grd.SelectedID("ID_Dodavatel"), MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & MethodBase.GetCurrentMethod().Name.ToString)
                    End If


                Case "Export"
                    ' Export has its own rights check and exports the grid as currently bound.
                    If Not Users.AccessRightManager.OveritOpravneni(162) Then Exit Sub
                    Exporting.DataExporter.ExportGrid(Grd)


                ' A refresh reloads with the IDs stored by the last public Nacist call.
                Case "Aktualizovat"
                    Call Nacist()

            End Select
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

        End Try
    End Sub
#End Region

#Region "Import Export"
    ''' <summary>
    ''' Same reload with the stored IDs as the Aktualizovat command.
    ''' </summary>
    Private Sub AxFindBar1_Find()
        Call Nacist()
    End Sub

#End Region

End Class
