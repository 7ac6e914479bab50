' Shows per-manufacturer matching statistics for one supplier contact, read from IOS_Statistika
' into the grid GrdST, with Czech column headers. Nacist(IDSupplier) stores the supplier in
' iIDSupplier and reloads only when it changes, while the parameterless Nacist always rebuilds the
' query from that stored value. The search caption's events and the toolbar's refresh tool call
' the parameterless Nacist, and the caption rewrites the query text before the grid loads it.
' InitializeLayout then hides the two key columns and sets captions, alignment and bold on the
' rest.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class ctlStatistiky

#Region "Promenne"

    ''' <summary>
    ''' Starts at -1 so that the first Nacist(IDSupplier) call with any other ID loads, e.g.
    ''' Nacist(5) loads, and a repeated Nacist(5) does nothing.
    ''' </summary>
    Private iIDSupplier As Integer = -1
    ''' <summary>
    ''' Cleared when the supplier changes, then set again in the Finally block after every load
    ''' attempt, including one that threw.
    ''' </summary>
    Private Loaded As Boolean = False

#End Region

#Region "Konstruktor"

    Public Sub New()

        InitializeComponent()

        ' Only in the KDS system state does the search caption offer an extra search on the
        ' manufacturer name column.
        If Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.KDS Then
            IxlezaCaptionST.AddSearchColumn("Výrobce (název)", "Nazev_Vyrobce", True)
        End If

    End Sub

#End Region

#Region "Metody"

    ''' <summary>
    ''' Skips the reload when the same supplier is passed again, so repeated selection of one
    ''' supplier keeps the current grid.
    ''' </summary>
    Public Sub Nacist(ByVal IDSupplier As Integer)
        If IDSupplier <> iIDSupplier Then
            Loaded = False
            iIDSupplier = IDSupplier
            Nacist()
        End If

    End Sub

    Public Sub Nacist()

        Try
            ' The filter uses the stored iIDSupplier, so calling this before any supplier is set
            ' queries ID_Kontakt = -1.
            Dim _qry As String = "SELECT" & vbTab & vbTab & _
                                "ID, " & vbTab & vbTab & vbTab & _
                                "ID_Kontakt, " & vbTab & vbTab & vbTab & _
                                "ID_Vyrobce, " & vbTab & vbTab & vbTab & _
                                "Nazev_Vyrobce, " & vbTab & vbTab & vbTab & _
                                "Identifikovano,  " & vbTab & vbTab & vbTab & _
                                "Nesparovano, " & vbTab & vbTab & vbTab & _
                                "Sparovano, " & vbTab & vbTab & vbTab & _
                                "Automaticky, " & vbTab & vbTab & vbTab & _
                                "Individualne, " & vbTab & vbTab & vbTab & _
                                "Skupinove, " & vbTab & vbTab & vbTab & _
                                "Pres_minikrosy, " & vbTab & vbTab & vbTab & _
                                "Pres_Cizi_vyrobni_cislo " & _
                                "FROM" & vbTab & vbTab & _
                                "IOS_Statistika " & _
                                "WHERE" & vbTab & vbTab & _
                                "ID_Kontakt = " & iIDSupplier

            ' The caption control rewrites the query text, and only its returned text is loaded.
            _qry = IxlezaCaptionST.SQL_GetTextQry(_qry)


            ' The grid runs the query with the parent form and the column names Cizi_Kod and ID
            ' passed as they stand.
            GrdST.LoadDataAsync(_qry, True, ParentForm, "Cizi_Kod", "ID")
        Catch ex As Exception
            ' Errors are reported through ErrorHandler with this method and not rethrown, so
            ' callers carry on.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally

            Loaded = True
        End Try

    End Sub

    Private Sub GrdST_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdST.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        ' Two header lines let the captions below that contain vbNewLine show both parts.
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Hidden by position, so this relies on the grid keeping the SELECT order, where columns 0
        ' and 1 are ID and ID_Kontakt.
        GrdST.DisplayLayout.Bands(0).Columns(0).Hidden = True
        GrdST.DisplayLayout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("ID_Vyrobce").Header.Caption = "Výrobce" & vbNewLine & "(ID)"
        e.Layout.Bands(0).Columns("Nazev_vyrobce").Header.Caption = "Výrobce (název)"
        e.Layout.Bands(0).Columns("Identifikovano").Header.Caption = "Identifikováno"
        e.Layout.Bands(0).Columns("Nesparovano").Header.Caption = "Nespárováno"
        e.Layout.Bands(0).Columns("Sparovano").Header.Caption = "Spárováno" & vbNewLine & "(celkem)"
        e.Layout.Bands(0).Columns("Automaticky").Header.Caption = "Spárováno" & vbNewLine & "(automaticky)"
        e.Layout.Bands(0).Columns("Individualne").Header.Caption = "Spárováno" & vbNewLine & "(individuálně)"
        e.Layout.Bands(0).Columns("Skupinove").Header.Caption = "Spárováno" & vbNewLine & "(skupinove)"
        e.Layout.Bands(0).Columns("Pres_minikrosy").Header.Caption = "Spárováno" & vbNewLine & "(minikrosy ručně)"
        e.Layout.Bands(0).Columns("Pres_Cizi_vyrobni_cislo").Header.Caption = "Spárováno" & vbNewLine & "(dle dodavatele)"

        e.Layout.Bands(0).Columns("ID_vyrobce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Nazev_vyrobce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Identifikovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Nesparovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sparovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Automaticky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Individualne").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Skupinove").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Pres_minikrosy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Pres_Cizi_vyrobni_cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Nazev_vyrobce").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Identifikovano").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Nesparovano").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Sparovano").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    End Sub

    ''' <summary>
    ''' Searching always reloads for the current supplier, whatever the supplier change check in
    ''' Nacist(IDSupplier) would decide.
    ''' </summary>
    Private Sub IxlezaCaptionST_OnSearch() Handles IxlezaCaptionST.OnSearch
        Nacist()
    End Sub

    Private Sub IxlezaCaption_OnSearch() Handles IxlezaCaptionST.OnSearch
        Nacist()
    End Sub

    Private Sub TMNeidentVyrobci_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMNeidentVyrobci.ToolClick
        ' Only the Export and Aktualizovat keys act; any other tool key falls through and does
        ' nothing.
        Select Case e.Tool.Key
            Case "Export"
                DataExporter.ExportGrid(GrdST)
            Case "Aktualizovat"
                Nacist()
        End Select

    End Sub

#End Region

End Class
