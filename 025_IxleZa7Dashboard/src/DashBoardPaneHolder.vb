' Wraps one dashboard pane in a captioned frame whose host is either an explorer-bar group or a
' tile, and drives the frame's header buttons. A caller binds the host and the pane through one of
' the Init overloads, then calls InitPane. InitPane creates the pane's control once, docks it into
' the content panel, subscribes to its load events and shows only the buttons the control
' supports. The load events toggle a progress overlay. Closing removes the pane from the
' configuration, detaches it from its host and saves the configuration.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Misc

Imports IxleZa._7.Comunicator
Imports Core.NETCore.Logging
Imports Core.NETCore.Exporting
Imports Ixleza.Controls


''' <summary>
''' Kontener, ktery dele nez tento kontener-tipicky UserControl drzi odkazy na aktualni panel, reprezetovany instanci tridy <see cref="DashBoarPane"/> a na vizualni prvek,
''' ktery je v technologii <see cref="Infragistics"/> transformovan do navbar pole, nebo do tile-u
''' </summary>
Public Class DashBoardPaneHolder


    ''' <summary>
    ''' The caption starts as the pane's name; for an explorer-bar host it keeps that name, because
    ''' InitCustomOptions changes it only when a tile host is set.
    ''' </summary>
    Public Sub Init(ByRef e As UltraExplorerBarGroup, ByRef d As DashBoarPane)
        eBarGroup = e
        Pane = d
        Me.lblCaption.Text = d.Name
    End Sub

    Public Sub Init(ByRef e As UltraTile, ByRef d As DashBoarPane)
        TilePanel = e
        Pane = d
        Me.lblCaption.Text = d.Name
    End Sub


    Public Property eBarGroup As UltraExplorerBarGroup = Nothing
    Public Property TilePanel As UltraTile = Nothing
    ''' <summary>
    ''' Declared WithEvents so that iPane_OnAutoRefresh follows whichever pane is assigned through
    ''' the Pane property.
    ''' </summary>
    Private WithEvents iPane As DashBoarPane = Nothing
    Private Ctl As IDashboardPane = Nothing
    Public Property Pane() As DashBoarPane
        Get
            Return Me.iPane
        End Get
        Set(ByVal d As DashBoarPane)
            Me.iPane = d
        End Set
    End Property

    Public Sub InitPane()
        ' An empty content panel means no control is hosted yet, so once a control has been added,
        ' later calls do nothing.
        If (Me.pnContent.Controls.Count = 0) Then
            Me.Pane.InitPaneControl()
            ' If InitPaneControl leaves Control as Nothing, the panel stays empty and the next
            ' InitPane call tries again.
            If Not Me.Pane.Control Is Nothing Then
                Me.pnContent.Controls.Add(Me.Pane.Control)
                Me.pnContent.Controls(0).Dock = DockStyle.Fill
                AddHandler Me.Pane.Control.OnLoadStart, New IDashboardPane.OnLoadStartEventHandler(AddressOf Me.OnLoadStart)
                AddHandler Me.Pane.Control.OnLoadEnd, New IDashboardPane.OnLoadEndEventHandler(AddressOf Me.OnLoadEnd)
                ' The owner and both load handlers are in place before the control's own InitPane
                ' runs, so load events raised during that call already reach this holder.
                Me.Pane.Control.Owner = Me
                Me.Pane.Control.InitPane()
                If (Me.Pane.Control.SupportRefresh) Then
                    Me.btnRefresh.Visible = True
                Else
                    Me.btnRefresh.Visible = False
                End If
                If (Me.Pane.Control.PaneOptionsSupported) Then
                    Me.btnCustomConfig.Visible = True
                Else
                    Me.btnCustomConfig.Visible = False
                End If
                ' Export is offered only when the control exposes a grid; the grid-menu button is
                ' hidden in both branches.
                If Not Me.iPane.Control.DataGrid Is Nothing Then
                    btnGidMenu.Visible = False
                    btnExport.Visible = True

                Else
                    btnGidMenu.Visible = False
                    btnExport.Visible = False
                End If
                btnPrint.Visible = Me.Pane.Control.SupportPrint


                Me.InitCustomOptions()
            End If

        End If
    End Sub


    Public Sub InitCustomOptions()

        ' Custom group colour and caption are applied only to a tile host whose control supports
        ' pane options.
        If Not TilePanel Is Nothing AndAlso Pane.Control.PaneOptionsSupported Then


            TilePanel.Settings.HeaderAppearance.BackColor = Pane.Control.PaneOptions.GroupColor
            TilePanel.Settings.Appearance.BorderColor = Pane.Control.PaneOptions.GroupColor
            Me.lblCaption.Text = Pane.Control.PaneOptions.CustomCaption


        End If


    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ' Toggles the tile between Normal and Large; any other state goes back to Normal.
        If Me.TilePanel.State = Infragistics.Win.Misc.TileState.Normal Then
            TilePanel.State = Infragistics.Win.Misc.TileState.Large
        Else
            TilePanel.State = Infragistics.Win.Misc.TileState.Normal
        End If
    End Sub

    ''' <summary>
    ''' The progress image is docked to fill and brought to the front so it covers the content, and
    ''' close and refresh are disabled so the pane cannot be removed or reloaded mid-load.
    ''' </summary>
    Private Sub OnLoadStart()

        imgProgress.Visible = True
        imgProgress.Dock = DockStyle.Fill
        imgProgress.BringToFront()
        btnClose.Enabled = False
        btnRefresh.Enabled = False
        pnContent.Enabled = False
    End Sub

    ''' <summary>
    ''' Reverses OnLoadStart, except that the image's Dock stays Fill while it is hidden.
    ''' </summary>
    Private Sub OnLoadEnd()
        imgProgress.Visible = False
        btnClose.Enabled = True
        btnRefresh.Enabled = True
        pnContent.Enabled = True
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Me.Pane.Control.RefreshPane()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Nothing is removed unless the user answers Yes.
        If UI.MsgboxTranslated("Opravdu odstranit panel z aktivního dashboardu?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            DashBoardPaneList.UI.HideConfig()
            ' The pane is dropped from the configuration by its DataID before it is detached from
            ' its host, and the configuration is saved last so the saved state no longer contains
            ' it.
            Me.Pane.Configuration.RemoveActivePaneByDataID(Me.Pane.DataID)
            If Not Me.eBarGroup Is Nothing Then
                Me.eBarGroup.ExplorerBar.Groups.Remove(Me.eBarGroup)
            End If
            If Not Me.TilePanel Is Nothing Then
                Me.TilePanel.Owner.Tiles.Remove(Me.TilePanel)
            End If
            Me.Pane.Configuration.SaveConfiguration()

        End If

    End Sub

    ''' <summary>
    ''' An automatic refresh raised by the pane runs the same refresh as the refresh button.
    ''' </summary>
    Private Sub iPane_OnAutoRefresh() Handles iPane.OnAutoRefresh
        Me.Pane.Control.RefreshPane()
    End Sub

    Private Sub btnCustomConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomConfig.Click
        If (Me.iPane.Control.PaneOptionsSupported) Then
            Me.iPane.Control.PaneOptions.ConfigureUI()
        End If

    End Sub

    Private Sub IToolbar1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        ' The "Export" and "Tisk" keys do the same as btnExport and btnPrint; any other tool key
        ' is ignored.
        Select Case e.Tool.Key
            Case "Export"
                DataExporter.ExportGrid(iPane.Control.DataGrid)
                Exit Select
            Case "Tisk"
                iPane.Control.PrintPane()
                Exit Select
        End Select

    End Sub


    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        iPane.Control.PrintPane()

    End Sub


    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        DataExporter.ExportGrid(iPane.Control.DataGrid)

    End Sub
End Class
