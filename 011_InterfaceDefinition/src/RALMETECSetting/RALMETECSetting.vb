' Defines a weekday-dependent percentage setting, plus an ID-keyed list of read-only stock list
' entries. DenniSleva.Value reads the local clock on every call. It prefers an enabled value for
' today, then an enabled all-days value, and otherwise returns 0. Description substitutes that
' value into its stored text. StockList keeps StockListItem objects in a 1-based VB Collection
' keyed by ID and drops later items with an ID already present. StockListItem receives all its
' data in the constructor and exposes it read-only.
Imports System.Xml.Serialization
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.RALMETEC.CatalogItem


Namespace RALMETECSetting

    <Serializable()> _
    Public Class DenniSleva
        Private iAllDays As Boolean = False
        Private iAllDaysValue As Double = 0
        Private iDay1 As Boolean = False
        Private iDay1Value As Double = 0
        Private iDay2 As Boolean = False
        Private iDay2Value As Double = 0
        Private iDay3 As Boolean = False
        Private iDay3Value As Double = 0
        Private iDay4 As Boolean = False
        Private iDay4Value As Double = 0
        Private iDay5 As Boolean = False
        Private iDay5Value As Double = 0
        Private iDay6 As Boolean = False
        Private iDay6Value As Double = 0
        Private iDay7 As Boolean = False
        Private iDay7Value As Double = 0
        Private iDescription As String = ""
        Private iViewDescription As Boolean = False
        Private iDisabled As Boolean = False
        ''' <summary>
        ''' Disabled wins over everything else. Next comes today's flag, with Day1 as Monday through
        ''' Day7 as Sunday. AllDays applies only when today's flag is off, and with neither set the
        ''' getter ends without Return and yields 0. For example, on a Tuesday with Day2 False,
        ''' AllDays True and AllDaysValue 5 the result is 5; with Day2 True and Day2Value 10 it is
        ''' 10.
        ''' </summary>
        ReadOnly Property Value() As Double
            Get
                If iDisabled Then
                    Return 0
                End If
                ' Now is the local machine time, so the result switches at local midnight and two
                ' reads close together can differ.
                Select Case Now.DayOfWeek
                    Case DayOfWeek.Monday
                        If iDay1 Then
                            Return iDay1Value
                        End If
                    Case DayOfWeek.Tuesday
                        If iDay2 Then
                            Return iDay2Value
                        End If
                    Case DayOfWeek.Wednesday
                        If iDay3 Then
                            Return iDay3Value
                        End If
                    Case DayOfWeek.Thursday
                        If iDay4 Then
                            Return iDay4Value
                        End If
                    Case DayOfWeek.Friday
                        If iDay5 Then
                            Return iDay5Value
                        End If
                    Case DayOfWeek.Saturday
                        If iDay6 Then
                            Return iDay6Value
                        End If
                    Case DayOfWeek.Sunday
                        If iDay7 Then
                            Return iDay7Value
                        End If
                End Select
                ' Reached only when today's flag is off; a today value of 0 with its flag on still
                ' returns 0 rather than falling through to AllDays.
                If iAllDays Then
                    Return iAllDaysValue
                End If
            End Get
        End Property
        ''' <summary>
        ''' Setting this makes Value return 0 and Description show 0% without clearing any of the
        ''' stored day settings.
        ''' </summary>
        Property Disabled() As Boolean
            Get
                Return iDisabled
            End Get
            Set(ByVal value As Boolean)
                iDisabled = value
            End Set
        End Property
        Property AllDays() As Boolean
            Get
                Return iAllDays
            End Get
            Set(ByVal value As Boolean)
                iAllDays = value
            End Set
        End Property
        Property AllDaysValue() As Double
            Get
                Return iAllDaysValue
            End Get
            Set(ByVal value As Double)
                iAllDaysValue = value
            End Set
        End Property
        ''' <summary>
        ''' Day1 through Day7 map to Monday through Sunday in Value, and each flag enables its
        ''' matching DayNValue.
        ''' </summary>
        Property Day1() As Boolean
            Get
                Return iDay1
            End Get
            Set(ByVal value As Boolean)
                iDay1 = value
            End Set
        End Property
        Property Day1Value() As Double
            Get
                Return iDay1Value
            End Get
            Set(ByVal value As Double)
                iDay1Value = value
            End Set
        End Property
        Property Day2() As Boolean
            Get
                Return iDay2
            End Get
            Set(ByVal value As Boolean)
                iDay2 = value
            End Set
        End Property
        Property Day2Value() As Double
            Get
                Return iDay2Value
            End Get
            Set(ByVal value As Double)
                iDay2Value = value
            End Set
        End Property
        Property Day3() As Boolean
            Get
                Return iDay3
            End Get
            Set(ByVal value As Boolean)
                iDay3 = value
            End Set
        End Property
        Property Day3Value() As Double
            Get
                Return iDay3Value
            End Get
            Set(ByVal value As Double)
                iDay3Value = value
            End Set
        End Property
        Property Day4() As Boolean
            Get
                Return iDay4
            End Get
            Set(ByVal value As Boolean)
                iDay4 = value
            End Set
        End Property
        Property Day4Value() As Double
            Get
                Return iDay4Value
            End Get
            Set(ByVal value As Double)
                iDay4Value = value
            End Set
        End Property
        Property Day5() As Boolean
            Get
                Return iDay5
            End Get
            Set(ByVal value As Boolean)
                iDay5 = value
            End Set
        End Property
        Property Day5Value() As Double
            Get
                Return iDay5Value
            End Get
            Set(ByVal value As Double)
                iDay5Value = value
            End Set
        End Property
        Property Day6() As Boolean
            Get
                Return iDay6
            End Get
            Set(ByVal value As Boolean)
                iDay6 = value
            End Set
        End Property
        Property Day6Value() As Double
            Get
                Return iDay6Value
            End Get
            Set(ByVal value As Double)
                iDay6Value = value
            End Set
        End Property
        Property Day7() As Boolean
            Get
                Return iDay7
            End Get
            Set(ByVal value As Boolean)
                iDay7 = value
            End Set
        End Property
        Property Day7Value() As Double
            Get
                Return iDay7Value
            End Get
            Set(ByVal value As Double)
                iDay7Value = value
            End Set
        End Property
        Property Description() As String
            Get
                ' Each read calls Value, so the text changes with the weekday and the Disabled
                ' flag. The number is formatted for the current culture, so 7.5 becomes 7.5% or
                ' 7,5%. Replace is case-sensitive and only touches the exact lowercase tag, while
                ' the setter stores the raw template.
                Return iDescription.Replace("<discount>", Value & "%")
            End Get
            Set(ByVal value As String)
                iDescription = value
            End Set
        End Property
        Property ViewDescription() As Boolean
            Get
                Return iViewDescription
            End Get
            Set(ByVal value As Boolean)
                iViewDescription = value
            End Set
        End Property

    End Class

    <Serializable()> _
    Public Class StockList
        ''' <summary>
        ''' 1-based Collection keyed by the item ID converted to text; Add keeps only the first item
        ''' for each ID and gives no sign that a later one was dropped.
        ''' </summary>
        Dim iList As New Collection
        ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Sub Add(ByVal Item As StockListItem)
            If Not iList.Contains(Item.ID) Then
                iList.Add(Item, Item.ID)
            End If
        End Sub
        ''' <summary>
        ''' Index is the 1-based insertion position, not the item's ID.
        ''' </summary>
        Default ReadOnly Property Item(ByVal Index As Integer) As StockListItem
            Get
                Return iList.Item(Index)
            End Get
        End Property
    End Class
    <Serializable()> _
    Public Class StockListItem
        Private _ID As Integer = -1
        Private _Name As String = String.Empty
        Private _Description As String = String.Empty
        ''' <summary>
        ''' The only constructor, taking all three values; since the properties are read-only, an
        ''' entry's data is fixed once it is created.
        ''' </summary>
        Sub New(ByVal id As Integer, ByVal name As String, ByVal description As String)
            _ID = id
            _Name = name
            _Description = description
        End Sub
        ReadOnly Property ID() As Integer
            Get
                Return _ID
            End Get
        End Property
        ReadOnly Property Name() As String
            Get
                Return _Name
            End Get
        End Property
        ReadOnly Property Description() As String
            Get
                Return _Description
            End Get
        End Property

    End Class
End Namespace
