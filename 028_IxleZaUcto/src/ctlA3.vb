' A user control that shows a supplier's items in a grid loaded from a query, with a toolbar that
' can export the grid. The layout handler hides the key columns, sets Czech captions and widths,
' and styles the Prefix and Znacka columns by whether the supplier identified in iIDSupplier uses
' prefix or brand resolution. Nacist loads the data and then sets the Loaded flag.
Imports Core.NETCore
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Partneri
Imports Core
Imports System.Data.SqlClient
Imports Core.NETCore.UI
Imports Core.Enums
Imports Core.NETCore.Forms

Public Class ctlA3

    ''' <summary>
    ''' The supplier identifier passed to the prefix and brand resolution checks in the layout
    ''' handler; it starts at -1.
    ''' </summary>
    Dim iIDSupplier As Integer = -1
    ''' <summary>
    ''' Becomes True once Nacist has finished, whether the load succeeded or failed.
    ''' </summary>
    Dim Loaded As Boolean = False

    Public Sub New()

        InitializeComponent()
        If CoreProperties.CoreInfo.State = SystemState.Lite Then
        End If
    End Sub

    ''' <summary>
    ''' Starts an asynchronous grid load for the given query, passing the parent form to
    ''' LoadDataAsync; any exception goes to the shared error handler.
    ''' </summary>
    Public Sub Nacist(ByVal qryA3 As String)
        Try
            Dim StrTextQry As String = Me.IxlezaCaptionNV.SQL_GetTextQry(qryA3)
            Me.GrdA3.LoadDataAsync(qryA3, True, Me.ParentForm)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Because this is in Finally, Loaded is True after the first call even when the load
            ' threw.
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Configures row selection, two-line headers, captions, formatting and widths for the first
    ''' band; it expects columns named ID, ID_Kontakt, Prefix, Cizi_Kod, Cizi_Nazev and Znacka.
    ''' </summary>
    Private Sub GrdNV_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2


        ' Columns are hidden by position, so the first two columns of the query result are never
        ' shown.
        Me.GrdA3.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.GrdA3.DisplayLayout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("Prefix").Header.Caption = "Prefix"
        e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Objednací číslo"
        e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Název (u dodavatele)"
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka" & vbCrLf & "(u dodavatele)"

        e.Layout.Bands(0).Columns("Cizi_Kod").Format = ""
        e.Layout.Bands(0).Columns("Cizi_Nazev").Format = ""

        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cizi_Nazev").CellAppearance.TextHAlign = HAlign.Left


        ' A supplier that does not use brand resolution gets the Znacka column in dark gray,
        ' otherwise black.
        If Not NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(Me.iIDSupplier) Then
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.DarkGray
        Else
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.Black
        End If

        If Not NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(Me.iIDSupplier) Then
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.DarkGray
        Else
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.Black
        End If

        ' Prefix is bold only when prefix resolution applies, matching the black color set above.
        If NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(Me.iIDSupplier) Then
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.FontData.Bold = DefaultableBoolean.True
        Else
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.FontData.Bold = DefaultableBoolean.False
        End If

        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.Bold = DefaultableBoolean.True

        If NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(Me.iIDSupplier) Then
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.FontData.Bold = DefaultableBoolean.True
        Else
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.FontData.Bold = DefaultableBoolean.False
        End If

        e.Layout.Bands(0).Columns("ID").Width = 100
        e.Layout.Bands(0).Columns("ID_Kontakt").Width = 100
        e.Layout.Bands(0).Columns("Prefix").Width = 100
        e.Layout.Bands(0).Columns("Cizi_Kod").Width = 200
        e.Layout.Bands(0).Columns("Znacka").Width = 180
        e.Layout.Bands(0).Columns("Cizi_Nazev").Width = 350

    End Sub
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch

    End Sub
    Private Sub IxlezaCaption_OnSearch() Handles IxlezaCaptionNV.OnSearch


    End Sub

    Private Sub TMNeidentVyrobci_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMNeidentVyrobci.ToolClick

        Select Case e.Tool.Key


            Case Is = "Aktualizovat"


            Case Is = "Export"
                ' Exports the whole grid through the shared exporter.
                NETCore.Exporting.DataExporter.ExportGrid(Me.GrdA3)

        End Select
    End Sub

End Class
