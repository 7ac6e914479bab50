' Serializable world-region types: CountryList is a List(Of Country) with no added members,
' Country holds an ID and Nazev fixed at construction, and TransformaceDane groups six Double
' values under a KodZeme string.
Namespace RALMETECWorldRegions
<Serializable()> _
Public Class CountryList
    Inherits List(Of Country)
End Class

<Serializable()> _
Public Class Country
    Private iID As Integer = -1
    Private iNazev As String = ""

    Public Sub New(ByVal ID As Integer, ByVal Nazev As String)
        iID = ID
        iNazev = Nazev
    End Sub

    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property

    Public ReadOnly Property Nazev() As String
        Get
            Return iNazev
        End Get
    End Property
End Class

''' <summary>
''' All public fields are set by the only constructor, which copies its seven arguments unchanged
''' and provides no parameterless form.
''' </summary>
<Serializable()> _
Public Class TransformaceDane

    Public KodZeme As String = String.Empty
    Public Sazba1a As Double = 0
    Public Sazba1b As Double = 0
    Public Sazba2a As Double = 0
    Public Sazba2b As Double = 0
    Public Sazba3a As Double = 0
    Public Sazba3b As Double = 0

    Public Sub New(ByVal kodZeme As String, ByVal sazba1a As Double, ByVal sazba1b As Double, ByVal sazba2a As Double, ByVal sazba2b As Double, ByVal sazba3a As Double, ByVal sazba3b As Double)
        Me.KodZeme = kodZeme
        Me.Sazba1a = sazba1a
        Me.Sazba1b = sazba1b
        Me.Sazba2a = sazba2a
        Me.Sazba2b = sazba2b
        Me.Sazba3a = sazba3a
        Me.Sazba3b = sazba3b
    End Sub
End Class
End Namespace
