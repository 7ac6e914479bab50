' Declares data holders for vehicle bodies, two three-level group trees, work steps with
' exclusions, manuals, and the work and part lines of a basket. Item classes receive their values
' in the constructor and expose them through read-only properties. Each list-style class wraps one
' List or SortedList that callers fill through its Items property. The trees run from main group
' to sub group to leaf: BGMainGroupItem to BGSubGroupItem to BGMPItem, and LTMainGroupItem to
' LTSubGroupItem to LTWorkItem, with each level creating its own empty child container. Every
' class except SelectedProductIDAndCount is marked Serializable, so object graphs built from them
' can pass through runtime serialization.
Imports System
Imports System.Collections
Imports System.Collections.Generic

Namespace RALMETEC
	''' <summary>
	''' Pairs a catalogue item with a chosen count. Both properties can be set, and neither the
	''' constructor nor the setters reject Nothing or a negative count.
	''' </summary>
	Public Class SelectedProductIDAndCount
		Private _SelectedProduct As WebCatalogItem
		Public Property SelectedProduct() As WebCatalogItem
			Get
				Return _SelectedProduct
			End Get
			Set(ByVal Value As WebCatalogItem)
				_SelectedProduct = Value
			End Set
		End Property


		Private _SelectedCount As Integer
		Public Property SelectedCount() As Integer
			Get
				Return _SelectedCount
			End Get
			Set(ByVal Value As Integer)
				_SelectedCount = Value
			End Set
		End Property

		''' <summary>
		''' The parameters share their names with the properties and hide them inside this method,
		''' so Me. is what sends each value to the property rather than back to the parameter.
		''' </summary>
		Public Sub New(SelectedProduct As WebCatalogItem, SelectedCount As Integer)
			Me.SelectedProduct = SelectedProduct
			Me.SelectedCount = SelectedCount
		End Sub
	End Class


	''' <summary>
	''' Immutable key/value pair: Key and Value are fixed by the constructor and have no setters.
	''' The same shape repeats in BGBodiesForVehicleItem, LTBodiesForVehicleItem and
	''' LTManualsForWorkItem.
	''' </summary>
	<Serializable()> _
	Public Class MDBodiesForVehicleItem
		Private iKey As Integer
		Public ReadOnly Property Key() As Integer
			Get
				Return iKey
			End Get
		End Property

		Private iValue As String
		Public ReadOnly Property Value() As String
			Get
				Return iValue
			End Get
		End Property

		''' <summary>
		''' The properties are read-only, so the constructor writes the backing fields directly.
		''' Here the parameters Key and Value hide the properties of the same names.
		''' </summary>
		Public Sub New(Key As Integer, Value As String)
			iKey = Key
			iValue = Value
		End Sub
	End Class

	''' <summary>
	''' Collection of body items keyed by a string and kept in key order by SortedList. Add throws
	''' ArgumentException for a duplicate key and ArgumentNullException for a Nothing key, while
	''' assigning through the indexer replaces an existing entry. The default string comparer orders
	''' keys by the current culture, not ordinally.
	''' </summary>
	<Serializable()> _
	Public Class MDBodiesForVehicle
		Private iList As New SortedList(Of String, MDBodiesForVehicleItem)

		Public Sub New()
			' Gives each new instance its own empty list. The Items setter can later swap it for
			' another list or for Nothing.
			iList = New SortedList(Of String, MDBodiesForVehicleItem)
		End Sub

		''' <summary>
		''' Returns the live collection, so callers add and remove entries through it directly.
		''' </summary>
		Public Property Items() As SortedList(Of String, MDBodiesForVehicleItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As SortedList(Of String, MDBodiesForVehicleItem))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Unlike MDBodiesForVehicle and LTBodiesForVehicle, which key by string and sort, this class
	''' keeps a plain List in insertion order and accepts items with repeated keys.
	''' </summary>
	<Serializable()> _
	Public Class BGBodiesForVehicle
		Private iList As New List(Of BGBodiesForVehicleItem)

		Public Sub New()
			iList = New List(Of BGBodiesForVehicleItem)
		End Sub

		Public Property Items() As List(Of BGBodiesForVehicleItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of BGBodiesForVehicleItem))
				iList = Value
			End Set
		End Property
	End Class


	<Serializable()> _
	Public Class BGBodiesForVehicleItem
		Private iKey As Integer
		Public ReadOnly Property Key() As Integer
			Get
				Return iKey
			End Get
		End Property

		Private iValue As String
		Public ReadOnly Property Value() As String
			Get
				Return iValue
			End Get
		End Property

		Public Sub New(Key As Integer, Value As String)
			iKey = Key
			iValue = Value
		End Sub
	End Class


	''' <summary>
	''' Top level of the BG tree. ID, Text, ImageText and SortNr are fixed at construction. SortNr
	''' is only stored; nothing in BGMainGroups orders its items by it. SubGroups is a settable
	''' auto-property.
	''' </summary>
	<Serializable()> _
Public Class BGMainGroupItem

		Private iID As Integer
		Public ReadOnly Property ID() As Integer
			Get
				Return iID
			End Get
		End Property

		Private iText As String
		Public ReadOnly Property Text() As String
			Get
				Return iText
			End Get
		End Property

		Private iImageText As String
		Public ReadOnly Property ImageText() As String
			Get
				Return iImageText
			End Get
		End Property

		Private iSortNr As Integer
		Public ReadOnly Property SortNr() As Integer
			Get
				Return iSortNr
			End Get
		End Property

		''' <summary>
		''' The hidden backing field of this auto-property is serialized along with the private
		''' fields, so a restored group keeps its sub groups.
		''' </summary>
		Public Property SubGroups As BGSubGroups

		Public Sub New(ID As Integer, Text As String, ImageText As String, SortNr As Integer)
			iID = ID
			iText = Text
			iImageText = ImageText
			iSortNr = SortNr
			' Creates the child container so SubGroups.Items can be used at once. Runtime
			' deserialization restores the field from the stream without calling this constructor.
			SubGroups = New BGSubGroups
		End Sub
	End Class

	<Serializable()> _
	Public Class BGMainGroups
		''' <summary>
		''' Keeps main groups in the order they are added, which may differ from their SortNr
		''' values.
		''' </summary>
		Private iList As New List(Of BGMainGroupItem)

		Public Sub New()
			iList = New List(Of BGMainGroupItem)
		End Sub

		Public Property Items() As List(Of BGMainGroupItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of BGMainGroupItem))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Mutable pair of an id and a text with the implicit parameterless constructor, unlike the
	''' read-only items around it. Until they are set, QualColId reads 0 and QualColText reads
	''' Nothing.
	''' </summary>
	<Serializable()> _
Public Class BgQualCol
		Public Property QualColId As Integer
		Public Property QualColText As String
	End Class


	''' <summary>
	''' Middle level of the BG tree. It holds its leaf BGMPItem entries in ItemsMP, which the
	''' constructor creates empty.
	''' </summary>
	<Serializable()> _
	Public Class BGSubGroupItem

		Private iID As Integer
		Public ReadOnly Property ID() As Integer
			Get
				Return iID
			End Get
		End Property
		Private iQualID As Integer
		Public ReadOnly Property QualID() As Integer
			Get
				Return iQualID
			End Get
		End Property

		Private iText As String
		Public ReadOnly Property Text() As String
			Get
				Return iText
			End Get
		End Property

		Private iImageText As String
		Public ReadOnly Property ImageText() As String
			Get
				Return iImageText
			End Get
		End Property

		Public Property ItemsMP As BGItemsMP

		Public Sub New(ID As Integer, Text As String, ImageText As String)
			iID = ID
			iText = Text
			iImageText = ImageText
			ItemsMP = New BGItemsMP
		End Sub
	End Class

	<Serializable()> _
	Public Class BGSubGroups
		Private iList As New List(Of BGSubGroupItem)

		Public Sub New()
			iList = New List(Of BGSubGroupItem)
		End Sub

		Public Property Items() As List(Of BGSubGroupItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of BGSubGroupItem))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Leaf of the BG tree: an id and its display text, both fixed at construction.
	''' </summary>
	<Serializable()> _
Public Class BGMPItem

		Private iID As Integer
		Public ReadOnly Property ID() As Integer
			Get
				Return iID
			End Get
		End Property

		Private iText As String
		Public ReadOnly Property Text() As String
			Get
				Return iText
			End Get
		End Property

		Public Sub New(ID As Integer, Text As String)
			iID = ID
			iText = Text
		End Sub
	End Class
	<Serializable()> _
	Public Class BGItemsMP
		Private iList As New List(Of BGMPItem)

		Public Sub New()
			iList = New List(Of BGMPItem)
		End Sub

		Public Property Items() As List(Of BGMPItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of BGMPItem))
				iList = Value
			End Set
		End Property
	End Class


	''' <summary>
	''' Key/value pair for the LT body list, with the same read-only shape as
	''' MDBodiesForVehicleItem.
	''' </summary>
	<Serializable()> _
Public Class LTBodiesForVehicleItem
		Private iKey As Integer
		Public ReadOnly Property Key() As Integer
			Get
				Return iKey
			End Get
		End Property

		Private iValue As String
		Public ReadOnly Property Value() As String
			Get
				Return iValue
			End Get
		End Property

		Public Sub New(Key As Integer, Value As String)
			iKey = Key
			iValue = Value
		End Sub
	End Class

	''' <summary>
	''' Has the same sorted, string-keyed shape as MDBodiesForVehicle, so the same duplicate-key,
	''' null-key and culture-ordering rules apply.
	''' </summary>
	<Serializable()> _
	Public Class LTBodiesForVehicle
		Private iList As New SortedList(Of String, LTBodiesForVehicleItem)

		Public Sub New()
			iList = New SortedList(Of String, LTBodiesForVehicleItem)
		End Sub

		Public Property Items() As SortedList(Of String, LTBodiesForVehicleItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As SortedList(Of String, LTBodiesForVehicleItem))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Top level of the LT tree, mirroring BGMainGroupItem. Its children sit in an LTSubGroup,
	''' whose Items list holds LTSubGroupItem entries.
	''' </summary>
	<Serializable()> _
Public Class LTMainGroupItem

		Private iID As Integer
		Public ReadOnly Property ID() As Integer
			Get
				Return iID
			End Get
		End Property

		Private iText As String
		Public ReadOnly Property Text() As String
			Get
				Return iText
			End Get
		End Property

		Private iImageText As String
		Public ReadOnly Property ImageText() As String
			Get
				Return iImageText
			End Get
		End Property

		Private iSortNr As Integer
		Public ReadOnly Property SortNr() As Integer
			Get
				Return iSortNr
			End Get
		End Property

		Public Property SubGroups As LTSubGroup

		Public Sub New(ID As Integer, Text As String, ImageText As String, SortNr As Integer)
			iID = ID
			iText = Text
			iImageText = ImageText
			iSortNr = SortNr
			' Each main group gets its own empty LTSubGroup, so filling one group's sub groups
			' never affects another group.
			SubGroups = New LTSubGroup
		End Sub
	End Class

	<Serializable()> _
Public Class LTMainGroup
		Private iList As New List(Of LTMainGroupItem)

		Public Sub New()
			iList = New List(Of LTMainGroupItem)
		End Sub

		Public Property Items() As List(Of LTMainGroupItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of LTMainGroupItem))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Middle level of the LT tree. Its MpItems container holds LTWorkItem leaves rather than the
	''' separate leaf type the BG tree uses.
	''' </summary>
	<Serializable()> _
Public Class LTSubGroupItem

		Private iID As Integer
		Public ReadOnly Property ID() As Integer
			Get
				Return iID
			End Get
		End Property

		Private iText As String
		Public ReadOnly Property Text() As String
			Get
				Return iText
			End Get
		End Property

		Private iImageText As String
		Public ReadOnly Property ImageText() As String
			Get
				Return iImageText
			End Get
		End Property

		Public Property MpItems As LTWorkItemsList

		Public Sub New(ID As Integer, Text As String, ImageText As String)
			iID = ID
			iText = Text
			iImageText = ImageText
			MpItems = New LTWorkItemsList
		End Sub
	End Class

	<Serializable()> _
	Public Class LTSubGroup
		Private iList As New List(Of LTSubGroupItem)

		Public Sub New()
			iList = New List(Of LTSubGroupItem)
		End Sub

		Public Property Items() As List(Of LTSubGroupItem)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of LTSubGroupItem))
				iList = Value
			End Set
		End Property
	End Class


	''' <summary>
	''' Leaf of the LT tree that pairs an MPID with a KorID and a text. Both ids are stored exactly
	''' as given.
	''' </summary>
	<Serializable()> _
Public Class LTWorkItem
		Private iMPID As Integer
		Public ReadOnly Property MPID() As Integer
			Get
				Return iMPID
			End Get
		End Property
		Private iKorID As Integer
		Public ReadOnly Property KorID() As Integer
			Get
				Return iKorID
			End Get
		End Property
		Private iText As String
		Public ReadOnly Property Text() As String
			Get
				Return iText
			End Get
		End Property
		Public Sub New(MPID As Integer, KorID As Integer, Text As String)
			iMPID = MPID
			iKorID = KorID
			iText = Text
		End Sub
	End Class

	<Serializable()> _
Public Class LTWorkItemsList
		Private iList As New List(Of LTWorkItem)

		Public Sub New()
			iList = New List(Of LTWorkItem)
		End Sub

		Public Property Items() As List(Of LTWorkItem)
			Get
				Return iList
			End Get
			Set(Value As List(Of LTWorkItem))
				iList = Value
			End Set
		End Property
	End Class


	''' <summary>
	''' A work step with two exclusion lists. The list properties are read-only, so the list objects
	''' themselves can't be replaced, but their contents can still be filled, or swapped wholesale,
	''' through each list's Items setter.
	''' </summary>
	<Serializable()> _
Public Class LTWorkStep

		Private iWorkID As Integer
		Public ReadOnly Property WorkID() As Integer
			Get
				Return iWorkID
			End Get
		End Property

		Private iWorkText As String
		Public ReadOnly Property WorkText() As String
			Get
				Return iWorkText
			End Get
		End Property

		Private iQualifierText As String
		Public ReadOnly Property QualifierText() As String
			Get
				Return iQualifierText
			End Get
		End Property

		Private iExclWorkStepsList As LTExclWorkStepsList
		Public ReadOnly Property ExclWorkStepsList() As LTExclWorkStepsList
			Get
				Return iExclWorkStepsList
			End Get
		End Property

		Private iOptExclWorkStepsList As LTExclWorkStepsList
		Public ReadOnly Property OptExclWorkStepsList() As LTExclWorkStepsList
			Get
				Return iOptExclWorkStepsList
			End Get
		End Property

		Public Sub New(WorkID As Integer, WorkText As String, QualifierText As String)
			iWorkID = WorkID
			iWorkText = WorkText
			iQualifierText = QualifierText
			' Creates two separate instances, so an entry added to ExclWorkStepsList never appears
			' in OptExclWorkStepsList.
			iExclWorkStepsList = New LTExclWorkStepsList
			iOptExclWorkStepsList = New LTExclWorkStepsList
		End Sub
	End Class

	<Serializable()> _
	Public Class LTWorkStepsList
		Private iList As New List(Of LTWorkStep)

		Public Sub New()
			iList = New List(Of LTWorkStep)
		End Sub

		Public Property Items() As List(Of LTWorkStep)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of LTWorkStep))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Pairs a WorkID with a second id, ExclWorkID, and that entry's text. An LTWorkStep holds
	''' these in two separate lists.
	''' </summary>
	<Serializable()> _
Public Class LTExclWorkStep
		Private iWorkID As Integer
		Public ReadOnly Property WorkID() As Integer
			Get
				Return iWorkID
			End Get
		End Property
		Private iExclWorkID As Integer
		Public ReadOnly Property ExclWorkID() As Integer
			Get
				Return iExclWorkID
			End Get
		End Property
		Private iExclWorkText As String
		Public ReadOnly Property ExclWorkText() As String
			Get
				Return iExclWorkText
			End Get
		End Property
		Public Sub New(WorkID As Integer, ExclWorkID As Integer, ExclWorkText As String)
			iWorkID = WorkID
			iExclWorkID = ExclWorkID
			iExclWorkText = ExclWorkText
		End Sub
	End Class

	<Serializable()> _
Public Class LTExclWorkStepsList
		Private iList As New List(Of LTExclWorkStep)

		Public Sub New()
			iList = New List(Of LTExclWorkStep)
		End Sub

		Public Property Items() As List(Of LTExclWorkStep)
			Get
				Return iList
			End Get
			Set(Value As List(Of LTExclWorkStep))
				iList = Value
			End Set
		End Property
	End Class


	''' <summary>
	''' Key/value pair for a manual entry, with the same read-only shape as the body items.
	''' </summary>
	<Serializable()> _
Public Class LTManualsForWorkItem
		Private iKey As Integer
		Public ReadOnly Property Key() As Integer
			Get
				Return iKey
			End Get
		End Property

		Private iValue As String
		Public ReadOnly Property Value() As String
			Get
				Return iValue
			End Get
		End Property

		Public Sub New(Key As Integer, Value As String)
			iKey = Key
			iValue = Value
		End Sub
	End Class

	''' <summary>
	''' Manuals keyed by a string and kept in sorted key order. As with the body lists, Add rejects
	''' a duplicate or Nothing key.
	''' </summary>
	<Serializable()> _
Public Class LTManualsForWork
		Private iList As New SortedList(Of String, LTManualsForWorkItem)

		Public Sub New()
			iList = New SortedList(Of String, LTManualsForWorkItem)
		End Sub

		Public Property Items() As SortedList(Of String, LTManualsForWorkItem)
			Get
				Return iList
			End Get
			Set(Value As SortedList(Of String, LTManualsForWorkItem))
				iList = Value
			End Set
		End Property
	End Class


	''' <summary>
	''' Work lines of a basket, kept in the order they are added. Duplicates are allowed.
	''' </summary>
	<Serializable()> _
Public Class Basket_WorkCalcList
		Private iList As New List(Of Basket_WorkCalc)

		Public Sub New()
			iList = New List(Of Basket_WorkCalc)
		End Sub

		Public Property Items() As List(Of Basket_WorkCalc)
			Get
				Return iList
			End Get
			Set(ByVal Value As List(Of Basket_WorkCalc))
				iList = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' One calculated work line. BracketTime and CalcTime are Decimal, so fractional times such as
	''' 0.3 are held exactly rather than as binary floating point. WorkPos is stored as text. Only
	''' one of the two constructors sets TopWorkID.
	''' </summary>
	<Serializable()> _
Public Class Basket_WorkCalc
		Private iWorkText As String
		Public ReadOnly Property WorkText() As String
			Get
				Return iWorkText
			End Get
		End Property
		Private iWorkPos As String
		Public ReadOnly Property WorkPos() As String
			Get
				Return iWorkPos
			End Get
		End Property
		Private iBracketTime As Decimal
		Public ReadOnly Property BracketTime() As Decimal
			Get
				Return iBracketTime
			End Get
		End Property
		Private iCalcTime As Decimal
		Public ReadOnly Property CalcTime() As Decimal
			Get
				Return iCalcTime
			End Get
		End Property
		Private iKindOfWork As Integer
		Public ReadOnly Property KindOfWork() As Integer
			Get
				Return iKindOfWork
			End Get
		End Property
		Private iCalcID As Integer
		Public ReadOnly Property CalcID() As Integer
			Get
				Return iCalcID
			End Get
		End Property
		Private iWorkID As Integer
		Public ReadOnly Property WorkID() As Integer
			Get
				Return iWorkID
			End Get
		End Property
		Private iTopWorkID As Integer
		Public ReadOnly Property TopWorkID() As Integer
			Get
				Return iTopWorkID
			End Get
		End Property

		Public Sub New(WorkText As String, WorkPos As String, BracketTime As Decimal, CalcTime As Decimal, KindOfWork As Integer, CalcID As Integer, WorkID As Integer, TopWorkID As Integer)
			iWorkText = WorkText
			iWorkPos = WorkPos
			iBracketTime = BracketTime
			iCalcTime = CalcTime
			iKindOfWork = KindOfWork
			iCalcID = CalcID
			iWorkID = WorkID
			iTopWorkID = TopWorkID
		End Sub
		''' <summary>
		''' Seven-argument form that takes no TopWorkID. That field keeps its Integer default of 0,
		''' so a line built this way cannot be told apart from one given a TopWorkID of 0.
		''' </summary>
		Public Sub New(WorkText As String, WorkPos As String, BracketTime As Decimal, CalcTime As Decimal, KindOfWork As Integer, CalcID As Integer, WorkID As Integer)
			iWorkText = WorkText
			iWorkPos = WorkPos
			iBracketTime = BracketTime
			iCalcTime = CalcTime
			iKindOfWork = KindOfWork
			iCalcID = CalcID
			iWorkID = WorkID
		End Sub
	End Class


    ''' <summary>
    ''' Keyed by an Integer and kept in ascending numeric order. For example, keys added as 30, 4
    ''' and 12 are enumerated as 4, 12, 30. A second Add with the same key throws ArgumentException.
    ''' </summary>
    <Serializable()> _
Public Class Basket_ProductInfoList
        Private iList As New SortedList(Of Integer, Basket_ProductInfo)

        Public Sub New()
            iList = New SortedList(Of Integer, Basket_ProductInfo)
        End Sub

        Public Property Items() As SortedList(Of Integer, Basket_ProductInfo)
            Get
                Return iList
            End Get
            Set(ByVal Value As SortedList(Of Integer, Basket_ProductInfo))
                iList = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Links a part, identified by PartItemMpId and its text, to a work entry, identified by WorkId
    ''' and WorkItemMpId. All four values are fixed at construction.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductInfo
        Private iPartItemMpId As Integer
        Public ReadOnly Property PartItemMpId() As Integer
            Get
                Return iPartItemMpId
            End Get
        End Property
        Private iPartItemMpText As String
        Public ReadOnly Property PartItemMpText() As String
            Get
                Return iPartItemMpText
            End Get
        End Property
        Private iWorkId As Integer
        Public ReadOnly Property WorkId() As Integer
            Get
                Return iWorkId
            End Get
        End Property
        Private iWorkItemMpId As Integer
        Public ReadOnly Property WorkItemMpId() As Integer
            Get
                Return iWorkItemMpId
            End Get
        End Property
        Public Sub New(PartItemMpId As Integer, PartItemMpText As String, WorkId As Integer, WorkItemMpId As Integer)
            iPartItemMpId = PartItemMpId
            iPartItemMpText = PartItemMpText
            iWorkId = WorkId
            iWorkItemMpId = WorkItemMpId
        End Sub
    End Class


    ''' <summary>
    ''' Price lines keyed by an Integer in ascending order, with the same duplicate-key rule as
    ''' Basket_ProductInfoList.
    ''' </summary>
    <Serializable()> _
Public Class Basket_ProductPriceInfoList
        Private iList As New SortedList(Of Integer, Basket_ProductPriceInfo)

        Public Sub New()
            iList = New SortedList(Of Integer, Basket_ProductPriceInfo)
        End Sub

        Public Property Items() As SortedList(Of Integer, Basket_ProductPriceInfo)
            Get
                Return iList
            End Get
            Set(ByVal Value As SortedList(Of Integer, Basket_ProductPriceInfo))
                iList = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Price line for one part. PartPrice is Decimal, so amounts such as 19.95 are held exactly.
    ''' PartNr is text, so leading zeros in a part number are kept.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductPriceInfo
        Private iPartItemMpId As Integer
        Public ReadOnly Property PartItemMpId() As Integer
            Get
                Return iPartItemMpId
            End Get
        End Property
        Private iPartItemMpText As String
        Public ReadOnly Property PartItemMpText() As String
            Get
                Return iPartItemMpText
            End Get
        End Property
        Private iPartID As Integer
        Public ReadOnly Property PartID() As Integer
            Get
                Return iPartID
            End Get
        End Property
        Private iPartNr As String
        Public ReadOnly Property PartNr() As String
            Get
                Return iPartNr
            End Get
        End Property
        Private iPartPrice As Decimal
        Public ReadOnly Property PartPrice() As Decimal
            Get
                Return iPartPrice
            End Get
        End Property
        Private iPartQualColText As String
        Public ReadOnly Property PartQualColText() As String
            Get
                Return iPartQualColText
            End Get
        End Property
        Public Sub New(PartItemMpId As Integer, PartItemMpText As String, PartID As Integer, PartNr As String, PartPrice As Decimal, PartQualColText As String)
            iPartItemMpId = PartItemMpId
            iPartItemMpText = PartItemMpText
            iPartID = PartID
            iPartNr = PartNr
            iPartPrice = PartPrice
            iPartQualColText = PartQualColText
        End Sub
    End Class

    ''' <summary>
    ''' Quantity of one part, together with a free-text quantity description and a qualifier id and
    ''' text.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductAmountInfo
        Private iPartID As Integer
        Public ReadOnly Property PartID() As Integer
            Get
                Return iPartID
            End Get
        End Property
        Private iQuantityText As String
        ''' <summary>
        ''' Amount is held as an Integer even though it enters through the constructor and leaves
        ''' through the property as a Decimal.
        ''' </summary>
        Private iAmount As Integer
        Public ReadOnly Property Amount() As Decimal
            Get
                ' Widens the stored Integer back to Decimal, so an amount passed in as 2.5 reads
                ' back as 2.
                Return iAmount
            End Get
        End Property
        Public ReadOnly Property QuantityText() As String
            Get
                Return iQuantityText
            End Get
        End Property
        Private iAmountQualColID As Integer
        Public ReadOnly Property AmountQualColID() As Integer
            Get
                Return iAmountQualColID
            End Get
        End Property
        Private iAmountQualColText As String
        Public ReadOnly Property AmountQualColText() As String
            Get
                Return iAmountQualColText
            End Get
        End Property
        Public Sub New(PartID As Integer, QuantityText As String, Amount As Decimal, AmountQualColID As Integer, AmountQualColText As String)
            iPartID = PartID
            iQuantityText = QuantityText
            ' VB converts the Decimal to an Integer here by rounding to the nearest whole number,
            ' with ties going to the even one. So 2.5 is stored as 2, 3.5 as 4 and 2.4 as 2, and a
            ' value outside the Integer range throws OverflowException.
            iAmount = Amount
            iAmountQualColID = AmountQualColID
            iAmountQualColText = AmountQualColText
        End Sub
    End Class
    ''' <summary>
    ''' Amount lines keyed by an Integer and kept in ascending key order. Add rejects a key that is
    ''' already present.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductAmountInfoList
        Private iList As New SortedList(Of Integer, Basket_ProductAmountInfo)

        Public Sub New()
            iList = New SortedList(Of Integer, Basket_ProductAmountInfo)
        End Sub

        Public Property Items() As SortedList(Of Integer, Basket_ProductAmountInfo)
            Get
                Return iList
            End Get
            Set(ByVal Value As SortedList(Of Integer, Basket_ProductAmountInfo))
                iList = Value
            End Set
        End Property
    End Class
End Namespace
