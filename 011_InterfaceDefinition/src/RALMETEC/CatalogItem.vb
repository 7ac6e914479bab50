' Carries one catalog item's data between layers as a serializable object. The full constructor
' fills names, notes, group, VAT, basket count, state and return options and minimum order size,
' then marks the item valid. The parameterless constructor leaves it invalid until SetValidity is
' called. Names and notes are read-only properties, written only through the constructor or the
' SetName and SetNote methods, while flags such as discount, sale and new use get/set method
' pairs. Lazily filled data such as parts lists, system replacements and TecDoc details each
' travel with a flag recording whether they were loaded.
Imports InterfaceDefinition.RALMETEC.CatalogItem

Namespace RALMETEC
''' <summary>
''' Etalonaz rozhrani
''' </summary>
''' <remarks>
''' serializovatelne
''' </remarks>
<SerializableAttribute()> _
Public Class CatalogItem
  ''' <summary>
  ''' Kept out of the property set, so it is reached only through SetInterniKod and GetInterniKod.
  ''' </summary>
  Private _interniKod As String = String.Empty
  Private isDiscount As Boolean = False
  Private isSale As Boolean = False
  Private IsNew As Boolean = False

  Public Sub SetInterniKod(txt As String)
    _interniKod = txt
  End Sub
  Public Function GetInterniKod() As String
    Return _interniKod
  End Function

  Public Property IDSkupina As Integer = -1
  Public Property KodSkupiny As String = String.Empty
  Public Property KodSkupiny2 As String = String.Empty
  Public Property KodOE As String = String.Empty
  Public Property KodOriginal As String = String.Empty
  Public Overloads Property Dodal As Integer = 0
  Public Property Priority As Integer = 0
  Public Property ImportGUID As String = String.Empty
  Public Property Znacka As String = String.Empty
  Public Property ZobrazNazevSkupiny As Boolean = False

  Private _nazev As String = String.Empty
  ''' <summary>
  ''' Stays -1 until setPellanexStatus assigns a value.
  ''' </summary>
  Private pellanexStatus As Integer = -1
  Private _nazev2 As String = String.Empty
  Private _popis1 As String = String.Empty
  Private _popis2 As String = String.Empty

  Public Function getPellanexStatus() As Integer
    Return pellanexStatus
  End Function
  Public Sub setPellanexStatus(_status As Integer)
    pellanexStatus = _status
  End Sub

  Public ReadOnly Property Nazev As String
    Get
      Return _nazev
    End Get
  End Property
  Public ReadOnly Property Nazev2
    Get
      Return _nazev2
    End Get
  End Property
  Public ReadOnly Property Popis1 As String
    Get
      Return _popis1
    End Get
  End Property
  Public ReadOnly Property Popis2 As String
    Get
      Return _popis2
    End Get
  End Property
  Public Property IDDph As Integer = -1
  Public Property DPHSazba As Double = 0
  Public Property HideGroupNumber As Boolean = False
  Private _minimumOrderSize As Double = 1
  ''' <summary>
  ''' The getter maps non-positive stored values to 1, so 0 or -2 read back as 1 while 2.5 reads as
  ''' 2.5. The setter stores the raw value.
  ''' </summary>
  Public Overloads Property MinimumOrderSize As Double
    Get
      Return IIf(_minimumOrderSize > 0, _minimumOrderSize, 1) ' see item.aspx - called too many times, set everywhere over creation of item
    End Get
    Set(value As Double)
      _minimumOrderSize = value
    End Set
  End Property
  Public Property CountInBasket As Integer = 0
  Public Property Thumbnail As String = String.Empty
  ''' <summary>
  ''' Public fields start as empty instances, so callers can add to them without first creating
  ''' them.
  ''' </summary>
  Public Images As New List(Of CatalogItemImage)
  Public Property StavySkladu As New CatalogItemStockStates
  Public TailGroups As New CatalogItemTailGroupsResult
  Public Property HasSystemParts As Boolean = False

  ''' <summary>
  ''' Starts as an empty result, so reads before any load get an empty result rather than Nothing.
  ''' SystemReplacementsLoaded records whether it was filled.
  ''' </summary>
  Public Property SystemReplacements As WebCatalogResult = New WebCatalogResult
  Public Property SystemReplacementsLoaded As Boolean = False ' nahradni dily nacitana jen vlastni
  Public Property HasSystemReplacements As Boolean = False ' nahrazujici jine dily

  Private _partsListLoaded As Boolean = False
  Private _partsList As WebCatalogResult = New WebCatalogResult
  Private _selectedList As Integer = -1

  'Reader part for getting tecdoc details only when needed
  Public Property TecDocDetailsLoaded As Boolean = False
  Public Property TecDocParameters As String = String.Empty

  Public Property Kaucja As Double = 0
  ''' <summary>
  ''' Becomes True only through the full constructor or SetValidity(True).
  ''' </summary>
  Private _valid As Boolean = False
  Public ReadOnly Property Valid As Boolean
    Get
      Return _valid
    End Get
  End Property

#Region "Constructors"
  ''' <summary>
  ''' Copies each argument into its field or property and marks the item valid. Codes such as
  ''' KodSkupiny2, KodOE and KodOriginal keep their defaults. MinOrderSize goes through the property
  ''' setter, so a non-positive value is stored as given and clamped only on read.
  ''' </summary>
  Public Sub New(
   ByVal idSkupina As Integer,
   ByVal kodSkupiny As String,
   ByVal nazev As String,
   ByVal nazev2 As String,
   ByVal znacka As String,
   ByVal popis1 As String,
   ByVal popis2 As String,
   ByVal HideGroupNumber As Boolean,
   ByVal IDSazbaDPH As Integer,
   ByVal SazbaDPH As Double,
   ByVal PocetvKosiku As Integer,
   ByVal StateInfo As ItemStateInfoOptions,
   ByVal ReturnInfo As ItemReturnInfoOptions,
    ByVal MinOrderSize As Double)
    MyBase.New()

    Me.IDSkupina = idSkupina
    Me.KodSkupiny = kodSkupiny
    Me.Znacka = znacka
    _nazev = nazev
    _nazev2 = nazev2
    _popis1 = popis1
    _popis2 = popis2
    Me.HideGroupNumber = HideGroupNumber
    IDDph = IDSazbaDPH
    DPHSazba = SazbaDPH
    CountInBasket = PocetvKosiku
    iStateInfo = StateInfo
    iReturnInfo = ReturnInfo
    MinimumOrderSize = MinOrderSize

    _valid = True
  End Sub

  ''' <summary>
  ''' Leaves every member at its default and Valid False. Callers fill the item through the setters
  ''' and then call SetValidity.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub SetName(ByVal name As String)
    _nazev = name
  End Sub
  Public Sub SetName2(ByVal name As String)
    _nazev2 = name
  End Sub
  Public Sub SetNote(ByVal note As String)
    _popis1 = note
  End Sub
  Public Sub SetNote2(ByVal note As String)
    _popis2 = note
  End Sub
  Public Sub SetValidity(ByVal valid As Boolean)
    _valid = valid
  End Sub
#End Region


#Region "StateInfo"
  ''' <summary>
  ''' Defaults to _NA (-1) until a state is assigned.
  ''' </summary>
  Private iStateInfo As ItemStateInfoOptions = ItemStateInfoOptions._NA


  Public Property StateInfo As ItemStateInfoOptions
    Get
      Return iStateInfo
    End Get
    Set(value As ItemStateInfoOptions)
      iStateInfo = value
    End Set
  End Property


  Public Enum ItemStateInfoOptions As Integer
    _NA = -1
    NewItem = 2
    SellOut = 4
    Inactive = 10
  End Enum
#End Region

#Region "ReturnInfo"
  Private iReturnInfo As ItemReturnInfoOptions = ItemReturnInfoOptions._Default

  Public Property ReturnInfo As ItemReturnInfoOptions
    Get
      Return iReturnInfo
    End Get
    Set(value As ItemReturnInfoOptions)
      iReturnInfo = value
    End Set
  End Property

  ''' <summary>
  ''' Moznosti definovane v tabulce ENUM_ZBOZI
  ''' </summary>
  Public Enum ItemReturnInfoOptions As Integer
    _Default = -1      ' take a setting from catalog or group
    ReturnWithConfirmation = 1   ' vratka vyzaduje souhlas vedouciho skladu, presto muze probehnout
    ReturnNotAllowed = 3   ' vratka neni povolena     
    ''' <summary>
    ''' _NA is an alias of _Default, so both equal -1 and compare equal.
    ''' </summary>
    _NA = _Default
  End Enum
  ''' <summary>
  ''' Moznost zobrazeni definovaa v tabulce USER_SETTINGS
  ''' </summary>
  Public Enum ItemReturnInfoShowOptions As Integer
    Hidden = 0 'VratkaZboziSkryte
    OnStockHidden = 1 'VratkaZboziJenNaSkladeSkryte
    AlwaysVisible = 2 'VratkaZboziVzdySviditelne
  End Enum

  ''' <summary>
  ''' Defaults to Hidden (0).
  ''' </summary>
  Private iReturnInfoShow As ItemReturnInfoShowOptions = ItemReturnInfoShowOptions.Hidden

  Public Property ReturnInfoShow As ItemReturnInfoShowOptions
    Get
      Return iReturnInfoShow
    End Get
    Set(value As ItemReturnInfoShowOptions)
      iReturnInfoShow = value
    End Set
  End Property

#End Region

#Region "noch le"

  ''' <summary>
  ''' A plain flag. Assigning PartsList does not change it, so callers set both.
  ''' </summary>
  Public Property PartsListLoaded As Boolean
    Get
      Return _partsListLoaded
    End Get
    Set(value As Boolean)
      _partsListLoaded = value
    End Set
  End Property

  Public Property PartsList As WebCatalogResult
    Get
      Return _partsList
    End Get
    Set(value As WebCatalogResult)
      _partsList = value
    End Set
  End Property

  ''' <summary>
  ''' Stays -1 until a caller selects a list.
  ''' </summary>
  Public Property SelectedList As Integer
    Get
      Return _selectedList
    End Get
    Set(value As Integer)
      _selectedList = value
    End Set
  End Property

  ''' <summary>
  ''' Auto-property without an initialiser, so it starts at 0.
  ''' </summary>
  Public Property Rating As Double
#End Region
  ''' <summary>
  ''' Returns the Boolean boxed as Object, unlike the sale and new getters, so callers may need to
  ''' convert it.
  ''' </summary>
  Public Function GetIsDiscount() As Object
    Return isDiscount
  End Function

  Public Sub SetIsDiscount(ByVal value As Boolean)
    isDiscount = value
  End Sub


  Public Function getIsSale() As Boolean
    Return isSale
  End Function

  Public Sub setIsSale(ByVal value As Boolean)
    isSale = value
  End Sub

  Public Function getIsNew() As Boolean
    Return IsNew
  End Function

  Public Sub setIsNew(ByVal value As Boolean)
    IsNew = value
  End Sub


End Class
End Namespace
