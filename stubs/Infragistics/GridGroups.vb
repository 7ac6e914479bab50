' Stand-in for the column groups of Infragistics.Win.UltraWinGrid: a band keeps its groups (key,
' caption, cell look) and each column names its group; the grid shows the columns as they are.
Namespace Infragistics.Win.UltraWinGrid
    Public Class UltraGridGroup
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As New BandHeader
        Public Property CellAppearance As New Appearance
    End Class

    Public Class GroupsCollection
        Inherits KeyedItems(Of UltraGridGroup)
        Protected Overrides Function KeyOf(item As UltraGridGroup) As String
            Return item.Key
        End Function
        Public Overloads Function Add(key As String, caption As String) As UltraGridGroup
            Dim g As New UltraGridGroup(key)
            g.Header.Caption = caption
            MyBase.Add(g)
            Return g
        End Function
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
