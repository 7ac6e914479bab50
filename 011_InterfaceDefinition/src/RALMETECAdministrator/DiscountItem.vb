' Serializable data holders for discount entries tied to a stock level. DiscountItem carries an
' id, a level, a display name and a child count. DiscountItemInclValue carries an id, a level, a
' path and a discount, with an optional minimum margin. Each class has a plain List subclass for
' passing several entries at once, and both classes expose an HTML-ready copy of their text.
Namespace RALMETECAdministrator

    <Serializable()> _
Public Class DiscountItem

#Region " Vlastnosti "

        ''' <summary>
        ''' The -1 id and the _unknown level are only initial values, because the sole constructor
        ''' overwrites all four settable properties.
        ''' </summary>
        Public Property ID() As Integer = -1
        Public Property Type() As InterfaceDefinition.Produkty.Enums.UrovenSkladu = InterfaceDefinition.Produkty.Enums.UrovenSkladu._unknown
        Public Property Name() As String = String.Empty
        Public ReadOnly Property NameHtml() As String
            Get
                ' Only "<" is replaced with "&lt;"; "&", ">" and quotes pass through unchanged,
                ' e.g. "A<B" gives "A&lt;B".
                Return IIf(Name Is Nothing, String.Empty, Name.Replace("<", "&lt;"))
            End Get
        End Property
        ''' <summary>
        ''' The child count is stored as given, and nothing here checks it against real children.
        ''' </summary>
        Public Property Children() As Integer = 0
#End Region

#Region " Konstruktory "

        Public Sub New(ByVal id As Integer, ByVal type As InterfaceDefinition.Produkty.Enums.UrovenSkladu, ByVal name As String, ByVal children As Integer)
            Me.ID = id
            Me.Type = type
            Me.Name = name
            Me.Children = children
        End Sub

#End Region

    End Class

    <Serializable()> _
    Public Class DiscountItemsList
        Inherits List(Of DiscountItem)

    End Class

    <Serializable()> _
    Public Class DiscountItemInclValue

        Private _level As InterfaceDefinition.Produkty.Enums.UrovenSkladu

        Public Property ID() As Integer = -1
        Public Property Type() As InterfaceDefinition.Produkty.Enums.UrovenSkladu = InterfaceDefinition.Produkty.Enums.UrovenSkladu._unknown
        Public Property Path() As String = String.Empty
        ''' <summary>
        ''' Escapes exactly as NameHtml does, so "x&lt;y&gt;" becomes "x&amp;lt;y&gt;" with "&gt;"
        ''' left as it is.
        ''' </summary>
        Public ReadOnly Property PathHtml() As String
            Get
                Return IIf(Path Is Nothing, String.Empty, Path.Replace("<", "&lt;"))
            End Get
        End Property
        Public Property Discount() As Double = 0.0R
        Public Property MinMargin() As Double = 0.0R


        ''' <summary>
        ''' Writes the auto-property backing fields directly, which has the same effect as using the
        ''' setters, and leaves MinMargin at 0.0. The level is stored in both _level and Type.
        ''' </summary>
        Public Sub New(ByVal id As Integer, ByVal level As InterfaceDefinition.Produkty.Enums.UrovenSkladu, ByVal path As String, ByVal discount As Double)
            _ID = id
            _level = level
            _Type = level
            _Path = path
            _Discount = discount
        End Sub

        ''' <summary>
        ''' Sets all five values through the properties. _level is not touched here and keeps its
        ''' enum default.
        ''' </summary>
        Public Sub New(ByVal id As Integer, ByVal type As InterfaceDefinition.Produkty.Enums.UrovenSkladu, ByVal path As String, ByVal discount As Double, ByVal minMargin As Double)
            Me.ID = id
            Me.Type = type
            Me.Path = path
            Me.Discount = discount
            Me.MinMargin = minMargin
        End Sub
    End Class

    <Serializable()> _
    Public Class DiscountItemsInclValuesList
        Inherits List(Of DiscountItemInclValue)
    End Class


End Namespace
