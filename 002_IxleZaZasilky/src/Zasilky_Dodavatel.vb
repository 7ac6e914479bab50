' Lists supplier shipment records in an Infragistics grid, filtered by a date range, a free-text
' search and, optionally, one contact. Nacist builds the query by wrapping a base SELECT in nested
' derived tables, one per active filter. It then fills a DataSet and binds it to Grd, whose
' InitializeLayout and InitializeRow handlers shape the columns and fill in the Odeslano_Dod text.
' Toolbar clicks route to Add, Edit, Delete and Export. Set_Tlacitka enables Edit and Delete only
' while a row is selected, and every open, add and delete goes through SupplierShipmentManager.
Imports Core.NETCore.UI
Imports Core.NETCore.Types
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.Translator

Public Class Zasilky_Dodavatel
    ''' <summary>
    ''' Contact filter used by Nacist: -1 means no filter, and any other value limits the list to
    ''' rows whose ID_Kontakt equals it.
    ''' </summary>
    Private iIDKontakt As Integer = -1

#Region "Metody"
    ''' <summary>
    ''' Shows shipments for all contacts. The find bar's range is preset from 1 January of the
    ''' current year to today before the first load, so the initial query uses those bounds whenever
    ''' the date filter is on.
    ''' </summary>
    Sub New()

        ' Vyvolání této metody je vyžadováno návrháem.
        InitializeComponent()

        ' Přidat veškerý kód při inicializaci po volání metody InitializeComponent().
        AxFindBar1.FilterDateFrom = DateSerial(Today.Year, 1, 1)
        AxFindBar1.FilterDateTo = DateSerial(Today.Year, Today.Month, Today.Day)
        Set_Tlacitka()
        Nacist()

    End Sub
    ''' <summary>
    ''' Shows shipments for one contact only. Set_Tlacitka runs before any data is bound, so Edit
    ''' and Delete start disabled.
    ''' </summary>
    Sub New(IDKontakt As Integer)

        ' Vyvolání této metody je vyžadováno návrháem.
        InitializeComponent()

        ' Přidat veškerý kód při inicializaci po volání metody InitializeComponent().
        AxFindBar1.FilterDateFrom = DateSerial(Today.Year, 1, 1)
        AxFindBar1.FilterDateTo = DateSerial(Today.Year, Today.Month, Today.Day)
        Set_Tlacitka()
        ' Must be assigned before Nacist; otherwise the first load would list every contact.
        iIDKontakt = IDKontakt
        Nacist()

    End Sub

    ''' <summary>
    ''' Reloads the grid with the current filters. DoEvents lets the wait cursor paint before the
    ''' blocking query. The cursor is reset after the Try block, so it is restored even when an
    ''' error is handled.
    ''' </summary>
    Public Sub Nacist()
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            ' The LEFT OUTER JOIN keeps shipments whose contact has no std_NazevFirmy row, leaving
            ' Nazev_Firmy null. Odeslano_Dod is a '---' placeholder that Grd_InitializeRow
            ' overwrites for each row.
            Dim strAdapter As String = "SELECT  " & _
                    "   ZASILKY_DODAVATEL.ID, " & _
                    "   ZASILKY_DODAVATEL.ID_Kontakt, " & _
                    "   ZASILKY_DODAVATEL.ID_Stredisko, " & _
                    "   ZASILKY_DODAVATEL.ID_Uzivatel, " & _
                    "   ZASILKY_DODAVATEL.Odeslano ," & _
                    "   ZASILKY_DODAVATEL.Valid ," & _
                    "   ZASILKY_DODAVATEL.Datum," & _
                    "   ZASILKY_DODAVATEL.Cislo, " & _
                    "   std_NazevFirmy.Nazev_Firmy, " & _
                    "   '---' as Odeslano_Dod , " & _
                    "   ZASILKY_DODAVATEL.Odeslano_Datum, " & _
                    "   ZASILKY_DODAVATEL.Cislo_Dod, " & _
                    "   ZASILKY_DODAVATEL.Poznamka" & _
                    " FROM " & _
                    "   ZASILKY_DODAVATEL " & _
                    "   LEFT OUTER JOIN " & _
                    "   std_NazevFirmy ON ZASILKY_DODAVATEL.ID_Kontakt=std_NazevFirmy.ID " & _
                    "   "
            ' Each active filter wraps the query built so far as a derived table with its own
            ' WHERE, so the filters combine as AND. For example, with the date filter on and
            ' contact 5, the result is SELECT * from (SELECT * from (base) DTBL1 WHERE Datum...)
            ' DTBL3 WHERE ID_Kontakt=5.
            Dim WherePart1, WherePart2, WherePart3 As String
            If AxFindBar1.FilterDate Then
                ' Covers whole days, from 00:00:00 on the start date to 23:59:59 on the end date,
                ' with both dates written as dd.MM.yyyy.
                WherePart1 = "WHERE " & _
                    "   Datum >=' " & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:00' AND " & _
                    "   Datum <=' " & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' "
                strAdapter = "SELECT * from (" & strAdapter & ") DTBL1 " & WherePart1
            End If

            ' Applies only when the text is not blank after trimming. A row matches if any of
            ' Cislo, Nazev_Firmy, Cislo_Dod or Poznamka matches the single @Hledany parameter.
            If Trim(AxFindBar1.FindedText) <> "" Then
                WherePart2 = " WHERE Cislo like @Hledany" & _
                            " OR Nazev_Firmy like @Hledany" & _
                            " OR Cislo_Dod like @Hledany" & _
                            " OR Poznamka like @Hledany "
                strAdapter = "SELECT * from (" & strAdapter & ") DTBL2 " & WherePart2
            End If
            If iIDKontakt <> -1 Then
                ' iIDKontakt is an Integer, so its text form is inserted straight into the query.
                WherePart3 = " WHERE ID_Kontakt=" & iIDKontakt & " "
                strAdapter = "SELECT * from (" & strAdapter & ") DTBL3 " & WherePart3
            End If
            Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(strAdapter, Database.Connection)
            ' Uses the same test as the WHERE clause, so the @Hledany placeholder and its value
            ' are always added together. The % wrapping matches the text anywhere in a value, so
            ' "abc" becomes "%abc%".
            If Trim(AxFindBar1.FindedText) <> "" Then
                da.SelectCommand.Parameters.AddWithValue("@Hledany", "%" & AxFindBar1.FindedText & "%")
            End If
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "Tbl")
            Grd.SetDataBinding(ds, "Tbl")
            Database.Close(da)
            'Zneplatnění možnosti editace
            Dim i As Integer
            ' Every column is made read-only, so grid cells cannot change the bound data; records
            ' are changed only through the manager calls below.
            For i = 0 To ds.Tables(0).Columns.Count - 1
                ds.Tables(0).Columns(i).ReadOnly = True
            Next

            ' Rebinding can change the selection, so the button states are evaluated again.
            Set_Tlacitka()
            Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs when the grid binds new data.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0

            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).ColHeaderLines = 2

            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True 'povolit filtrovani sloupcu
            Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti  'radit rozsirene

            ' Hidden by position, following the SELECT order: ID, ID_Kontakt, ID_Stredisko,
            ' ID_Uzivatel, Odeslano and Valid. Reordering the SELECT changes which columns are
            ' hidden. Odeslano stays in the data because Grd_InitializeRow reads it.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True
            e.Layout.Bands(0).Columns(5).Hidden = True
            ' Poznamka is hidden as a column but shown as the preview line configured below.
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            e.Layout.Bands(0).Columns("Datum").Header.Caption = LocalizedString("<ZS>Datum slání zásilky<CS>") & vbCrLf & LocalizedString("<ZS>Datum vytvoření zásilky<CS>") 'Datum
            e.Layout.Bands(0).Columns("Cislo").Header.Caption = LocalizedString("<ZS>Číslo zásilky<CS>") & vbCrLf & LocalizedString("<ZS>(nezpůsobilá k právním účinkům)<CS>") 'Číslo zásilky
            e.Layout.Bands(0).Columns("Nazev_Firmy").Header.Caption = LocalizedString("<ZS>Název dodavatele<CS>") 'Název firmy
            e.Layout.Bands(0).Columns("Odeslano_Dod").Header.Caption = LocalizedString("<ZS>Připojeno<CS>") & vbCrLf & LocalizedString("<ZS>k dodavateli<CS>") 'Odesláno
            e.Layout.Bands(0).Columns("Odeslano_Datum").Header.Caption = LocalizedString("<ZS>Datum připojení<CS>") & vbCrLf & LocalizedString("<ZS>k dodavateli<CS>") 'Datum odeslání
            e.Layout.Bands(0).Columns("Cislo_Dod").Header.Caption = LocalizedString("<ZS>Číslo dodavatele<CS>") & vbCrLf & LocalizedString("<ZS>(způsobilá k právním účinkům)<CS>") 'Číslo útvaru dodavatele

            'Format
            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Cislo").Format = ""
            e.Layout.Bands(0).Columns("Nazev_Firmy").Format = ""
            e.Layout.Bands(0).Columns("Odeslano_Dod").Format = ""
            e.Layout.Bands(0).Columns("Odeslano_Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Cislo_Dod").Format = ""

            'ZarovnaniNadpisu
            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Odeslano_Dod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Odeslano_Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Cislo_Dod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            'Velikost
            e.Layout.Bands(0).Columns("Datum").Width = 80
            e.Layout.Bands(0).Columns("Cislo").Width = 100
            e.Layout.Bands(0).Columns("Nazev_Firmy").Width = 400
            e.Layout.Bands(0).Columns("Odeslano_Dod").Width = 60
            e.Layout.Bands(0).Columns("Odeslano_Datum").Width = 80
            e.Layout.Bands(0).Columns("Cislo_Dod").Width = 100

            'PreviewPanel
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-100")


        Catch

            ' Layout errors are shown in a translated message box rather than passed to
            ' ErrorHandler.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)

        End Try

    End Sub
    ''' <summary>
    ''' An Odeslano value of 1 shows ANO and anything else shows NE. Appending "" turns DBNull into
    ''' an empty string, which Val reads as 0, giving NE. Errors are ignored.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If (Val(e.Row.Cells("Odeslano").Value & "") = 1) Then
                e.Row.Cells("Odeslano_Dod").Value = "ANO"

            Else
                e.Row.Cells("Odeslano_Dod").Value = "NE"

            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Edit and Delete read Grd.Selected.Rows(0), so they are enabled only while at least one row
    ''' is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            CType(Me.UltraToolbarsManager1.Tools("Edit"), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Enabled = True
            CType(Me.UltraToolbarsManager1.Tools("Delete"), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Enabled = True
        Else
            CType(Me.UltraToolbarsManager1.Tools("Edit"), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Enabled = False
            CType(Me.UltraToolbarsManager1.Tools("Delete"), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Keyboard moves can change the selection, so the buttons are updated.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Mouse clicks can change the selection, so the buttons are updated.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Routes toolbar buttons by key; Export hands the grid as shown to DataExporter.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()

            Case "Edit"
                Edit()

            Case "Delete"
                Delete()

            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub
    ''' <summary>
    ''' Opens the row under the pointer. If the last element entered is not a row, its RowUIElement
    ''' ancestor is used. A double-click on a header or empty area has no such ancestor and does
    ''' nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim uiElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim rowUI As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf uiElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUI = CType(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowUI = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowUI Is Nothing Then
                Exit Sub
            End If
        End If
        Try
            ' The ID goes through Val before CInt, so an empty or null value becomes 0 instead of
            ' failing the conversion.
            SupplierShipmentManager.Open(CInt(Val(rowUI.Row.Cells("ID").Value)))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region


#Region "CRUID METODY"
    Private Sub Add()
        ' The grid is not reloaded here.
        SupplierShipmentManager.Add()
    End Sub
    Private Sub Edit()
        ' Only the first selected row is opened, even if several are selected.
        SupplierShipmentManager.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)))
    End Sub
    Private Sub Delete()
        ' Anything other than Yes cancels the delete.
        If Ixleza.Controls.UI.MsgboxTranslated("Odstranit?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        SupplierShipmentManager.Delete(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)))
        ' Reloads so the deleted row disappears from the grid.
        Nacist()
    End Sub
#End Region
    ''' <summary>
    ''' Every Find event reloads with the current filters, whatever raised it.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

End Class
