' Holds serializable models for a search history and for lists of SPZ entries. SearchHistoryItem
' records one search with its car IDs, part numbers and time, and folds them into an
' underscore-separated HistoryKey. SearchHistoryItemDescriptor stores such a key with a label,
' turns the pair into one string and back, and reads IDs out of the key by their position. The SPZ
' list classes collect EnhancedInfo_SPZ_ListItem objects, each carrying a SearchHistoryItem, and
' filter them by text with spaces and hyphens ignored. The order and exclusion classes only hold
' values.
Namespace RALMETEC
''' <summary>
''' One search record. -1 and empty strings mark fields that were not supplied. Every constructor
''' with arguments sets Valid True, so an item built with the parameterless constructor reports
''' Valid False and serves as a placeholder.
''' </summary>
<Serializable()> _
Public Class SearchHistoryItem
    Private iID As Integer = -1
    Private iIDSPZ As Integer = -1
    Private iType As SearchHistoryType = SearchHistoryType._NA
    Private iCarTypeID As Integer = -1
    Private iCarManuID As Integer = -1
    Private iCarManuName As String = String.Empty
    Private iCarModelID As Integer = -1
    Private iCarModelName As String = String.Empty
    Private iCarEngineID As Integer = -1
    Private iCarEngineName As String = String.Empty
    Private iShortcut As Integer = -1
    Private iFiltered As Boolean = False
    Private iNodeID As Integer = -1
    Private iNodePath As String = String.Empty
    Private iNodeName As String = String.Empty
    Private iTecDocNumber As String = String.Empty
    Private iSystemNumber As String = String.Empty
    Private iDescription As String = String.Empty
    ''' <summary>
    ''' Nothing for a Date gives Date.MinValue, so an item without a supplied date formats as the
    ''' first day of year 1 in FormattedDatum.
    ''' </summary>
    Private iDatum As Date = Nothing
    Private iValid As Boolean = False

    ''' <summary>
    ''' Leaves every field at its default, including Valid False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Bitte beachten: Für die Description wird ein eigenes Format benötigt.
    ''' </summary>
    ''' <remarks>Bitte beachten: Für die Description wird ein eigenes Format benötigt.</remarks>
    Public Sub New(ByVal Type As SearchHistoryType _
                            , ByVal CarTypeID As Integer _
                            , ByVal CarManuID As Integer _
                            , ByVal CarManuName As String _
                            , ByVal CarModelID As Integer _
                            , ByVal CarModelName As String _
                            , ByVal CarEngineID As Integer _
                            , ByVal CarEngineName As String _
                            , ByVal shortcut As Integer _
                            , ByVal NodeID As Integer _
                            , ByVal NodeName As String _
                            , ByVal NodePath As String _
                            , ByVal TecDocNumber As String _
                            , ByVal SystemNumber As String _
                            , ByVal Datum As Date)

        ' Sets everything except ID, Description and IDSPZ, which keep -1, empty and -1. With the
        ' empty description, a TecDoc_Application item whose manufacturer name is empty shows an
        ' empty Description.
        iType = Type
        iCarTypeID = CarTypeID
        iCarManuID = CarManuID
        iCarManuName = CarManuName
        iCarModelID = CarModelID
        iCarModelName = CarModelName
        iCarEngineID = CarEngineID
        iCarEngineName = CarEngineName
        iShortcut = shortcut
        iNodeID = NodeID
        iNodeName = NodeName
        iNodePath = NodePath
        iTecDocNumber = TecDocNumber
        iSystemNumber = SystemNumber
        iDatum = Datum
        iValid = True
    End Sub
    Public Sub New(ByVal ID As Integer _
                            , ByVal Description As String _
                            , ByVal Type As SearchHistoryType _
                            , ByVal CarTypeID As Integer _
                            , ByVal CarManuID As Integer _
                            , ByVal CarManuName As String _
                            , ByVal CarModelID As Integer _
                            , ByVal CarModelName As String _
                            , ByVal CarEngineID As Integer _
                            , ByVal CarEngineName As String _
                            , ByVal shortcut As Integer _
                            , ByVal NodeID As Integer _
                            , ByVal NodeName As String _
                            , ByVal NodePath As String _
                            , ByVal TecDocNumber As String _
                            , ByVal SystemNumber As String _
                            , ByVal Datum As Date)

        ' Same as the overload above, but also stores the ID and the description text that
        ' Description falls back to when no manufacturer name is present.
        iID = ID
        iDescription = Description
        iType = Type
        iCarTypeID = CarTypeID
        iCarManuID = CarManuID
        iCarManuName = CarManuName
        iCarModelID = CarModelID
        iCarModelName = CarModelName
        iCarEngineID = CarEngineID
        iCarEngineName = CarEngineName
        iShortcut = shortcut
        iNodeID = NodeID
        iNodeName = NodeName
        iNodePath = NodePath
        iTecDocNumber = TecDocNumber
        iSystemNumber = SystemNumber
        iDatum = Datum
        iValid = True
    End Sub
    ''' <summary>
    ''' Does not contain: carmanuname, carmodelname, node*
    ''' Use Manu and Model ID's for searching work items from TecDoc
    ''' </summary>
    Public Sub New(ByVal ID As Integer _
                           , ByVal Description As String _
                           , ByVal Type As SearchHistoryType _
                           , ByVal CarTypeID As Integer _
                           , ByVal CarManuID As Integer _
                           , ByVal CarModelID As Integer _
                           , ByVal CarEngineID As Integer _
                           , ByVal TecDocNumber As String _
                           , ByVal SystemNumber As String _
                           , ByVal Datum As Date)

        ' The manufacturer, model and engine names and all node fields stay empty, so for
        ' TecDoc_Application the Description property shows the description passed here. IDSPZ
        ' stays -1.
        iID = ID
        iDescription = Description
        iType = Type
        iCarTypeID = CarTypeID
        iCarManuID = CarManuID
        iCarModelID = CarModelID
        iCarEngineID = CarEngineID
        iTecDocNumber = TecDocNumber
        iSystemNumber = SystemNumber
        iDatum = Datum
        iValid = True
    End Sub
    Public Sub New(ByVal Description As String _
                           , ByVal Type As SearchHistoryType _
                           , ByVal CarTypeID As Integer _
                           , ByVal CarManuID As Integer _
                           , ByVal CarModelID As Integer _
                           , ByVal CarEngineID As Integer _
                           , ByVal TecDocNumber As String _
                           , ByVal SystemNumber As String _
                           , ByVal IDSPZ As Integer)

        ' ID has no parameter here, so this line reads the item's own property and ID stays -1.
        ' The entry is stamped with the current time.
        iID = ID
        iDescription = Description
        iType = Type
        iCarTypeID = CarTypeID
        iCarManuID = CarManuID
        iCarModelID = CarModelID
        iCarEngineID = CarEngineID
        iTecDocNumber = TecDocNumber
        iSystemNumber = SystemNumber
        iDatum = Now
        ' IDSPZ is the last segment of HistoryKey, so two items that differ only in IDSPZ get
        ' different keys.
        iIDSPZ = IDSPZ
        iValid = True
    End Sub
    ''' <summary>
    ''' Neuer Konstruktor. Auslesen aus Tabelle Table_HIstory. Übernimmt alle Daten.
    ''' </summary>
    Public Sub New(ByVal ID As Integer _
                           , ByVal Description As String _
                           , ByVal Type As SearchHistoryType _
                           , ByVal CarManuID As Integer _
                           , ByVal CarModelID As Integer _
                           , ByVal CarEngineID As Integer _
                           , ByVal TecDocNumber As String _
                           , ByVal SystemNumber As String _
                           , ByVal Datum As Date)

        iID = ID
        iDescription = Description
        iType = Type
        ' This overload has no CarTypeID parameter, so the assignment reads the item's own
        ' CarTypeID property and the value stays -1. IDSPZ also stays -1.
        iCarTypeID = CarTypeID
        iCarManuID = CarManuID
        iCarModelID = CarModelID
        iCarEngineID = CarEngineID
        iTecDocNumber = TecDocNumber
        iSystemNumber = SystemNumber
        iDatum = Datum
        iValid = True
    End Sub
    ''' <summary>
    ''' Neuer Konstruktor. Wird verwendet bei der Suche über Abschnitte, die zurückkommen ohne Manu/Model/Engine, 
    ''' damit Filter in NAV eingebaut werden kann (z.B. Carbody).
    ''' </summary>
    Public Sub New(ByVal Type As SearchHistoryType _
                           , ByVal CarTypeID As Integer _
                           , ByVal CarManuID As Integer _
                           , ByVal CarModelID As Integer _
                           , ByVal Description As String)

        ' Engine, both numbers and IDSPZ are fixed to not-included values. Two such items with the
        ' same type and IDs therefore share one HistoryKey, whatever their Description.
        iID = -1
        iDescription = Description
        iType = Type
        iCarTypeID = CarTypeID
        iCarManuID = CarManuID
        iCarModelID = CarModelID
        iCarEngineID = -1 ' Not Included
        iTecDocNumber = "" 'Not Included
        iSystemNumber = "" 'Not Included
        iDatum = Now
        iIDSPZ = -1
        iValid = True
    End Sub

    Public ReadOnly Property Valid() As Boolean
        Get
            Return iValid
        End Get
    End Property
    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property
    ''' <summary>
    ''' Builds a nine-part key from type, car type, manufacturer, model, engine, system number and
    ''' TecDoc number (spaces removed), and IDSPZ. Names, description and date are left out, so
    ''' repeated searches for the same thing share a key. Example: car type 1, manufacturer 16,
    ''' model 4010, engine -1, system number "AB 12", empty TecDoc number and IDSPZ -1 give
    ''' "HKEY_&lt;type&gt;_1_16_4010_-1_AB12__-1". SearchHistoryItemDescriptor reads IDs back by
    ''' these positions, so an underscore inside either number shifts the later parts.
    ''' </summary>
    Public ReadOnly Property HistoryKey() As String
        Get
            Return "HKEY_" & iType & "_" & iCarTypeID & "_" & iCarManuID & "_" & iCarModelID & "_" & iCarEngineID & "_" & Replace(iSystemNumber, " ", "") & "_" & Replace(iTecDocNumber, " ", "") & "_" & iIDSPZ
        End Get
    End Property
    Public ReadOnly Property Description() As String
        Get
            ' Picks the display text by search type: names for ACI and TecDoc_Application, the
            ' TecDoc number for TecDoc_Number, the system number for the other listed types, and
            ' "?" for any type not listed, including _NA.
            Select Case Type
                Case SearchHistoryType.ACI
                    ' Uses names only, so an item built by an overload without names shows just "
                    ' - ".
                    Return iCarManuName & " - " & iCarModelName
                Case SearchHistoryType.AllstarOE, SearchHistoryType.AllstarCode
                    Return SystemNumber
                Case SearchHistoryType.CarBody
                    Return SystemNumber
                Case SearchHistoryType.System_Number
                    Return SystemNumber
                Case SearchHistoryType.TecDoc_Application
                    ' The manufacturer name is empty after the overloads that take no names and
                    ' after ResetManufacturer; the stored description is then shown instead of
                    ' e.g. "M - X (E)".
                    If iCarManuName.Length = 0 Then
                        Return iDescription
                    Else
                        Return iCarManuName & " - " & iCarModelName & " (" & iCarEngineName & ")"
                    End If
                Case SearchHistoryType.TecDoc_Number
                    Return TecDocNumber
                Case SearchHistoryType.TecDoc_Number_OR_System_Number
                    Return SystemNumber
                Case SearchHistoryType.Universal
                    Return SystemNumber
                Case SearchHistoryType.Fulltext
                    Return SystemNumber
                Case Else
                    Return "?"
            End Select
        End Get
    End Property
    Public ReadOnly Property Type() As SearchHistoryType
        Get
            Return iType
        End Get
    End Property
    Public Property CarTypeID() As Integer
        Get
            Return iCarTypeID
        End Get
        Set(ByVal value As Integer)
            iCarTypeID = value
        End Set
    End Property
    Public Property CarManuID() As Integer
        Get
            Return iCarManuID
        End Get
        Set(ByVal value As Integer)
            iCarManuID = value
        End Set
    End Property
    Public Property CarManuName() As String
        Get
            Return iCarManuName
        End Get
        Set(ByVal value As String)
            iCarManuName = value
        End Set
    End Property
    Public Property CarModelID() As Integer
        Get
            Return iCarModelID
        End Get
        Set(ByVal value As Integer)
            iCarModelID = value
        End Set
    End Property
    Public Property CarModelName() As String
        Get
            Return iCarModelName
        End Get
        Set(ByVal value As String)
            iCarModelName = value
        End Set
    End Property
    Public Property CarEngineID() As Integer
        Get
            Return iCarEngineID
        End Get
        Set(ByVal value As Integer)
            iCarEngineID = value
        End Set
    End Property
    Public Property CarEngineName() As String
        Get
            Return iCarEngineName
        End Get
        Set(ByVal value As String)
            iCarEngineName = value
        End Set
    End Property
    Public Property Shortcut() As Integer
        Get
            Return iShortcut
        End Get
        Set(ByVal value As Integer)
            iShortcut = value
        End Set
    End Property
    Public Property NodeID() As Integer
        Get
            Return iNodeID
        End Get
        Set(ByVal value As Integer)
            iNodeID = value
        End Set
    End Property
    Public Property NodePath() As String
        Get
            Return iNodePath
        End Get
        Set(ByVal value As String)
            iNodePath = value
        End Set
    End Property
    Public Property NodeName() As String
        Get
            Return iNodeName
        End Get
        Set(ByVal value As String)
            iNodeName = value
        End Set
    End Property
    Public ReadOnly Property TecDocNumber() As String
        Get
            Return iTecDocNumber
        End Get
    End Property
    Public ReadOnly Property SystemNumber() As String
        Get
            Return iSystemNumber
        End Get
    End Property
    Public ReadOnly Property IDSpz() As Integer
        Get
            Return iIDSPZ
        End Get
    End Property
    Public Property Datum() As Date
        Get
            Return iDatum
        End Get
        Set(ByVal value As Date)
            iDatum = value
        End Set
    End Property
    ''' <summary>
    ''' Shows only the time for today and for the day before within the same month, otherwise the
    ''' full date. The check compares Day minus one inside the same month and year. With Now on the
    ''' 15th, a Datum on the 14th at 22:10 gives "22:10". With Now on the 1st, the last day of the
    ''' previous month is shown as dd.MM.yyyy.
    ''' </summary>
    Public ReadOnly Property FormattedDatum() As String
        Get
            If iDatum.Day = Now.Day And iDatum.Month = Now.Month And iDatum.Year = Now.Year Then
                Return Format(iDatum, "HH:mm")
            ElseIf iDatum.Day = Now.Day - 1 And iDatum.Month = Now.Month And iDatum.Year = Now.Year Then
                Return Format(iDatum, "HH:mm")
            Else
                Return Format(iDatum, "dd.MM.yyyy")
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same rules as FormattedDatum, but older dates get a two-digit year.
    ''' </summary>
    Public ReadOnly Property FormattedDatumShort() As String
        Get
            If iDatum.Day = Now.Day And iDatum.Month = Now.Month And iDatum.Year = Now.Year Then
                Return Format(iDatum, "HH:mm")
            ElseIf iDatum.Day = Now.Day - 1 And iDatum.Month = Now.Month And iDatum.Year = Now.Year Then
                Return Format(iDatum, "HH:mm")
            Else
                Return Format(iDatum, "dd.MM.yy")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Clears only the engine. Manufacturer and model stay, so HistoryKey and the
    ''' TecDoc_Application Description change just in the engine part.
    ''' </summary>
    Public Sub ResetEngine()
        iCarEngineID = -1
        iCarEngineName = String.Empty
    End Sub
    ''' <summary>
    ''' Clearing cascades downward: the model goes together with the engine, so no engine ID remains
    ''' without its model.
    ''' </summary>
    Public Sub ResetModel()
        iCarEngineID = -1
        iCarEngineName = String.Empty
        iCarModelID = -1
        iCarModelName = String.Empty
    End Sub
    ''' <summary>
    ''' Clears all three levels. For TecDoc_Application the Description then falls back to the
    ''' stored description.
    ''' </summary>
    Public Sub ResetManufacturer()
        iCarEngineID = -1
        iCarEngineName = String.Empty
        iCarModelID = -1
        iCarModelName = String.Empty
        iCarManuID = -1
        iCarManuName = String.Empty
    End Sub
End Class

''' <summary>
''' Pairs a HistoryKey with a display label. "NOGROUP_KEY" is the default key and marks a descriptor
''' without a group; see IsNoGroup.
''' </summary>
<Serializable()> _
Public Class SearchHistoryItemDescriptor
    Private iHistoryKey As String = "NOGROUP_KEY"
    Private iHistoryDesc As String = "NOGROUP_KEY_DESC"

    Public Sub New(ByVal HistoryKey As String, ByVal HistoryDesc As String)
        ' Empty arguments keep the defaults, so New("", "") gives a no-group descriptor. A Nothing
        ' argument throws on Length.
        If HistoryKey.Length > 0 Then iHistoryKey = HistoryKey
        If HistoryDesc.Length > 0 Then iHistoryDesc = HistoryDesc
    End Sub
    Public Sub New(ByVal SerializedItem As String)
        ' Parses the form written by SerializedItem. If the separator is missing or appears more
        ' than once, the split does not give exactly two parts and both defaults remain. Example:
        ' "KEY_#H#I#_ Label" gives key "KEY" and label "Label".
        Dim sSplitted As Array = Split(SerializedItem, "_#H#I#_")
        If sSplitted.Length = 2 Then
            'New Serialized
            iHistoryKey = Trim(sSplitted(0) & "")
            iHistoryDesc = Trim(sSplitted(1) & "")
        End If
    End Sub

    Public Property HistoryKey() As String
        Get
            Return iHistoryKey
        End Get
        Set(ByVal Value As String)
            iHistoryKey = Value
        End Set
    End Property
    Public Property HistoryDesc() As String
        Get
            Return iHistoryDesc
        End Get
        Set(ByVal Value As String)
            iHistoryDesc = Value
        End Set
    End Property
    Public ReadOnly Property SerializedItem() As String
        Get
            ' Round-trips with the string constructor as long as neither part contains the
            ' separator.
            Return iHistoryKey & "_#H#I#_" & iHistoryDesc
        End Get
    End Property
    Public ReadOnly Property IsNoGroup() As Boolean
        Get
            ' Only the exact default key counts. An empty key set through HistoryKey is not
            ' treated as no-group.
            If iHistoryKey = "NOGROUP_KEY" Then Return True

            Return False
        End Get
    End Property
    ''' <summary>
    ''' Reads part 2 of a key laid out as SearchHistoryItem.HistoryKey builds it. Val gives 0 for a
    ''' non-numeric part, and a key with five or fewer parts gives -1.
    ''' </summary>
    Public ReadOnly Property CarTypeID() As Integer
        Get
            Dim sSplitted As Array = Split(iHistoryKey, "_")
            If sSplitted.Length > 4 Then
                Return Val(sSplitted(2))
            End If

            Return -1
        End Get
    End Property
    ''' <summary>
    ''' Reads part 3 and needs at least four parts. With the example key from HistoryKey this
    ''' returns 16.
    ''' </summary>
    Public ReadOnly Property CarManuID() As Integer
        Get
            Dim sSplitted As Array = Split(iHistoryKey, "_")
            If sSplitted.Length > 3 Then
                Return Val(sSplitted(3))
            End If

            Return -1
        End Get
    End Property
    ''' <summary>
    ''' Reads part 4 and needs at least five parts. With the example key this returns 4010.
    ''' </summary>
    Public ReadOnly Property CarModelID() As Integer
        Get
            Dim sSplitted As Array = Split(iHistoryKey, "_")
            If sSplitted.Length > 4 Then
                Return Val(sSplitted(4))
            End If

            Return -1
        End Get
    End Property
    ''' <summary>
    ''' Reads part 5 and needs at least six parts. The engine ID -1 in the key also reads back as
    ''' -1, matching the not-found result.
    ''' </summary>
    Public ReadOnly Property CarEngineID() As Integer
        Get
            Dim sSplitted As Array = Split(iHistoryKey, "_")
            If sSplitted.Length > 5 Then
                Return Val(sSplitted(5))
            End If

            Return -1
        End Get
    End Property
    Public Property SPZId() As Integer
        Get
            ' Reads part 8, the IDSPZ segment. The length check lets keys of five to eight parts
            ' through; for those the index is out of range and the Catch returns -1, as for
            ' shorter keys.
            Try
                Dim sSplitted As Array = Split(iHistoryKey, "_")
                If sSplitted.Length > 4 Then
                    Return Val(sSplitted(8))
                End If

                Return -1
            Catch
                Return -1
            End Try
        End Get
        Set(ByVal value As Integer)
            ' For a key with more than eight parts, rebuilds it from parts 0 to 7, each followed
            ' by "_", then puts the value in part 8 and drops anything after it. Example:
            ' "HKEY_T_1_16_4010_-1_AB12__-1" with value 7 becomes "HKEY_T_1_16_4010_-1_AB12__7". A
            ' shorter key gets the value appended directly, with no separator.
            Dim sSplitted As Array = Split(iHistoryKey, "_")
            If sSplitted.Length > 8 Then
                ' The key is emptied through the property so the loop can append the kept parts to
                ' it.
                HistoryKey = ""
                Dim i As Integer
                For i = 0 To sSplitted.Length - 1
                    If i <> 8 Then
                        HistoryKey &= sSplitted(i) & "_"
                    Else
                        HistoryKey &= value
                        Exit For
                    End If
                Next
            Else
                HistoryKey &= value
            End If
        End Set
    End Property

End Class

''' <summary>
''' Holds an order ID with its decimal total. Nothing here checks or computes the total.
''' </summary>
<Serializable()> Public Class GAOrderHeader
    Private _id As String
    Private _total As Decimal

    Public Property ID() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property
    Public Property Total() As Decimal
        Get
            Return _total
        End Get
        Set(ByVal value As Decimal)
            _total = value
        End Set
    End Property

    Public Sub New(ByVal id As String, ByVal total As Decimal)
        _id = id
        _total = total
    End Sub

End Class

''' <summary>
''' One order line, linked to a header only through OrderID. No line total is derived from UnitPrice
''' and Quantity here.
''' </summary>
<Serializable()> Public Class GAOrderItem
    Private _orderId As String
    Private _sku As String
    Private _name As String
    Private _unitPrice As Decimal
    Private _quantity As Decimal

    Public Property OrderID() As String
        Get
            Return _orderId
        End Get
        Set(ByVal value As String)
            _orderId = value
        End Set
    End Property
    Public Property SKU() As String
        Get
            Return _sku
        End Get
        Set(ByVal value As String)
            _sku = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property
    Public Property UnitPrice() As Decimal
        Get
            Return _unitPrice
        End Get
        Set(ByVal value As Decimal)
            _unitPrice = value
        End Set
    End Property
    Public Property Quantity() As Decimal
        Get
            Return _quantity
        End Get
        Set(ByVal value As Decimal)
            _quantity = value
        End Set
    End Property

    Public Sub New(ByVal orderId As String, ByVal sku As String, ByVal name As String, ByVal unitPrice As Decimal, ByVal quantity As Decimal)
        _orderId = orderId
        _sku = sku
        _name = name
        _unitPrice = unitPrice
        _quantity = quantity
    End Sub

End Class

''' <summary>
''' Three public integer fields. The parameterless constructor leaves all of them at 0.
''' </summary>
<Serializable()> _
Public Class CarBodyExcludeItem
    Public ID1 As Integer
    Public ID2 As Integer
    Public ID3 As Integer

    Public Sub New()

    End Sub

    Public Sub New(ByVal id1 As Integer, ByVal id2 As Integer, ByVal id3 As Integer)
        Me.ID1 = id1
        Me.ID2 = id2
        Me.ID3 = id3
    End Sub
End Class

''' <summary>
''' Wraps a VB Collection keyed by the item ID as text. Positions are 1-based, as in Collection.
''' </summary>
<Serializable()> Public Class EnhancedInfo_SPZ_List
    Private iList As Collection

    Public Sub New()
        iList = New Collection
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property
    Public Sub Add(ByVal Item As EnhancedInfo_SPZ_ListItem)
        ' Duplicate IDs are ignored, so the first item with a given ID stays. Items built without
        ' an ID all have -1, so only the first of those is kept.
        If Not iList.Contains(CStr(Item.ID)) Then
            iList.Add(Item, CStr(Item.ID))
        End If
    End Sub
    Default Public ReadOnly Property Item(ByVal Index As Integer) As EnhancedInfo_SPZ_ListItem
        Get
            ' Index runs from 1 to Count. 0 or a value beyond Count raises the Collection's error.
            Return iList(Index)
        End Get
    End Property
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As EnhancedInfo_SPZ_ListItem
        Get
            ' A missing ID returns a new item with Valid False rather than Nothing, so callers
            ' test Valid.
            If iList.Contains(CStr(ID)) Then
                Return iList(CStr(ID))
            End If

            Return New EnhancedInfo_SPZ_ListItem()
        End Get
    End Property
    Public ReadOnly Property FilteredList(ByVal SPZ As String) As EnhancedInfo_SPZ_List
        Get
            Dim i As Integer
            Dim oFiltered As New EnhancedInfo_SPZ_List
            ' Keeps items whose SPZ, Description or VIN contains the search text,
            ' case-insensitively, with spaces and hyphens stripped from both sides; "ab-12"
            ' matches SPZ "AB 123". InStr returns 0 for no match and a position otherwise, so the
            ' Or of the three results is non-zero when any field matches. An empty search text
            ' makes InStr return 1, so every item passes.
            For i = 1 To Count
                If InStr(Item(i).SPZ.Replace(" ", "").Replace("-", ""), SPZ.Replace(" ", "").Replace("-", ""), CompareMethod.Text) _
                    Or InStr(Item(i).Description.Replace(" ", "").Replace("-", ""), SPZ.Replace(" ", "").Replace("-", ""), CompareMethod.Text) _
                    Or InStr(Item(i).VIN.Replace(" ", "").Replace("-", ""), SPZ.Replace(" ", "").Replace("-", ""), CompareMethod.Text) _
                Then
                    oFiltered.Add(Item(i))
                End If
            Next
            Return oFiltered
        End Get
    End Property

End Class

''' <summary>
''' A list sorted by integer key, with the filter exposed as the default property. list("ab12")
''' returns a new filtered SpzList and leaves this one unchanged.
''' </summary>
<Serializable()> Public Class SpzList
    Inherits SortedList(Of Integer, EnhancedInfo_SPZ_ListItem)

    Default Public ReadOnly Property Filter(ByVal spz As String) As SpzList
        Get
            ' Strips the search text once, before the loop. The matching rule is the same as in
            ' FilteredList, so empty text matches every entry.
            Dim txt As String = spz.Replace(" ", "").Replace("-", "")
            Dim FilterdList As New SpzList
            For Each Entry As KeyValuePair(Of Integer, EnhancedInfo_SPZ_ListItem) In Me
                Dim Item As EnhancedInfo_SPZ_ListItem = Entry.Value
                If InStr(Item.SPZ.Replace(" ", "").Replace("-", ""), txt, CompareMethod.Text) _
                    Or InStr(Item.Description.Replace(" ", "").Replace("-", ""), txt, CompareMethod.Text) _
                    Or InStr(Item.VIN.Replace(" ", "").Replace("-", ""), txt, CompareMethod.Text) Then
                    ' The result is keyed by the source key, so every match is kept even when
                    ' two items share the same item ID.
                    FilterdList.Add(Entry.Key, Item)
                End If
            Next

            Return FilterdList
        End Get
    End Property
End Class

''' <summary>
''' Constructors that take data set Valid True. The parameterless one gives the placeholder returned
''' by ItemByID. The overload without an ID stores -1, which collides in the ID-keyed Add.
''' </summary>
<Serializable()> Public Class EnhancedInfo_SPZ_ListItem
    Private iID As Integer = -1

    Private iSPZ As String = ""
    Private iVIN As String = ""
    Private iDescription As String = ""
    ''' <summary>
    ''' Starts as a placeholder SearchHistoryItem with Valid False. The data constructors replace it
    ''' with the object passed in, which may be Nothing.
    ''' </summary>
    Private iHistoryItem As New SearchHistoryItem
    Private iValid As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal SPZ As String, ByVal VIN As String, ByVal Description As String, ByVal HistoryItem As SearchHistoryItem)
        iID = ID
        iSPZ = SPZ
        iVIN = VIN
        iDescription = Description
        iHistoryItem = HistoryItem

        iValid = True
    End Sub
    Public Sub New(ByVal SPZ As String, ByVal VIN As String, ByVal Description As String, ByVal HistoryItem As SearchHistoryItem)
        iID = -1
        iSPZ = SPZ
        iVIN = VIN
        iDescription = Description
        iHistoryItem = HistoryItem

        iValid = True
    End Sub
    Public Sub New()
        iValid = False
    End Sub

    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property
    Public Property SPZ() As String
        Get
            Return iSPZ
        End Get
        Set(ByVal value As String)
            iSPZ = value
        End Set
    End Property
    Public Property VIN() As String
        Get
            Return iVIN
        End Get
        Set(ByVal value As String)
            iVIN = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return iDescription
        End Get
        Set(ByVal value As String)
            iDescription = value
        End Set
    End Property
    Public ReadOnly Property HistoryItem() As SearchHistoryItem
        Get
            Return iHistoryItem
        End Get
    End Property

    Public ReadOnly Property Valid() As Boolean
        Get
            Return iValid
        End Get
    End Property
End Class

''' <summary>
''' A plain generic list, so it accepts duplicates, unlike the ID-keyed
''' EnhancedInfo_SPZ_HistoryList.
''' </summary>
<Serializable()> Public Class SpzHistoryList
    Inherits List(Of EnhancedInfo_SPZ_HistoryListItem)
End Class

''' <summary>
''' Uses the same keyed-Collection pattern as EnhancedInfo_SPZ_List, with keys "KEY_" plus the
''' item's ID.
''' </summary>
<Serializable()> Public Class EnhancedInfo_SPZ_HistoryList
    Private iList As Collection

    Public Sub New()
        iList = New Collection
    End Sub

    ''' <summary>
    ''' Declared without a type, so Count returns Object and callers rely on late-bound conversion.
    ''' </summary>
    Public ReadOnly Property Count()
        Get
            Return iList.Count
        End Get
    End Property
    Default Public ReadOnly Property Item(ByVal Index As Integer) As EnhancedInfo_SPZ_HistoryListItem
        Get
            ' 1-based, as in Collection.
            Return iList(Index)
        End Get
    End Property
    Public Sub Add(ByVal Item As EnhancedInfo_SPZ_HistoryListItem)
        ' The first item for an ID wins. Later items with the same ID are dropped without notice.
        If Not iList.Contains("KEY_" & Item.ID) Then
            iList.Add(Item, "KEY_" & Item.ID)
        End If
    End Sub
End Class
End Namespace
