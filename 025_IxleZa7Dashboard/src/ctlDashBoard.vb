' Shows one dashboard as a tile panel with one tile per active pane. Init stores the dashboard ID
' and calls LoadPanes, which clears and disposes the previous tiles and pane list, then builds a
' tile for each active pane of the current user. Dragging tiles saves every pane's position.
' Configure reloads the panes only when its dialog returns OK.
Imports Infragistics.Win.Misc

Public Class ctlDashBoard

    ''' <summary>
    ''' Stays false while LoadPanes rebuilds the tiles, so TileDropped saves nothing during a
    ''' rebuild.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iIDDashboard As Integer = -1

    Private ActiveConfig As DashBoardPaneList

    Public ReadOnly Property IDDashboard() As Integer
        Get
            Return iIDDashboard
        End Get
    End Property

    Public Sub Init(ByVal IDDashboard As Integer)
        iIDDashboard = IDDashboard
        LoadPanes()
    End Sub

    Public Sub ClearPanes()
        UltraTilePanel1.BeginUpdate()
        For Each t As UltraTile In UltraTilePanel1.Tiles
            If Not t.Tag Is Nothing Then
                ' Each tile's Tag holds the pane it shows, so the pane is disposed before its tile
                ' is removed.
                DirectCast(t.Tag, DashBoarPane).Dispose()
                t.Controls.Clear()
                t.Tag = Nothing
            End If
        Next
        UltraTilePanel1.Tiles.Clear()
        UltraTilePanel1.EndUpdate()
        If Not ActiveConfig Is Nothing Then
            ActiveConfig.Dispose()
            ActiveConfig = Nothing
        End If
    End Sub

    Private Sub LoadPanes()
        Loaded = False
        ' Tiles never shrink below 280 by 220 pixels.
        UltraTilePanel1.MinimumTileSize = New Size(280, 220)
        ClearPanes()
        ActiveConfig = New DashBoardPaneList(Core.CurrentConnection.mdCurrent.User.ID, iIDDashboard, False)
        UltraTilePanel1.BeginUpdate()
        Dim t As UltraTile
        For Each p As DashBoarPane In ActiveConfig.ActivePanes
            t = New UltraTile()
            UltraTilePanel1.Tiles.Add(t)
            p.ControlHolder.Name = p.DataID
            t.Name = "TP_" & p.DataID
            t.Control = p.ControlHolder
            t.Tag = p
            ' Keeps the tile's own width and takes only the height from the pane.
            t.Size = New Size(t.Width, p.Height)
            t.PositionInNormalMode = p.Position
            ' Links the control holder to its tile and pane before InitPane runs.
            p.ControlHolder.Init(t, p)
            p.ControlHolder.InitPane()
        Next
        UltraTilePanel1.EndUpdate()
        Loaded = True
    End Sub

    Private Sub UltraTilePanel1_TileDropped(ByVal sender As System.Object, ByVal e As Infragistics.Win.Misc.TileDroppedEventArgs) Handles UltraTilePanel1.TileDropped
        If Loaded Then
            For Each t As UltraTile In Me.UltraTilePanel1.Tiles
                ' Copies every tile's current position to its pane and saves it, not just the
                ' dropped tile's.
                DirectCast(t.Tag, DashBoarPane).Position = t.PositionInNormalMode
                DirectCast(t.Tag, DashBoarPane).Configuration.SaveConfiguration()
            Next
        End If
    End Sub

    Public Sub Configure()
        ' The dialog works on ActiveConfig and is disposed whether or not it returns OK.
        Dim c As New DashboardConfiguration(ActiveConfig)
        If c.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            LoadPanes()
        End If
        c.Dispose()
    End Sub

End Class
