' Stand-in for the Infragistics tile panel (Infragistics.Win.Misc UltraTilePanel, UltraTile): a
' scrolling panel that lays its tiles out in columns and rows by their PositionInNormalMode; each
' tile shows its caption over the control it holds.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Enum TileState
        Normal = 0 : Large : Minimized
    End Enum
    Public Enum LargeTilePosition
        Top = 0 : Bottom : Left : Right
    End Enum
    Public Enum TileHeaderPosition
        [Default] = 0 : Top : Left : Right : Bottom
    End Enum

    Public Class TileSettings
        Public Property Appearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property HeaderExtent As Integer
        Public Property HeaderPosition As TileHeaderPosition
        Public Property ShowCloseButton As DefaultableBoolean
        Public Property ShowStateChangeButton As DefaultableBoolean
        Public Property ShowTileShadow As DefaultableBoolean
    End Class

    Public Class TileDroppedEventArgs : Inherits EventArgs
        Public Sub New(tile As UltraTile)
            Me.Tile = tile
        End Sub
        Public ReadOnly Property Tile As UltraTile
    End Class

    ''' <summary>The tiles of a panel: adding one places it on the panel.</summary>
    Public Class TilesCollection
        Inherits ObjectModel.Collection(Of UltraTile)
        Private ReadOnly Panel As UltraTilePanel
        Friend Sub New(panel As UltraTilePanel)
            Me.Panel = panel
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As UltraTile)
            MyBase.InsertItem(index, item)
            item.Owner = Panel
            Panel.Controls.Add(item)
            Panel.Arrange()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim t = Me(index)
            MyBase.RemoveItem(index)
            Panel.Controls.Remove(t)
            t.Owner = Nothing
            Panel.Arrange()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each t In Me
                Panel.Controls.Remove(t)
                t.Owner = Nothing
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    Public Class UltraTilePanel
        Inherits Panel
        Implements ISupportInitialize
        Private Updating As Integer
        ''' <summary>
        ''' Raised only by MoveTile in this stub: tiles cannot be dragged with the mouse here, while
        ''' the Infragistics panel raises it after the user drops a tile.
        ''' </summary>
        Public Event TileDropped As EventHandler(Of TileDroppedEventArgs)
        Public Sub New()
            AutoScroll = True
            Tiles = New TilesCollection(Me)
        End Sub
        Public ReadOnly Property Tiles As TilesCollection
        Public Property TileSettings As New TileSettings
        Public Property Appearance As New Appearance
        Public Property AnimationsEnabled As Boolean
        Public Property LargeTilePosition As LargeTilePosition
        Public Property MaximumColumns As Integer = 3
        Public Property MaximumVisibleLargeTiles As Integer
        Public Property MinimumTileSize As New Size(100, 100)
        Public Property NormalModeDimensions As Size
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub BeginUpdate()
            Updating += 1
        End Sub
        Public Sub EndUpdate()
            Updating = Math.Max(0, Updating - 1)
            Arrange()
        End Sub
        ''' <summary>Moves a tile to another place, as a drag and drop does, and tells the handlers.</summary>
        Public Sub MoveTile(tile As UltraTile, position As Point)
            tile.PositionInNormalMode = position
            Arrange()
            RaiseEvent TileDropped(Me, New TileDroppedEventArgs(tile))
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Arrange()
        End Sub
        ''' <summary>Columns of equal width; each row as high as its highest tile.</summary>
        Friend Sub Arrange()
            ' State, LargeTilePosition and MaximumVisibleLargeTiles are never read, so a Large or
            ' Minimized tile is placed just like a Normal one. The Infragistics panel gives large
            ' tiles their own area and shrinks the others.
            If Updating > 0 OrElse Tiles Is Nothing OrElse Tiles.Count = 0 Then Return
            Dim cols = Math.Max(1, Math.Min(Math.Max(1, MaximumColumns), Tiles.Max(Function(t) t.PositionInNormalMode.X) + 1))
            Dim w = Math.Max(MinimumTileSize.Width, ClientSize.Width \ cols)
            Dim y = 0
            For Each row In Tiles.GroupBy(Function(t) t.PositionInNormalMode.Y).OrderBy(Function(g) g.Key)
                Dim h = 0
                For Each t In row
                    Dim col = Math.Min(cols - 1, Math.Max(0, t.PositionInNormalMode.X))
                    Dim th = Math.Max(MinimumTileSize.Height, t.Height)
                    t.SetBounds(col * w + AutoScrollPosition.X, y + AutoScrollPosition.Y, w, th)
                    h = Math.Max(h, th)
                Next
                y += h
            Next
        End Sub
    End Class

    Public Class UltraTile
        Inherits Panel
        Private ReadOnly Header As New Label With {.Dock = DockStyle.Top, .Height = 18}
        Private _Control As Control
        Public Sub New()
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Controls.Add(Header)
        End Sub
        Public Property Owner As UltraTilePanel
        Public Property Settings As New TileSettings
        Public Property PositionInNormalMode As Point
        Public Property State As TileState
        Public Property Caption As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property
        ''' <summary>The control the tile shows under its caption.</summary>
        Public Property Control As Control
            Get
                Return _Control
            End Get
            Set(value As Control)
                If _Control IsNot Nothing Then Controls.Remove(_Control)
                _Control = value
                If value Is Nothing Then Return
                value.Dock = DockStyle.Fill
                Controls.Add(value)
                value.BringToFront()
            End Set
        End Property
    End Class
End Namespace
