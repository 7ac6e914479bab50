' Defines serializable data-transfer types: a basket container and a sorted basket-row list, two
' module lists, a read-only vehicle identifier record, and nested trees for adjustment data,
' technical manuals and wiring diagrams. Most list types wrap a Visual Basic Collection. They add
' each item under a string key built from its ID, silently skip an item whose key is already
' present, and offer 1-based positional access; the deeper trees also offer lookup by ID. Groups
' hold references to their children, so children can be added before or after the group joins its
' parent list. For Each uses the Collection's own enumerator, while the explicit MoveNext, Current
' and Reset members share one cursor per instance.
Namespace RALMETEC
    ''' <summary>
    ''' Bundles three basket list objects so they can be passed and serialized as one unit.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductInfoAll
        Public Property ProductsInfo As InterfaceDefinition.RALMETEC.Basket_ProductInfoList
        Public Property ProductsPriceInfo As InterfaceDefinition.RALMETEC.Basket_ProductPriceInfoList
        Public Property ProductsAmountInfo As InterfaceDefinition.RALMETEC.Basket_ProductAmountInfoList

        ''' <summary>
        ''' Creates all three lists up front, so a new instance never returns Nothing from these
        ''' properties; the public setters can still replace any of them, including with Nothing.
        ''' </summary>
        Public Sub New()
            ProductsInfo = New InterfaceDefinition.RALMETEC.Basket_ProductInfoList
            ProductsPriceInfo = New InterfaceDefinition.RALMETEC.Basket_ProductPriceInfoList
            ProductsAmountInfo = New InterfaceDefinition.RALMETEC.Basket_ProductAmountInfoList
        End Sub
    End Class

    ''' <summary>
    ''' One flat basket row; the only constructor requires all six values, so there is no
    ''' parameterless way to create it.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductAllInfo
        Public Property PartItemMpId As Integer
        Public Property PartItemMpText As String
        ''' <summary>
        ''' Amount is a Decimal while Quantity below is kept as text, so callers must parse Quantity
        ''' themselves before doing arithmetic with it.
        ''' </summary>
        Public Property Amount As Decimal
        Public Property Quantity As String
        Public Property PartNr As String
        Public Property QualifierText As String
        Public Sub New(ByVal PartItemMpId As Integer, ByVal PartItemMpText As String, ByVal Amount As Decimal, ByVal Quantity As String, ByVal PartNr As String, ByVal QualifierText As String)
            Me.PartItemMpId = PartItemMpId
            Me.PartItemMpText = PartItemMpText
            Me.Amount = Amount
            Me.Quantity = Quantity
            Me.PartNr = PartNr
            Me.QualifierText = QualifierText
        End Sub
    End Class

    ''' <summary>
    ''' Holds basket rows in a SortedList keyed by string, so Items enumerates in ascending key
    ''' order, and SortedList.Add throws on a key already present instead of ignoring it.
    ''' </summary>
    <Serializable()> _
    Public Class Basket_ProductAllInfoList
        Private iList As SortedList(Of String, InterfaceDefinition.RALMETEC.Basket_ProductAllInfo)
        Public Sub New()
            iList = New SortedList(Of String, InterfaceDefinition.RALMETEC.Basket_ProductAllInfo)
            iList = New SortedList(Of String, InterfaceDefinition.RALMETEC.Basket_ProductAllInfo)
        End Sub
        ''' <summary>
        ''' Returns the internal list itself, so entries added or removed through Items change this
        ''' object directly; the setter swaps in another list, and assigning Nothing makes Items
        ''' return Nothing.
        ''' </summary>
        Public Property Items() As SortedList(Of String, InterfaceDefinition.RALMETEC.Basket_ProductAllInfo)
            Get
                Return iList
            End Get
            Set(ByVal value As SortedList(Of String, InterfaceDefinition.RALMETEC.Basket_ProductAllInfo))
                iList = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Module list keyed by the item's text key; For Each goes through GetEnumerator, while
    ''' MoveNext and Current form a separate manual cursor.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_Common_AvailableModulesList
        Implements IEnumerator, IEnumerable
        ''' <summary>
        ''' A Visual Basic Collection is 1-based and can store each item under a string key; Add
        ''' relies on that key to reject duplicates.
        ''' </summary>
        Private iList As Collection
        ''' <summary>
        ''' Cursor for the explicit IEnumerator members; -1 means before the first item, so the
        ''' first MoveNext moves it to 0.
        ''' </summary>
        Private position As Integer = -1
        Public Sub New()
            iList = New Collection
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        ''' <summary>
        ''' Uses the module key, already uppercased by the item's constructor, as the Collection
        ''' key. A second item with the same key is dropped without error, so the first one added
        ''' wins: items built with "abc" and then "ABC" both end up keyed "ABC", and only the first
        ''' is kept.
        ''' </summary>
        Public Sub Add(ByVal Item As AIS_Commnon_AvailableModuleItem)
            If iList.Contains(Item.ModuleKey) = False Then
                iList.Add(Item, Item.ModuleKey)
            End If
        End Sub
        ''' <summary>
        ''' The index goes straight to Collection.Item, so it is 1-based: Item(1) is the first
        ''' module added, and Item(0) or Item(Count + 1) throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_Commnon_AvailableModuleItem
            Get
                Return CType(iList.Item(Index), AIS_Commnon_AvailableModuleItem)
            End Get
        End Property
        ''' <summary>
        ''' Advances the shared cursor and reports whether it still points inside the list. It keeps
        ''' incrementing past the end, so after it returns False, Reset must be called before
        ''' walking again.
        ''' </summary>
        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function
        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub
        ''' <summary>
        ''' Converts the 0-based cursor to the Collection's 1-based index. After the first MoveNext,
        ''' position is 0 and this reads Item(1). Reading it before any MoveNext asks for Item(0)
        ''' and throws.
        ''' </summary>
        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                Return iList.Item(position + 1)
            End Get
        End Property
        ''' <summary>
        ''' Hands out the Collection's own enumerator, so For Each loops never touch position and
        ''' several loops can run over one instance independently.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class
    ''' <summary>
    ''' Pairs a text module key with its description; both are fixed at construction.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_Commnon_AvailableModuleItem
        Private iModuleKey As String = ""
        Private iModuleDescription As String = ""
        Public Sub New(ByVal ModulKey As String, ByVal ModuleDesc As String)
            ' Uppercasing normalises the key, so the list's duplicate check treats keys that
            ' differ only in case as the same module. A Nothing key throws here, because ToUpper
            ' is called on it.
            iModuleKey = ModulKey.ToUpper
            iModuleDescription = ModuleDesc
        End Sub
        Public ReadOnly Property ModuleKey() As String
            Get
                Return iModuleKey
            End Get
        End Property
        Public ReadOnly Property ModuleDescription() As String
            Get
                Return iModuleDescription
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Same pattern as the module list above, but each item's key is an enumeration value rather
    ''' than text.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AvailableModulesList
        Implements IEnumerator, IEnumerable
        Private iList As Collection
        Private position As Integer = -1
        Public Sub New()
            iList = New Collection
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Public Sub Add(ByVal Item As AIS_AvailableModuleItem)
            ' Collection keys are strings, so the enum value is turned into its underlying integer
            ' and then into text. A member whose value is 3 is stored under "3", and a later item
            ' with the same member is ignored.
            If iList.Contains(CStr(CInt(Item.ModuleKey))) = False Then
                iList.Add(Item, CStr(CInt(Item.ModuleKey)))
            End If
        End Sub
        ''' <summary>
        ''' An Integer here is a position, not a module value: Item(3) is the third item added, not
        ''' the item stored under key "3".
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_AvailableModuleItem
            Get
                Return CType(iList.Item(Index), AIS_AvailableModuleItem)
            End Get
        End Property
        ''' <summary>
        ''' Same open-ended cursor as in the module list above: once past the end it stays there
        ''' until Reset.
        ''' </summary>
        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function
        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub
        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Same 0-based to 1-based translation: position 0 reads the first item.
                Return iList.Item(position + 1)
            End Get
        End Property
        ''' <summary>
        ''' For Each uses the Collection's enumerator, independent of MoveNext and Current.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class
    ''' <summary>
    ''' Pairs a module enumeration value with its description; both are read-only after
    ''' construction.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AvailableModuleItem
        Private iModuleKey As AIS_AvailableModules
        Private iModuleDescription As String = ""
        Public Sub New(ByVal ModulKey As AIS_AvailableModules, ByVal ModuleDesc As String)
            iModuleKey = ModulKey
            iModuleDescription = ModuleDesc
        End Sub
        Public ReadOnly Property ModuleKey() As AIS_AvailableModules
            Get
                Return iModuleKey
            End Get
        End Property
        Public ReadOnly Property ModuleDescription() As String
            Get
                Return iModuleDescription
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Read-only vehicle identification record: the only constructor sets every field, and no
    ''' property has a setter.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_Common_VehicleIDsDetails
        ''' <summary>
        ''' These initial values (-1 for IDs, 0 for power, empty text) are all replaced when the
        ''' constructor runs.
        ''' </summary>
        Private iAudaconModelID As Integer = -1
        Private iAudaconManufacturerID As Integer = -1
        Private iTecDocEngineID As Integer = -1
        Private iTecDocModelID As Integer = -1
        Private iTecDocManufacturerID As Integer = -1
        Private iTecDocVehicleTypeID As Integer = -1
        Private iVehicleManufacturerText As String = ""
        Private iVehicleModelText As String = ""
        Private iVehicleEngineText As String = ""
        Private iPowerKW As Integer = 0
        Private iPowerHP As Integer = 0
        Private iEngineCode As String = ""
        Private iMadeFrom As String = ""
        Private iMadeTo As String = ""
        Public ReadOnly Property VehicleManufacturerText As String
            Get
                Return iVehicleManufacturerText
            End Get
        End Property
        Public ReadOnly Property VehicleModelText As String
            Get
                Return iVehicleModelText
            End Get
        End Property
        Public ReadOnly Property VehicleEngineText As String
            Get
                Return iVehicleEngineText
            End Get
        End Property
        Public ReadOnly Property AudaconModelID As Integer
            Get
                Return iAudaconModelID
            End Get
        End Property
        Public ReadOnly Property AudaconManufacturerID As Integer
            Get
                Return iAudaconManufacturerID
            End Get
        End Property
        Public ReadOnly Property TecDocEngineID As Integer
            Get
                Return iTecDocEngineID
            End Get
        End Property
        Public ReadOnly Property TecDocModelID As Integer
            Get
                Return iTecDocModelID
            End Get
        End Property
        Public ReadOnly Property TecDocManufacturerID As Integer
            Get
                Return iTecDocManufacturerID
            End Get
        End Property
        Public ReadOnly Property TecDocVehicleTypeID As Integer
            Get
                Return iTecDocVehicleTypeID
            End Get
        End Property
        Public ReadOnly Property PowerKW As Integer
            Get
                Return iPowerKW
            End Get
        End Property
        Public ReadOnly Property PowerHP As Integer
            Get
                Return iPowerHP
            End Get
        End Property
        Public ReadOnly Property EngineCode As String
            Get
                Return iEngineCode
            End Get
        End Property
        Public ReadOnly Property MadeFrom As String
            Get
                Return iMadeFrom
            End Get
        End Property
        Public ReadOnly Property MadeTo As String
            Get
                Return iMadeTo
            End Get
        End Property
        ''' <summary>
        ''' Arguments are matched by position, and neighbouring parameters share types (six Integer
        ''' IDs, three texts, two Integers, three texts). Swapped arguments therefore compile
        ''' silently, so keep the order of the assignments below.
        ''' </summary>
        Public Sub New(ByVal AudaconModelID As Integer, ByVal AudaconManufacturerID As Integer, ByVal TecDocEngineID As Integer, ByVal TecDocModelID As Integer, ByVal TecDocManufacturerID As Integer, ByVal TecDocVehicleTypeID As Integer, ByVal VehicleManuText As String, ByVal VehicleModelText As String, ByVal VehicleEngineText As String, ByVal powerKW As Integer, ByVal powerHP As Integer, ByVal engineCode As String, ByVal madeFrom As String, ByVal madeTo As String)
            iAudaconModelID = AudaconModelID
            iAudaconManufacturerID = AudaconManufacturerID
            iTecDocEngineID = TecDocEngineID
            iTecDocModelID = TecDocModelID
            iTecDocManufacturerID = TecDocManufacturerID
            iTecDocVehicleTypeID = TecDocVehicleTypeID
            iVehicleManufacturerText = VehicleManuText
            iVehicleModelText = VehicleModelText
            iVehicleEngineText = VehicleEngineText
            iPowerKW = powerKW
            iPowerHP = powerHP
            iEngineCode = engineCode
            iMadeFrom = madeFrom
            iMadeTo = madeTo
        End Sub
    End Class

    ''' <summary>
    ''' Main-group list using the same Collection pattern, keyed by the group ID as plain text with
    ''' no prefix.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AdjustmentData_MainGroupList
        Implements IEnumerator, IEnumerable
        Private iList As Collection
        Private position As Integer = -1
        Public Sub New()
            iList = New Collection
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Public Sub Add(ByVal Item As AIS_AdjustmentData_MainGroupItem)
            ' The key is the bare ID text, so group 42 is stored under "42" and a later item with
            ' ID 42 is skipped. The list offers no lookup by ID, only by position.
            If iList.Contains(CStr(Item.MainGroupID)) = False Then
                iList.Add(Item, CStr(Item.MainGroupID))
            End If
        End Sub
        ''' <summary>
        ''' 1-based: Item(1) is the first group added, not group ID 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_AdjustmentData_MainGroupItem
            Get
                Return CType(iList.Item(Index), AIS_AdjustmentData_MainGroupItem)
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            ' Keeps counting past the end; call Reset before walking the list a second time by
            ' hand.
            Return (position < iList.Count)
        End Function
        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub
        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' With position 0 after the first MoveNext, this reads Item(1).
                Return iList.Item(position + 1)
            End Get
        End Property
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class
    ''' <summary>
    ''' Main group whose ID is stored as text and exposed as an Integer.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AdjustmentData_MainGroupItem
        Private iMainGroupID As String = ""
        Private iMainGroupDesc As String = ""
        Public Sub New(ByVal MainGroupID As Integer, ByVal MainGroupDesc As String)
            ' The ID is stored as text and parsed back by MainGroupID, so 42 becomes "42" and
            ' returns as 42; a negative ID such as -5 round-trips the same way.
            iMainGroupID = CStr(MainGroupID)
            iMainGroupDesc = MainGroupDesc
        End Sub
        Public ReadOnly Property MainGroupID() As Integer
            Get
                Return CType(iMainGroupID, Integer)
            End Get
        End Property
        Public ReadOnly Property MainGroupDesc() As String
            Get
                Return iMainGroupDesc
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Top level of the adjustment-data tree: groups hold parameters, and parameters hold values.
    ''' This list implements no enumerator, so callers loop by index from 1 to Count.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AdjustmentData_ParameterList

        Private iList As Collection

        Public Sub New()
            iList = New Collection
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        Public Sub Add(ByVal Item As AIS_AdjustmentData_ParameterGroup)
            ' The "KEY_" prefix turns the ID into a string key, so group 7 is stored under
            ' "KEY_7". A later group with the same ID is skipped without error.
            If iList.Contains("KEY_" & Item.GroupID) = False Then
                iList.Add(Item, "KEY_" & Item.GroupID)
            End If
        End Sub

        ''' <summary>
        ''' 1-based position, unrelated to GroupID.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_AdjustmentData_ParameterGroup
            Get
                Return CType(iList.Item(Index), AIS_AdjustmentData_ParameterGroup)
            End Get
        End Property

        ''' <summary>
        ''' Builds the same "KEY_" string that Add used. The bare Integer would be read by
        ''' Collection.Item as a 1-based position, not as a key. A missing ID throws rather than
        ''' returning Nothing.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal GroupID As Integer) As AIS_AdjustmentData_ParameterGroup
            Get
                Return CType(iList.Item("KEY_" & GroupID), AIS_AdjustmentData_ParameterGroup)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' One adjustment-data group: ID and name plus its parameters keyed by parameter ID. It has no
    ''' enumerator, so iterate with Item(1) to Item(Count).
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AdjustmentData_ParameterGroup
        Private iList As Collection
        Private iGroupName As String
        Private iGroupID As Integer

        Public Sub New(ByVal GroupID As Integer, ByVal GroupName As String)
            iGroupID = GroupID
            iGroupName = GroupName
            iList = New Collection
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        Public ReadOnly Property GroupName() As String
            Get
                Return iGroupName
            End Get
        End Property

        Public ReadOnly Property GroupID() As Integer
            Get
                Return iGroupID
            End Get
        End Property

        Public Sub Add(ByVal Item As AIS_AdjustmentData_ParameterItem)
            ' Keys are scoped to this group's own Collection, so one parameter ID may appear in
            ' different groups; within a group, the first item with an ID wins.
            If iList.Contains("KEY_" & Item.ParameterID) = False Then
                iList.Add(Item, "KEY_" & Item.ParameterID)
            End If
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_AdjustmentData_ParameterItem
            Get
                Return CType(iList.Item(Index), AIS_AdjustmentData_ParameterItem)
            End Get
        End Property

        ''' <summary>
        ''' Throws when no parameter with that ID has been added to this group.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal ParametrID As Integer) As AIS_AdjustmentData_ParameterItem
            Get
                Return CType(iList.Item("KEY_" & ParametrID), AIS_AdjustmentData_ParameterItem)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' A parameter with its list of values; ParameterID and ParameterName are fixed at
    ''' construction.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AdjustmentData_ParameterItem
        Private iParameterID As Integer = -1
        Private iParameterName As String = ""
        Private iList As Collection

        Public Sub New(ByVal ParametrID As Integer, ByVal ParametrName As String)
            iParameterID = ParametrID
            iParameterName = ParametrName
            iList = New Collection
        End Sub

        Public ReadOnly Property ParameterID() As Integer
            Get
                Return iParameterID
            End Get
        End Property
        Public ReadOnly Property ParameterName() As String
            Get
                Return iParameterName
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        ''' <summary>
        ''' Adds without a key, so values are never deduplicated and keep insertion order; there is
        ''' no lookup by sequence, only by position.
        ''' </summary>
        Public Sub Add(ByVal Item As AIS_AdjustmentData_ParameterValueItem)
            iList.Add(Item)
        End Sub

        ''' <summary>
        ''' 1-based: Item(1) is the first value added.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_AdjustmentData_ParameterValueItem
            Get
                Return CType(iList.Item(Index), AIS_AdjustmentData_ParameterValueItem)
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Leaf value of the adjustment tree. The sequence is held as text and nothing here sorts by
    ''' it; values stay in the order their parameter received them.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_AdjustmentData_ParameterValueItem
        Private iParameterSequence As String = ""
        Private iParameterValue As String = ""
        Private iParameterAdditionalText As String = ""
        Public Sub New(ByVal ParametrSequence As String, ByVal ParametrValue As String, ByVal ParameterAdditionalText As String)
            iParameterSequence = ParametrSequence
            iParameterValue = ParametrValue
            iParameterAdditionalText = ParameterAdditionalText
        End Sub
        Public ReadOnly Property ParameterSequence() As String
            Get
                Return iParameterSequence
            End Get
        End Property
        Public ReadOnly Property ParameterValue() As String
            Get
                Return iParameterValue
            End Get
        End Property
        Public ReadOnly Property ParameterAdditionalText() As String
            Get
                Return iParameterAdditionalText
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Top of the technical-manual tree (groups, then sub-groups, then manuals). Each level keys
    ''' children by "KEY_" plus the ID and offers positional access, lookup by ID and enumeration.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_TechnicalManual_List
        Implements IEnumerator, IEnumerable

        Private iList As Collection

        Public Sub New()
            iList = New Collection
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        Public Sub Add(ByVal Item As AIS_TechnicalManuals_ManualGroups)
            ' A group whose ID is already present is skipped, so re-adding a group with more
            ' sub-groups does not replace the first one.
            If iList.Contains("KEY_" & Item.ManualGroupID) = False Then
                iList.Add(Item, "KEY_" & Item.ManualGroupID)
            End If
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_TechnicalManuals_ManualGroups
            Get
                Return CType(iList.Item(Index), AIS_TechnicalManuals_ManualGroups)
            End Get
        End Property

        ''' <summary>
        ''' Uses the same "KEY_" form as Add; an unknown group ID throws.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal GroupID As Integer) As AIS_TechnicalManuals_ManualGroups
            Get
                Return CType(iList.Item("KEY_" & GroupID), AIS_TechnicalManuals_ManualGroups)
            End Get
        End Property

        ''' <summary>
        ''' Declared after the other members but used as in the lists above: -1 means before the
        ''' first MoveNext.
        ''' </summary>
        Private position As Integer = -1

        ''' <summary>
        ''' Increments without an upper bound; Reset is needed before walking again by hand.
        ''' </summary>
        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Position 0 maps to the Collection's first item.
                Return iList.Item(position + 1)
            End Get
        End Property

        ''' <summary>
        ''' For Each uses this Collection enumerator, not MoveNext and Current.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class

    ''' <summary>
    ''' A manual group holding sub-groups keyed by sub-group ID; it is itself enumerable over those
    ''' sub-groups.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_TechnicalManuals_ManualGroups
        Implements IEnumerator, IEnumerable

        Private iManualGroupID As Integer
        Private iManualGroupName As String
        Private iList As Collection

        Public Sub New(ByVal GroupID As Integer, ByVal GroupName As String)
            iManualGroupID = GroupID
            iManualGroupName = GroupName
            iList = New Collection
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        Public ReadOnly Property ManualGroupName() As String
            Get
                Return iManualGroupName
            End Get
        End Property

        Public ReadOnly Property ManualGroupID() As Integer
            Get
                Return iManualGroupID
            End Get
        End Property

        Public Sub Add(ByVal Item As AIS_TechnicalManuals_ManualSubGroups)
            ' Sub-group IDs only need to be unique within this group; a repeat within the group is
            ' ignored.
            If iList.Contains("KEY_" & Item.ManualSubGroupID) = False Then
                iList.Add(Item, "KEY_" & Item.ManualSubGroupID)
            End If
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_TechnicalManuals_ManualSubGroups
            Get
                Return CType(iList.Item(Index), AIS_TechnicalManuals_ManualSubGroups)
            End Get
        End Property

        ''' <summary>
        ''' Throws if this group holds no sub-group with that ID.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal SubGroupID As Integer) As AIS_TechnicalManuals_ManualSubGroups
            Get
                Return CType(iList.Item("KEY_" & SubGroupID), AIS_TechnicalManuals_ManualSubGroups)
            End Get
        End Property


        Private position As Integer = -1

        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Same 0-based to 1-based translation as in the other enumerable lists.
                Return iList.Item(position + 1)
            End Get
        End Property

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class

    ''' <summary>
    ''' A manual sub-group holding manual items keyed by manual ID.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_TechnicalManuals_ManualSubGroups
        Implements IEnumerator, IEnumerable

        Private iManualSubGroupID As Integer = -1
        Private iManualSubGroupName As String = ""
        Private iList As Collection
        Public Sub New(ByVal SubGroupID As Integer, ByVal SubGroupName As String)
            iManualSubGroupID = SubGroupID
            iManualSubGroupName = SubGroupName
            iList = New Collection
        End Sub

        Public ReadOnly Property ManualSubGroupID() As Integer
            Get
                Return iManualSubGroupID
            End Get
        End Property

        Public ReadOnly Property ManualSubGroupName() As String
            Get
                Return iManualSubGroupName
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Public Sub Add(ByVal Item As AIS_TechnicalManuals_ManualItem)
            ' Manual IDs only need to be unique within this sub-group; a repeat is ignored, so the
            ' first item's name and description are kept.
            If iList.Contains("KEY_" & Item.ManualID) = False Then
                iList.Add(Item, "KEY_" & Item.ManualID)
            End If
        End Sub
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_TechnicalManuals_ManualItem
            Get
                Return CType(iList.Item(Index), AIS_TechnicalManuals_ManualItem)
            End Get
        End Property
        ''' <summary>
        ''' Throws if this sub-group holds no manual with that ID.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal ManualID As Integer) As AIS_TechnicalManuals_ManualItem
            Get
                Return CType(iList.Item("KEY_" & ManualID), AIS_TechnicalManuals_ManualItem)
            End Get
        End Property


        Private position As Integer = -1

        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' The first MoveNext leaves position at 0, so this reads the first manual.
                Return iList.Item(position + 1)
            End Get
        End Property

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class
    ''' <summary>
    ''' Leaf of the manual tree: ID, name and description, fixed at construction.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_TechnicalManuals_ManualItem
        Private iManualID As Integer = -1
        Private iManualName As String = ""
        Private iManualDescription As String = ""

        Public Sub New(ByVal ManualID As Integer, ByVal ManualName As String, ByVal ManualDescription As String)
            iManualID = ManualID
            iManualName = ManualName
            iManualDescription = ManualDescription
        End Sub

        Public ReadOnly Property ManualID() As Integer
            Get
                Return iManualID
            End Get
        End Property

        Public ReadOnly Property ManualName() As String
            Get
                Return iManualName
            End Get
        End Property

        Public ReadOnly Property ManualDescription() As String
            Get
                Return iManualDescription
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Top of the wiring-diagram tree, built like the manual tree: groups hold sub-groups, and
    ''' sub-groups hold diagrams, each level keyed by "KEY_" plus its ID.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_WiringDiagram_List
        Implements IEnumerator, IEnumerable

        Private iList As Collection

        Public Sub New()
            iList = New Collection
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        Public Sub Add(ByVal Item As AIS_WiringDiagram_DiagramGroups)
            ' A later group with an ID already present is skipped without error.
            If iList.Contains("KEY_" & Item.WiringDiagramGroupID) = False Then
                iList.Add(Item, "KEY_" & Item.WiringDiagramGroupID)
            End If
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_WiringDiagram_DiagramGroups
            Get
                Return CType(iList.Item(Index), AIS_WiringDiagram_DiagramGroups)
            End Get
        End Property

        ''' <summary>
        ''' An unknown group ID throws rather than returning Nothing.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal GroupID As Integer) As AIS_WiringDiagram_DiagramGroups
            Get
                Return CType(iList.Item("KEY_" & GroupID), AIS_WiringDiagram_DiagramGroups)
            End Get
        End Property

        Private position As Integer = -1

        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Reads Item(1) when position is 0; throws if read before the first MoveNext.
                Return iList.Item(position + 1)
            End Get
        End Property

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class

    ''' <summary>
    ''' A diagram group holding sub-groups keyed by sub-group ID.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_WiringDiagram_DiagramGroups
        Implements IEnumerator, IEnumerable

        Private iWiringDiagramGroupID As Integer
        Private iWiringDiagramGroupName As String
        Private iList As Collection

        Public Sub New(ByVal WiringDiagramGroupID As Integer, ByVal WiringDiagramGroupName As String)
            iWiringDiagramGroupID = WiringDiagramGroupID
            iWiringDiagramGroupName = WiringDiagramGroupName
            iList = New Collection
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        Public ReadOnly Property WiringDiagramGroupName() As String
            Get
                Return iWiringDiagramGroupName
            End Get
        End Property

        Public ReadOnly Property WiringDiagramGroupID() As Integer
            Get
                Return iWiringDiagramGroupID
            End Get
        End Property

        Public Sub Add(ByVal Item As AIS_WiringDiagram_DiagramSubGroups)
            ' Sub-group IDs are unique only within this group.
            If iList.Contains("KEY_" & Item.WiringDiagramSubGroupID) = False Then
                iList.Add(Item, "KEY_" & Item.WiringDiagramSubGroupID)
            End If
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_WiringDiagram_DiagramSubGroups
            Get
                Return CType(iList.Item(Index), AIS_WiringDiagram_DiagramSubGroups)
            End Get
        End Property

        ''' <summary>
        ''' Throws if no sub-group with that ID was added here.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal SubGroupID As Integer) As AIS_WiringDiagram_DiagramSubGroups
            Get
                Return CType(iList.Item("KEY_" & SubGroupID), AIS_WiringDiagram_DiagramSubGroups)
            End Get
        End Property

        Private position As Integer = -1

        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                Return iList.Item(position + 1)
            End Get
        End Property

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class

    ''' <summary>
    ''' A diagram sub-group holding diagram items keyed by diagram ID.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_WiringDiagram_DiagramSubGroups
        Implements IEnumerable, IEnumerator

        Private iWiringDiagramSubGroupID As Integer = -1
        Private iWiringDiagramSubGroupName As String = ""
        Private iList As Collection
        Public Sub New(ByVal WiringDiagramSubGroupID As Integer, ByVal WiringDiagramSubGroupName As String)
            iWiringDiagramSubGroupID = WiringDiagramSubGroupID
            iWiringDiagramSubGroupName = WiringDiagramSubGroupName
            iList = New Collection
        End Sub

        Public ReadOnly Property WiringDiagramSubGroupID() As Integer
            Get
                Return iWiringDiagramSubGroupID
            End Get
        End Property

        Public ReadOnly Property WiringDiagramSubGroupName() As String
            Get
                Return iWiringDiagramSubGroupName
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Public Sub Add(ByVal Item As AIS_WiringDiagram_DiagramItem)
            ' Diagram IDs only need to be unique within this sub-group; the first item with an ID
            ' wins.
            If iList.Contains("KEY_" & Item.WiringDiagramID) = False Then
                iList.Add(Item, "KEY_" & Item.WiringDiagramID)
            End If
        End Sub
        Default Public ReadOnly Property Item(ByVal Index As Integer) As AIS_WiringDiagram_DiagramItem
            Get
                Return CType(iList.Item(Index), AIS_WiringDiagram_DiagramItem)
            End Get
        End Property
        ''' <summary>
        ''' Despite the parameter name, this looks up a diagram by its WiringDiagramID; an unknown
        ''' ID throws.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal ManualID As Integer) As AIS_WiringDiagram_DiagramItem
            Get
                Return CType(iList.Item("KEY_" & ManualID), AIS_WiringDiagram_DiagramItem)
            End Get
        End Property


        Private position As Integer = -1

        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position += 1
            Return (position < iList.Count)
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Position 0 maps to the first diagram in the Collection.
                Return iList.Item(position + 1)
            End Get
        End Property

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class
    ''' <summary>
    ''' Leaf of the wiring-diagram tree: ID, name and description, fixed at construction.
    ''' </summary>
    <Serializable()> _
    Public Class AIS_WiringDiagram_DiagramItem
        Private iWiringDiagramID As Integer = -1
        Private iWiringDiagramName As String = ""
        Private iWiringDiagramDescription As String = ""

        Public Sub New(ByVal WirinDiagramID As Integer, ByVal WiringDiagramName As String, ByVal WiringDiagramlDescription As String)
            iWiringDiagramID = WirinDiagramID
            iWiringDiagramName = WiringDiagramName
            iWiringDiagramDescription = WiringDiagramlDescription
        End Sub

        Public ReadOnly Property WiringDiagramID() As Integer
            Get
                Return iWiringDiagramID
            End Get
        End Property

        Public ReadOnly Property WiringDiagramName() As String
            Get
                Return iWiringDiagramName
            End Get
        End Property

        Public ReadOnly Property WiringDiagramDescription() As String
            Get
                Return iWiringDiagramDescription
            End Get
        End Property

    End Class

End Namespace
