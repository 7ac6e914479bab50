' Lists, for one supplier, the rows of IOS_Nesparovano, with a manufacturer name joined from
' TECDOC_Brands, in an Infragistics grid, and lets the user search, refresh, export and copy order
' codes. Nacist(IDSupplier) remembers the supplier and calls the parameterless Nacist. That method
' builds the query, passes it through the caption control's search filter and loads the grid
' asynchronously. Caption searches and the "Aktualizovat" tool reload through the same
' parameterless method. The layout handler styles the loaded columns, reading the same stored
' supplier id to decide how Znacka and Prefix look.
Imports Core.NETCore.Exporting
Imports Core
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.UI

Public Class ctlUnpairedItems

    ''' <summary>
    ''' Starts at -1, so the first Nacist(id) call with any other id passes the equality check and
    ''' loads. Both the query and the layout styling read it.
    ''' </summary>
    Private iIDSupplier As Integer = -1
    ''' <summary>
    ''' Cleared when the supplier changes and set again in the Finally block, so it ends True even
    ''' when building or starting the load throws.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New()

        ' Přidejte kód konstruktoru zde
        InitializeComponent()

        ' Search columns are registered only in the Administration state, so outside it the
        ' caption control gets no column list from here.
        If (CoreProperties.CoreInfo.State = Enums.SystemState.Administration) Then

            IxlezaCaptionNP.AddSearchColumn("Objednací číslo", "Cizi_Kod", True)
            IxlezaCaptionNP.AddSearchColumn("Objednací číslo (upravené)", "Cizi_Kod_Upraveny", True)
            IxlezaCaptionNP.AddSearchColumn("Prefix", "Prefix", False)
            IxlezaCaptionNP.AddSearchColumn("Výrobce (u dodavatele)", "Znacka", False)
            IxlezaCaptionNP.AddSearchColumn("Výrobce (systém)", "Vyrobce_nazev", False)
            IxlezaCaptionNP.AddSearchColumn("Název (u dodavatele)", "Cizi_Nazev", False)

        End If


    End Sub

    Public Sub Nacist(ByVal IDSupplier As Integer)

        ' Calling with the current supplier returns without reloading, for example Nacist(5) twice
        ' loads once. To force a refresh, call the parameterless Nacist.
        If IDSupplier = iIDSupplier Then Exit Sub

        Me.Loaded = False
        Me.iIDSupplier = IDSupplier
        Me.Nacist()

    End Sub


    Public Sub Nacist()

        Try
            Dim Qry As String


            ' The LEFT JOIN keeps rows with no matching brand, whose Vyrobce_nazev is then null.
            ' ID and ID_Kontakt must stay the first two selected columns because the layout hides
            ' columns 0 and 1 by index.
            Qry = "SELECT" & vbNewLine & _
            "		n.ID, " & vbNewLine & _
            "		n.ID_Kontakt, " & vbNewLine & _
            "		n.ID_Vyrobce, " & vbNewLine & _
            "        v.name as Vyrobce_nazev, " & vbNewLine & _
            "		n.Cizi_Kod, " & vbNewLine & _
            "		n.Prefix, " & vbNewLine & _
            "		n.Znacka, " & vbNewLine & _
            "		n.Cizi_Kod_Upraveny, " & vbNewLine & _
            "		n.Cizi_Nazev" & vbNewLine & _
            "FROM		IOS_Nesparovano n with (nolock)" & vbNewLine & _
            "LEFT JOIN   TECDOC_Brands v with (nolock) " & vbNewLine & _
            "               ON n.id_vyrobce=v.TecDoc_ID" & vbNewLine & _
            "WHERE		n.ID_Kontakt = " & iIDSupplier

            ' The caption control returns the text actually run, which is how the search columns
            ' registered in the constructor take effect.
            Qry = IxlezaCaptionNP.SQL_GetTextQry(Qry)

            Me.GrdNP.LoadDataAsync(Qry, True, CType(Me.ParentForm, Ixleza.Controls.IForm), "Cizi_Kod", "ID")

        Catch ex As Exception
            ' Failures are reported through ErrorHandler and not rethrown, so callers never see
            ' them.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.Loaded = True
        End Try


    End Sub

    Private Sub GrdNP_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdNP.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' Positions 0 and 1 are ID and ID_Kontakt from the SELECT order.
        Me.GrdNP.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.GrdNP.DisplayLayout.Bands(0).Columns(1).Hidden = True


        e.Layout.Bands(0).Columns.Item("ID_Vyrobce").Header.Caption = "Výrobce" & vbNewLine & "(ID)"
        e.Layout.Bands(0).Columns.Item("Cizi_Kod").Header.Caption = "Objednaci číslo"
        e.Layout.Bands(0).Columns.Item("Cizi_Kod_Upraveny").Header.Caption = "Objednaci číslo upravené"
        e.Layout.Bands(0).Columns.Item("Vyrobce_nazev").Header.Caption = "Výrobce (název)"
        e.Layout.Bands(0).Columns.Item("Znacka").Header.Caption = "Výrobce/značka" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns.Item("Cizi_Nazev").Header.Caption = "Název (u dodavatele)"

        ' Znacka is shown grey when the supplier does not use brand resolution and bold when it
        ' does.
        If Not Dodavatel.UseBrandResolution(iIDSupplier) Then
            e.Layout.Bands(0).Columns.Item("Znacka").CellAppearance.ForeColor = Color.DarkGray
        Else
            e.Layout.Bands(0).Columns.Item("Znacka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If

        ' Prefix follows the same rule, using the supplier's prefix-resolution setting.
        If Not Dodavatel.UsePrefixResolution(iIDSupplier) Then
            e.Layout.Bands(0).Columns.Item("Prefix").CellAppearance.ForeColor = Color.DarkGray
        Else
            e.Layout.Bands(0).Columns.Item("Prefix").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If
        e.Layout.Bands(0).Columns.Item("Cizi_Kod").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns.Item("Vyrobce_nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns.Item("ID_Vyrobce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("Cizi_Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Cizi_Kod_Upraveny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Vyrobce_nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Cizi_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

    End Sub

    ''' <summary>
    ''' A search reloads for the currently stored supplier, so the new filter text is applied
    ''' through SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionNP_OnSearch() Handles IxlezaCaptionNP.OnSearch
        Me.Nacist()
    End Sub

    Private Sub IxlezaCaption_OnSearch() Handles IxlezaCaptionNP.OnSearch
        Me.Nacist()
    End Sub

    ''Dvojklik na radek ulozi do schranky
    Private Sub Grid_doubleclick() Handles GrdNP.MouseDoubleClick
        ' With no active row or no cells, nothing is copied and no message appears.
        If GrdNP.ActiveRow IsNot Nothing AndAlso GrdNP.ActiveRow.Cells.Count > 0 Then
            Clipboard.SetText(CStr(GrdNP.ActiveRow.Cells(0).Row.Cells("Cizi_Kod").Value))
            MsgBox("Objednací číslo uloženo do schránky...", MsgBoxStyle.Information, "Vyvoláno dvojklikem na řádku")
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys must match the toolbar's tool keys, and any other key is ignored.
        Select Case e.Tool.Key
            Case "Export"
                DataExporter.ExportGrid(Me.GrdNP)
            Case "Aktualizovat"
                Me.Nacist()

        End Select
    End Sub
End Class
