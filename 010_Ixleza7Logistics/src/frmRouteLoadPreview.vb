' Loads per-route load figures through a PCL.RouteInfo object and shows them in a grid, with a
' progress bar following the load. The constructor sets the caption and calls Nacist, which starts
' RouteInfo.Load. The OnLoadStart, ProgressChanged and OnLoadFinish handlers lock the toolbar and
' grid, move the bar, and then bind RouteInfo data and unlock them. Selecting a row feeds
' CtlRouteStat1 and CtlRoutePreview1 and sets whether the RouteConfig button is enabled. The
' toolbar can reload, export the grid, or open route configuration and reload when that reports a
' change.
Imports Infragistics.Win
Imports Core
Public Class frmRouteLoadPreview
    ''' <summary>
    ''' Passed unchanged to CtlRouteStat1.Nacist on every selection change; nothing in this form
    ''' assigns it again.
    ''' </summary>
    Private TimeOffset As Integer = 4
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind to its load events; its
    ''' RouteLoadInfo.Data feeds the grid and its RouteLoadInfo.Items is looked up by a row's Key.
    ''' </summary>
    Private WithEvents RouteLoadInfo As New PCL.RouteInfo(4)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, which creates ICaptionEditForm1; the text comes from
        ' Stredisko.Nazev for the IDStredisko of the current session.
        Me.ICaptionEditForm1.Description = Core.NETCore.Strediska.Stredisko.Nazev(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
        ' Starts loading at construction; the grid gets data only once OnLoadFinish fires.
        Nacist()
    End Sub
    ''' <summary>
    ''' Single reload entry point, used by the constructor, the Aktualizovat tool and a successful
    ''' RouteConfig.
    ''' </summary>
    Private Sub Nacist()
        RouteLoadInfo.Load()

    End Sub

    Private Sub RouteLoadInfo_OnLoadFinish() Handles RouteLoadInfo.OnLoadFinish
        ' Binding the data makes the grid raise InitializeLayout and InitializeRow, which style
        ' the columns and mark overweight rows.
        Me.IxleZaGrid1.DataSource = Me.RouteLoadInfo.RouteLoadInfo.Data
        ' Undoes the disabling done in OnLoadStart.
        Me.IToolbar1.Enabled = True
        Me.IxleZaGrid1.Enabled = True


    End Sub

    Private Sub RouteLoadInfo_OnLoadStart() Handles RouteLoadInfo.OnLoadStart
        Me.PG1.Value = 0
        ' While these are disabled, tool clicks and row selections don't reach their handlers, so
        ' they can't act on data that is only partly loaded.
        Me.IToolbar1.Enabled = False
        Me.IxleZaGrid1.Enabled = False
    End Sub

    Private Sub RouteLoadInfo_ProgressChanged(ByVal Percent As Integer) Handles RouteLoadInfo.ProgressChanged

        ' Maximum is set again on every update, and larger values are capped so Value never
        ' exceeds it; for example Percent 130 sets the bar to 100.
        PG1.Maximum = 100
        If Percent > 100 Then
            Me.PG1.Value = 100
        Else

            Me.PG1.Value = Percent
        End If

    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            ' Columns whose Width, MinWidth and MaxWidth are equal keep a fixed size, so the other
            ' columns take up the remaining width.
            .AutoFitStyle = UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With .Bands(0)
                ' Hidden columns stay in the data; the selection handlers still read Key and
                ' RouteID through SelectedValue and SelectedID.
                .Columns("Key").Hidden = True
                .Columns("RouteID").Hidden = True
                .Columns("WareHouseID").Hidden = True
                With .Columns("RouteName")
                    .Header.Caption = "Trasa"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .CellAppearance.FontData.SizeInPoints = 16
                End With

                With .Columns("WarehouseName")
                    ' Hidden, but styled anyway, so the formatting applies if it is ever shown.
                    .Hidden = True
                    .Header.Caption = "Sklad"
                    .CellAppearance.FontData.SizeInPoints = 12
                    .Width = 100
                    .MinWidth = 100
                    .MaxWidth = 100
                End With

                With .Columns("OrderItems")
                    .Header.Caption = "Počet" & vbNewLine & "položek"
                    ' "#0" shows whole numbers, for example 7 as "7" and 0 as "0".
                    .Format = "#0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.FontData.SizeInPoints = 14
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                End With

                With .Columns("CustomerCount")
                    .Header.Caption = "Počet" & vbNewLine & "příjemců"
                    .Format = "#0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.FontData.SizeInPoints = 14
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                End With

                With .Columns("WeightInProcess")
                    .Header.Caption = "Váha" & vbNewLine & "(v přípravě)"
                    ' "#0.0" rounds to one decimal, for example 1234.56 shows as "1234.6".
                    .Format = "#0.0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.ForeColor = Color.DimGray
                    .CellAppearance.FontData.SizeInPoints = 14
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With

                With .Columns("WeightConfirmed")
                    .Header.Caption = "Váha" & vbNewLine & "(připraveno)"
                    .Format = "#0.0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.ForeColor = Color.DimGray
                    .CellAppearance.FontData.SizeInPoints = 14
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With

                With .Columns("WeightDelivery")
                    .Header.Caption = "Váha" & vbNewLine & "(vydáno)"
                    .Format = "#0.0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.ForeColor = Color.DimGray
                    .CellAppearance.FontData.SizeInPoints = 14
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With

                With .Columns("WeightTotal")
                    .Header.Caption = "Váha" & vbNewLine & "(aktuální)"
                    .Format = "#0.0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .CellAppearance.FontData.SizeInPoints = 16
                    .Width = 120
                    .MinWidth = 120
                    .MaxWidth = 120

                End With

                With .Columns("WeightLimit")
                    .Header.Caption = "Váhový limit" & vbNewLine & "(na trasu)"
                    .Format = "#0.0"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.FontData.SizeInPoints = 16

                    .CellAppearance.ForeColor = Color.FromArgb(0, 94, 141)

                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90

                End With

                With .Columns("WeightUnit")
                    ' Empty header, so only the unit text in the cells identifies the column;
                    ' filtering is turned off for it.
                    .Header.Caption = ""
                    .CellAppearance.TextHAlign = HAlign.Left
                    .CellAppearance.FontData.Bold = DefaultableBoolean.False
                    .CellAppearance.FontData.SizeInPoints = 16
                    .CellAppearance.ForeColor = Color.DimGray
                    .AllowRowFiltering = DefaultableBoolean.False
                    .Width = 65
                    .MinWidth = 65
                    .MaxWidth = 65
                End With

                With .Columns("TotalAmount")
                    .Header.Caption = "Celková" & vbNewLine & "částka"
                    ' Digit groups are split by literal spaces in the pattern, not by the
                    ' culture's group separator.
                    .Format = "# #### ##0.00"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .CellAppearance.FontData.SizeInPoints = 12
                    .Width = 120
                    .MinWidth = 120
                    .MaxWidth = 120
                End With

                With .Columns("Currency")
                    .Header.Caption = ""
                    .CellAppearance.TextHAlign = HAlign.Left
                    .CellAppearance.FontData.Bold = DefaultableBoolean.False
                    .CellAppearance.FontData.SizeInPoints = 12
                    .CellAppearance.ForeColor = Color.DimGray
                    .AllowRowFiltering = DefaultableBoolean.False
                    .Width = 65
                    .MinWidth = 65
                    .MaxWidth = 65
                End With


            End With
        End With
    End Sub

    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' The two named appearances are created once, on the first row initialised, and later rows
        ' reuse them by name.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APWarn") Then
            Dim AP As New Infragistics.Win.Appearance("APWarn")
            AP.Image = My.Resources.warning
            IxleZaGrid1.DisplayLayout.Appearances.Add(AP)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APOk") Then
            Dim AP As New Infragistics.Win.Appearance("APOk")
            ' An appearance with no image, so a row that no longer exceeds its limit loses the
            ' warning icon when it is initialised again.
            AP.Image = Nothing
            IxleZaGrid1.DisplayLayout.Appearances.Add(AP)
        End If
        ' Compares late-bound cell values; for example a WeightTotal of 820 against a WeightLimit
        ' of 800 shows the warning icon, and equal values do not.
        If e.Row.Cells("WeightTotal").Value > e.Row.Cells("WeightLimit").Value Then
            e.Row.Cells("WeightTotal").Appearance = IxleZaGrid1.DisplayLayout.Appearances("APWarn")
        Else
            e.Row.Cells("WeightTotal").Appearance = IxleZaGrid1.DisplayLayout.Appearances("APOk")
        End If
    End Sub

    Private Sub IToolbar1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        ' Keys must match the tool keys defined for IToolbar1; any other key does nothing.
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Me.IxleZaGrid1)
            Case "RouteConfig"
                ' Reached only when SetButtonLayout has enabled the tool, meaning one selected row
                ' with a positive RouteID; the grid reloads only when ConfigureGroup returns True.
                If Core.NETCore.Dopravy.UI.ConfigureGroup(Me.IxleZaGrid1.SelectedID("RouteID")) = True Then
                    Nacist()
                End If
        End Select
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Try
            ' Runs before the panels load, so the button state is updated even if loading them
            ' throws.
            SetButtonLayout()

            If Me.IxleZaGrid1.Selected.Rows.Count > 0 Then
                Me.CtlRouteStat1.Nacist(Me.IxleZaGrid1.SelectedID("RouteID"), Me.TimeOffset)
                ' An empty Key leaves CtlRoutePreview1 showing its previous content; otherwise Key
                ' indexes RouteInfo's Items.
                If Me.IxleZaGrid1.SelectedValue("Key").Length > 0 Then
                    Me.CtlRoutePreview1.Nacist(Me.RouteLoadInfo.RouteLoadInfo.Items(Me.IxleZaGrid1.SelectedValue("Key")))
                End If

            Else
                ' With no selection, both panels are cleared by passing -1 and Nothing.
                Me.CtlRouteStat1.Nacist(-1, Me.TimeOffset)
                Me.CtlRoutePreview1.Nacist(Nothing)
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub SetButtonLayout()
        ' Two selected rows, or one row with RouteID 0, both leave RouteConfig disabled.
        If Me.IxleZaGrid1.Selected.Rows.Count = 1 Then
            If Me.IxleZaGrid1.SelectedID("RouteID") > 0 Then
                Me.IToolbar1.Tools("RouteConfig").SharedProps.Enabled = True
            Else
                Me.IToolbar1.Tools("RouteConfig").SharedProps.Enabled = False
            End If
        Else
            Me.IToolbar1.Tools("RouteConfig").SharedProps.Enabled = False
        End If
    End Sub
End Class
