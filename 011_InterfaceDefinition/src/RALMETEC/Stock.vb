' Describes one stock location by id, type, short and full names, distribution and online flags,
' quantity and an icon-only flag. All of these are set once through the constructor and exposed
' read-only.
Namespace RALMETEC
<Serializable()> Public Class Stock
  Private _id As Integer = -1
  Private _stockType As StockType = StockType.Classic
  Private _shortName As String = String.Empty
  Private _name As String = String.Empty
  Private _distribution As Boolean = False
  Private _online As Boolean = False
  Private _quantity As Double = 0
  Private _icononly As Boolean = False

  ''' <summary>
  ''' The only constructor, so every value is supplied at creation and none can change afterwards.
  ''' </summary>
  Public Sub New(ByVal id As Integer, ByVal stockType As StockType, ByVal shortName As String, ByVal name As String, ByVal distribution As Boolean, ByVal online As Boolean, ByVal quantity As Double, ByVal icononly As Boolean)
    MyBase.New()
    _id = id
    _stockType = stockType
    _shortName = shortName
    _name = name
    _distribution = distribution
    _online = online
    _quantity = quantity
    _icononly = icononly
  End Sub

  Public ReadOnly Property ID As Integer
    Get
      Return _id
    End Get
  End Property
  Public ReadOnly Property StockType As StockType
    Get
      Return _stockType
    End Get
  End Property
  Public ReadOnly Property ShortName As String
    Get
      Return _shortName
    End Get
  End Property
  Public ReadOnly Property Name As String
    Get
      Return _name
    End Get
  End Property
  Public ReadOnly Property Distribution As Boolean
    Get
      Return _distribution
    End Get
  End Property
  Public ReadOnly Property Online As Boolean
    Get
      Return _online
    End Get
  End Property
  ''' <summary>
  ''' Exposes only whether the stored amount is non-zero, so 0 gives False and both 3.5 and -1 give
  ''' True. The amount itself cannot be read back.
  ''' </summary>
  Public ReadOnly Property Quantity As Boolean
    Get
      Return _quantity <> 0
    End Get
  End Property
  Public ReadOnly Property IconOnly As Boolean
    Get
      Return _icononly
    End Get
  End Property
End Class
End Namespace
