' Declares serializable result and data types for item queries: status results, items with a
' composite key, sorted item lists with merged group and product views, tail groups, item details
' with parameters, and images. Several top-level Electro-prefixed types have nested Electro
' counterparts with the same members and logic, so a change to one usually needs the same change
' to the other. Result types pair a payload with a numeric code and judge success from that code
' alone, with 0 meaning OK. The collections inherit List or SortedList directly and add at most
' read-only derived views.
Namespace RALMETEC
#Region "ElectroRightsResult"
    ''' <summary>
    ''' Holds a status code with a description and a free-form options string. IsOk is true only
    ''' when Code is 0, which is also the state of a new instance.
    ''' </summary>
    <System.Serializable()> _
    Public Class ElectroRightsResult
        Public Property Code() As Integer = 0
        Public Property Description() As String = String.Empty
        Public Property Options() As String = String.Empty

        Public Sub New()
        End Sub

        Public Sub New(ByVal code As Integer, ByVal description As String, ByVal options As String)
            Me.Code = code
            Me.Description = description
            Me.Options = options
        End Sub

        Public ReadOnly Property IsOk() As Boolean
            Get
                Return Me.Code = 0
            End Get
        End Property
    End Class
#End Region
#Region "ElectroItem, ElectroItemsList, ElectroItemsListResult"
    <System.Serializable()> _
    Public Class ElectroItem

        ''' <summary>
        ''' A new item defaults to the OE type with ID -1, empty strings and zero Parts, so
        ''' ItemTypeText is "OE" until the type is changed.
        ''' </summary>
        Public Property ItemType() As Enums.ElectroItemType = Enums.ElectroItemType.OE
        Public Property ID() As Integer = -1
        Public Property Number() As String = String.Empty
        Public Property NumberEx() As String = String.Empty
        Public Property Name() As String = String.Empty
        Public Property BrandName() As String = String.Empty
        Public Property Parts() As Integer = 0
        Public ReadOnly Property Key() As String
            Get
                ' The key joins the enum's integer value, Number and ID with underscores. For
                ' example, Number "A1" and ID 5 under a type whose value is 3 give "3_A1_5".
                Return String.Format("{0}_{1}_{2}", CType(Me.ItemType, Integer), Me.Number, Me.ID)
            End Get
        End Property
        Public ReadOnly Property ItemTypeText() As String
            Get
                ' IIf evaluates both branches and returns Object, which CStr converts back to a
                ' string. Only the OE type produces text.
                Return CStr(IIf(Me.ItemType = Enums.ElectroItemType.OE, "OE", ""))
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(ByVal itemType As Enums.ElectroItemType, ByVal id As Integer, ByVal oeNumber As String, ByVal oeNumberEx As String, ByVal name As String, ByVal brandName As String, ByVal parts As Integer)
            Me.ItemType = itemType
            Me.ID = id
            Me.Number = oeNumber
            Me.NumberEx = oeNumberEx
            Me.Name = name
            Me.BrandName = brandName
            Me.Parts = parts
        End Sub

    End Class
    ''' <summary>
    ''' Items are stored under string keys supplied by the caller, and enumeration follows the
    ''' sorted order of those keys.
    ''' </summary>
    <System.Serializable()> _
    Public Class ElectroItemsList
        Inherits SortedList(Of String, ElectroItem)

        Public Sub New()
            MyBase.New()
        End Sub

        Public ReadOnly Property SystemItems() As SortedList(Of String, String)
            Get
                ' Each read builds a new list from the current items, so the result is a snapshot
                ' that does not track later changes.
                Dim items As New SortedList(Of String, String)
                Dim group As String
                Dim product As String

                ' Because Values follows sorted key order, the first item in that order wins when
                ' several share a number and brand; later ones are skipped rather than overwriting
                ' it.
                For Each item As ElectroItem In Me.Values
                    If item.ItemType = Enums.ElectroItemType.Group Then
                        ' Group and product entries get different prefixes, so a group and a
                        ' product both numbered "10" under brand "X" survive as "G_10|X" and
                        ' "P_10|X". OE items never appear in this view.
                        group = "G_" & item.Number & "|" & item.BrandName
                        If Not items.ContainsKey(group) Then Call items.Add(group, item.Key)
                    ElseIf item.ItemType = Enums.ElectroItemType.Product Then
                        product = "P_" & item.Number & "|" & item.BrandName
                        If Not items.ContainsKey(product) Then Call items.Add(product, item.Key)
                    End If
                Next

                Return items
            End Get
        End Property
    End Class
    <System.Serializable()> _
    Public Class ElectroItemsListResult
        Public Property ResultCode() As Integer = 0
        Public Property ResultDescription() As String = ""
        ''' <summary>
        ''' Items starts as an empty list, so a default result is OK with no items rather than
        ''' holding Nothing.
        ''' </summary>
        Public Property Items() As New ElectroItemsList()
        Public ReadOnly Property IsOK() As Boolean
            Get
                Return Me.ResultCode = 0
            End Get
        End Property
        ''' <summary>
        ''' -1 marks an empty result. Codes other than 0 and -1 make both IsOK and IsEmpty false, so
        ''' callers must check ResultCode itself to tell error kinds apart.
        ''' </summary>
        Public ReadOnly Property IsEmpty() As Boolean
            Get
                Return Me.ResultCode = -1
            End Get
        End Property
    End Class
#End Region
#Region "ElectroTailGroup, ElectroTailGroupsList"
    ''' <summary>
    ''' This is a plain list of tail groups that keeps insertion order and adds no members.
    ''' </summary>
    <System.Serializable()> _
    Public Class ElectroTailGroupsList
        Inherits List(Of ElectroTailGroup)

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' The class has no parameterless constructor, so every instance is created with all five
    ''' values.
    ''' </summary>
    <System.Serializable()> _
    Public Class ElectroTailGroup
        Public Property IDNazev() As Integer = -1
        Public Property IDSkupina() As Integer = -1
        Public Property IDOem() As Integer = -1
        Public Property Nazev() As String = String.Empty
        Public Property TailsCount() As Integer = 0

        ''' <summary>
        ''' The parameter order (idNazev, nazev, idSkupina, idOem, tailsCount) differs from the
        ''' property order. Swapping the integer arguments compiles without error but fills the
        ''' wrong IDs.
        ''' </summary>
        Public Sub New(ByVal idNazev As Integer, ByVal nazev As String, ByVal idSkupina As Integer, ByVal idOem As Integer, ByVal tailsCount As Integer)
            Me.IDSkupina = idSkupina
            Me.IDOem = idOem
            Me.IDNazev = idNazev
            Me.Nazev = nazev
            Me.TailsCount = tailsCount
        End Sub
    End Class
#End Region

#Region "Electro"
    Namespace Electro
#Region "RightsResult"
        ''' <summary>
        ''' This has the same members and IsOk rule as ElectroRightsResult: only Code 0 counts as
        ''' OK.
        ''' </summary>
        <System.Serializable()> _
        Public Class RightsResult
            Public Property Code() As Integer = 0
            Public Property Description() As String = String.Empty
            Public Property Options() As String = String.Empty

            Public Sub New()
            End Sub

            Public Sub New(ByVal code As Integer, ByVal description As String, ByVal options As String)
                Me.Code = code
                Me.Description = description
                Me.Options = options
            End Sub

            Public ReadOnly Property IsOk() As Boolean
                Get
                    Return Me.Code = 0
                End Get
            End Property
        End Class
#End Region
#Region "Item, ItemsList, ItemsListResult"
        <System.Serializable()> _
        Public Class Item

            Public Property ItemType() As Enums.ElectroItemType = Enums.ElectroItemType.OE
            Public Property ID() As Integer = -1
            Public Property Number() As String = String.Empty
            Public Property NumberEx() As String = String.Empty
            Public Property Name() As String = String.Empty
            Public Property BrandName() As String = String.Empty
            Public Property Parts() As Integer = 0
            Public ReadOnly Property Key() As String
                Get
                    ' The key is built as in ElectroItem, e.g. "3_A1_5" for a type value of 3,
                    ' Number "A1" and ID 5.
                    Return String.Format("{0}_{1}_{2}", CType(Me.ItemType, Integer), Me.Number, Me.ID)
                End Get
            End Property
            Public ReadOnly Property ItemTypeText() As String
                Get
                    ' Every type except OE yields an empty string.
                    Return CStr(IIf(Me.ItemType = Enums.ElectroItemType.OE, "OE", ""))
                End Get
            End Property

            Public Sub New()
            End Sub

            Public Sub New(ByVal itemType As Enums.ElectroItemType, ByVal id As Integer, ByVal oeNumber As String, ByVal oeNumberEx As String, ByVal name As String, ByVal brandName As String, ByVal parts As Integer)
                Me.ItemType = itemType
                Me.ID = id
                Me.Number = oeNumber
                Me.NumberEx = oeNumberEx
                Me.Name = name
                Me.BrandName = brandName
                Me.Parts = parts
            End Sub

        End Class
        <System.Serializable()> _
        Public Class ItemsList
            Inherits SortedList(Of String, Item)

            Public Sub New()
                MyBase.New()
            End Sub

            Public ReadOnly Property SystemItems() As SortedList(Of String, String)
                Get
                    ' Each read builds a new list, merging items by prefix, number and brand. The
                    ' first item in sorted key order supplies the value, e.g. "G_10|X" or
                    ' "P_10|X".
                    Dim items As New SortedList(Of String, String)
                    Dim group As String
                    Dim product As String

                    For Each listItem As Item In Me.Values
                        If listItem.ItemType = Enums.ElectroItemType.Group Then
                            group = "G_" & listItem.Number & "|" & listItem.BrandName
                            If Not items.ContainsKey(group) Then Call items.Add(group, listItem.Key)
                        ElseIf listItem.ItemType = Enums.ElectroItemType.Product Then
                            product = "P_" & listItem.Number & "|" & listItem.BrandName
                            If Not items.ContainsKey(product) Then Call items.Add(product, listItem.Key)
                        End If
                    Next

                    Return items
                End Get
            End Property
        End Class
        <System.Serializable()> _
        Public Class ItemsListResult
            Public Property ResultCode() As Integer = 0
            Public Property ResultDescription() As String = ""
            ''' <summary>
            ''' Items starts as an empty list. ResultCode 0 makes IsOK true and -1 makes IsEmpty
            ''' true; other codes make neither true.
            ''' </summary>
            Public Property Items() As New ItemsList()
            Public ReadOnly Property IsOK() As Boolean
                Get
                    Return Me.ResultCode = 0
                End Get
            End Property
            Public ReadOnly Property IsEmpty() As Boolean
                Get
                    Return Me.ResultCode = -1
                End Get
            End Property
        End Class
#End Region
#Region "ItemParameter"
        ''' <summary>
        ''' Value and Unit are kept as separate strings, so a numeric value is stored as text and
        ''' never parsed here.
        ''' </summary>
        <System.Serializable()> _
        Public Class ItemParameter
            Public Property Name() As String = String.Empty
            Public Property Value() As String = String.Empty
            Public Property Unit() As String = String.Empty

            ''' <summary>
            ''' There is no parameterless constructor, so name, value and unit are always supplied
            ''' together.
            ''' </summary>
            Public Sub New(ByVal name As String, ByVal value As String, ByVal unit As String)
                Me.Name = name
                Me.Value = value
                Me.Unit = unit
            End Sub
        End Class

        <System.Serializable()> _
        Public Class ItemParametersList
            Inherits List(Of ItemParameter)

            Public Sub New()
                MyBase.New()
            End Sub
        End Class
#End Region
#Region "ItemDetail"
        ''' <summary>
        ''' Products holds further ItemDetail objects, so details can nest into a tree of any depth.
        ''' Each instance gets its own new Parameters and Products lists.
        ''' </summary>
        <System.Serializable()> _
        Public Class ItemDetail
            Public Property ID() As Integer = -1
            Public Property Code() As String = String.Empty
            Public Property Name() As String = String.Empty
            Public Property BrandName() As String = String.Empty
            Public Property OEID() As Integer = -1
            Public Property OECode() As String = String.Empty
            Public Property OEName() As String = String.Empty
            Public Property OEBrandName() As String = String.Empty
            ''' <summary>
            ''' Quantity is a Decimal that starts at zero, so fractional amounts are kept exactly.
            ''' </summary>
            Public Property Quantity() As Decimal = 0.0D
            Public Property Parameters() As New ItemParametersList()
            Public Property Products() As New ItemDetailList()

            Public Sub New()
            End Sub

            ''' <summary>
            ''' The constructor sets only the scalar fields. Parameters and Products stay as empty
            ''' lists until callers add to them.
            ''' </summary>
            Public Sub New(ByVal id As Integer, ByVal code As String, ByVal name As String, ByVal brandName As String, ByVal oeID As Integer, ByVal oeCode As String, ByVal oeName As String, ByVal oeBrandName As String, ByVal quantity As Decimal)
                Me.ID = id
                Me.Code = code
                Me.Name = name
                Me.BrandName = brandName
                Me.OEID = oeID
                Me.OECode = oeCode
                Me.OEName = oeName
                Me.OEBrandName = oeBrandName
                Me.Quantity = quantity
            End Sub
        End Class
        ''' <summary>
        ''' Seznam s podrobnostmi o položce stromového dotazníku
        ''' </summary>
        <System.Serializable()> _
        Public Class ItemDetailList
            Inherits List(Of ItemDetail)

            Public Sub New()
                MyBase.New()
            End Sub
        End Class
#End Region
#Region "TailGroup, TailGroupsList"
        <System.Serializable()> _
        Public Class TailGroup
            Public Property IDNazev() As Integer = -1
            Public Property IDSkupina() As Integer = -1
            Public Property IDOem() As Integer = -1
            Public Property Nazev() As String = String.Empty
            Public Property TailsCount() As Integer = 0

            ''' <summary>
            ''' As with ElectroTailGroup, the argument order (idNazev, nazev, idSkupina, idOem,
            ''' tailsCount) differs from the property order, so the integer arguments must be passed
            ''' with care.
            ''' </summary>
            Public Sub New(ByVal idNazev As Integer, ByVal nazev As String, ByVal idSkupina As Integer, ByVal idOem As Integer, ByVal tailsCount As Integer)
                Me.IDSkupina = idSkupina
                Me.IDOem = idOem
                Me.IDNazev = idNazev
                Me.Nazev = nazev
                Me.TailsCount = tailsCount
            End Sub
        End Class

        ''' <summary>
        ''' Záložka v katalogu
        ''' <para>seznam záložek v katalogu</para>
        ''' </summary>
        <System.Serializable()> _
        Public Class TailGroupsList
            Inherits List(Of TailGroup)

            Public Sub New()
                MyBase.New()
            End Sub
        End Class
#End Region
#Region "Image"
        <System.Serializable()> _
        Public Class ImageItem
            ''' <summary>
            ''' The byte array is stored as the same reference passed in, not a copy, so later
            ''' changes the caller makes to it show up here.
            ''' </summary>
            Public Sub New(ByVal fileName As String, ByVal img As Byte())
                Me._FileName = fileName
                Me._Img = img
            End Sub

            Private _FileName As String
            Private _Img() As Byte

            Public ReadOnly Property FileName() As String
                Get
                    Return Me._FileName
                End Get
            End Property

            ''' <summary>
            ''' Returns the stored array itself: FileName and the array reference cannot be replaced
            ''' after construction, but the array's contents can still be changed through this
            ''' property.
            ''' </summary>
            Public ReadOnly Property Img() As Byte()
                Get
                    Return Me._Img
                End Get
            End Property
        End Class

        <System.Serializable()> _
        Public Class ImageItemList
            Inherits List(Of ImageItem)

            Public Sub New()
                MyBase.New()
            End Sub
        End Class
#End Region
    End Namespace
#End Region
End Namespace
