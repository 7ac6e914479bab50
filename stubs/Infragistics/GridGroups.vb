' Stand-in for Infragistics.Win.UltraWinGrid column groups (UltraGridBand.Groups): named groups that
' columns join (with their caption and cell look); hiding a group hides its columns.
Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridGroup
        Friend Band As UltraGridBand
        Private _Hidden As Boolean
        Friend Sub New(band As UltraGridBand, key As String, caption As String)
            Me.Band = band : Me.Key = key
            Header.Caption = caption
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        ''' <summary>A group without a key yet; it joins a band through the band's Groups.Add.</summary>
        Public Sub New()
        End Sub
        Public Property Key As String
        Public ReadOnly Property Header As New BandHeader
        Public Property CellAppearance As New Appearance
        Public Property Width As Integer
        Public Property Hidden As Boolean
            Get
                Return _Hidden
            End Get
            Set(value As Boolean)
                _Hidden = value
                For Each c As UltraGridColumn In Band.Columns
                    If c.Group Is Me Then c.Hidden = value
                Next
            End Set
        End Property
    End Class

    Public Class UltraGridGroupsCollection
        Inherits List(Of UltraGridGroup)
        Private ReadOnly Band As UltraGridBand
        Friend Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub
        Public Overloads Function Add(key As String) As UltraGridGroup
            Return Add(key, key)
        End Function
        Public Overloads Function Add(key As String, caption As String) As UltraGridGroup
            Dim g As New UltraGridGroup(Band, key, caption)
            MyBase.Add(g)
            Return g
        End Function
        ''' <summary>Adds a group made by its caller to this band.</summary>
        Public Overloads Sub Add(group As UltraGridGroup)
            group.Band = Band
            MyBase.Add(group)
        End Sub
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(g) String.Equals(g.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As UltraGridGroup
            Get
                Return Me.First(Function(g) String.Equals(g.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    ''' <summary>How a band in card view sizes its cards (the stand-in shows rows, not cards).</summary>
    Public Enum CardStyle
        MergedLabels = 0
        StandardLabels = 1
        VariableHeight = 2
        Compressed = 3
    End Enum
    Public Class CardSettings
        Public Property Style As CardStyle
    End Class
End Namespace
