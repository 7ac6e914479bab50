' Holds one customer's bonus-point snapshot. A BonusPoints object carries total and used counts
' fixed at construction, plus two collections that callers fill through the ListPoints and
' ListMovements references. BonusPointsList and BonusMovementsList wrap a VB Collection keyed by
' each item's ID, so every ID is stored once and later duplicates are dropped. BonusPoint and
' BonusMovement are read-only records whose values all come from their constructors. Every type is
' marked Serializable, so the whole graph can be serialized together.
Namespace RALMETECBonusSystem
    <Serializable()> Public Class BonusPoints
        ''' <summary>
        ''' Created empty, and this class never adds to it. Entries arrive only through the
        ''' reference returned by ListPoints, and the same holds for the movements list below.
        ''' </summary>
        Private iListPoints As New BonusPointsList
        Private iListMovements As New BonusMovementsList
        ''' <summary>
        ''' Total and used are assigned only in the constructor, and no member changes them
        ''' afterwards.
        ''' </summary>
        Private iPointsTotal As Double = 0
        Private iPointsUsed As Double = 0
        Private iPointsAvailable As Double = 0

        ''' <summary>
        ''' Watch the argument order: used points come first, then the total.
        ''' </summary>
        Public Sub New(UsedPoints As Double, TotalPoints As Double)
            iPointsTotal = TotalPoints
            iPointsUsed = UsedPoints
        End Sub
        Public ReadOnly Property ListPoints As BonusPointsList
            Get
                Return iListPoints
            End Get
        End Property
        Public ReadOnly Property ListMovements As BonusMovementsList
            Get
                Return iListMovements
            End Get
        End Property
        Public ReadOnly Property PointsTotal As Double
            Get
                Return iPointsTotal
            End Get
        End Property
        Public ReadOnly Property PointsUsed As Double
            Get
                Return iPointsUsed
            End Get
        End Property
        ''' <summary>
        ''' Computed on every read as total minus used. For example, total 500 and used 120 gives
        ''' 380. If used exceeds total, the negative result is returned as is.
        ''' </summary>
        Public ReadOnly Property PointsAvailable As Double
            Get
                Return iPointsTotal - PointsUsed
            End Get
        End Property
    End Class
    <Serializable()> Public Class BonusPointsList
        ''' <summary>
        ''' VB Collection: positional access is one-based, and the key is the item's ID converted to
        ''' text.
        ''' </summary>
        Private iList As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection
        Public Sub New()

        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        ''' <summary>
        ''' An item whose ID is already present is silently ignored, so the first one added wins.
        ''' Adding two points with ID 7 keeps only the first.
        ''' </summary>
        Public Sub Add(Item As BonusPoint)
            If Not iList.Contains(Item.ID) Then
                iList.Add(Item, Item.ID)
            End If
        End Sub
        ''' <summary>
        ''' Index is a one-based position in insertion order, not the ID. An index outside 1..Count
        ''' makes the Collection throw.
        ''' </summary>
        Default Public ReadOnly Property Item(Index As Integer) As BonusPoint
            Get
                Return iList.Item(Index)
            End Get
        End Property

        ''' <summary>
        ''' Copies the items into a new list in insertion order. If any exception occurs during the
        ''' copy, Nothing is returned instead of a partial list, so callers must check for Nothing.
        ''' </summary>
        Public Function ToList() As List(Of BonusPoint)
            Try
                Dim output As New List(Of BonusPoint)

                For Each Item As BonusPoint In iList
                    output.Add(Item)
                Next

                Return output
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class
    <Serializable()> Public Class BonusPoint
        ''' <summary>
        ''' These defaults are overwritten by the only constructor, which assigns every field.
        ''' </summary>
        Private iID As Integer = -1
        Private iPointsCount As Double = 0
        Private iPeriodDescription As String = ""
        Private iValidTo As Date = Nothing
        Private iNoEndDate As Boolean = False

        Public Sub New(ID As Integer, PointsCount As Double, PeriodDescription As String, ValidTo As Date, NoEndDate As Boolean)
            iID = ID
            iPointsCount = PointsCount
            iPeriodDescription = PeriodDescription
            iValidTo = ValidTo
            iNoEndDate = NoEndDate
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property PointsCount As Double
            Get
                Return iPointsCount
            End Get
        End Property
        Public ReadOnly Property PeriodDescription As String
            Get
                Return iPeriodDescription
            End Get
        End Property
        Public ReadOnly Property ValidTo As Date
            Get
                Return iValidTo
            End Get
        End Property
        Public ReadOnly Property NoEndDate As Boolean
            Get
                Return iNoEndDate
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Uses the same ID-keyed, first-one-wins storage as BonusPointsList, but holds movements.
    ''' </summary>
    <Serializable()> Public Class BonusMovementsList
        Private iList As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection
        Public Sub New()

        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Public Sub Add(Item As BonusMovement)
            If Not iList.Contains(Item.ID) Then
                iList.Add(Item, Item.ID)
            End If
        End Sub
        Default Public ReadOnly Property Item(Index As Integer) As BonusMovement
            Get
                Return iList.Item(Index)
            End Get
        End Property

        ''' <summary>
        ''' Behaves like BonusPointsList.ToList: items come back in insertion order, and any
        ''' exception returns Nothing.
        ''' </summary>
        Public Function ToList() As List(Of BonusMovement)
            Try
                Dim output As New List(Of BonusMovement)

                For Each Item As BonusMovement In iList
                    output.Add(Item)
                Next

                Return output
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class
    <Serializable()> Public Class BonusMovement
        Private iID As Integer = -1
        Private iMovementDate As Date = Nothing
        Private iDescription As String = ""
        Private iPoints As Double = 0
        Private iUser As String = ""
        Private iDocumentID As Integer = -1
        Private iDocumentNumber As String = ""

        ''' <summary>
        ''' All seven values are stored exactly as given. Dates, the sign of Points and the document
        ''' fields are not checked.
        ''' </summary>
        Public Sub New(ID As Integer, MovementDate As Date, Description As String, Points As Double, User As String, DocumentID As Integer, DocumentNumber As String)
            iID = ID
            iMovementDate = MovementDate
            iDescription = Description
            iPoints = Points
            iUser = User
            iDocumentID = DocumentID
            iDocumentNumber = DocumentNumber
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property MovementDate As Date
            Get
                Return iMovementDate
            End Get
        End Property
        Public ReadOnly Property Description As String
            Get
                Return iDescription
            End Get
        End Property
        Public ReadOnly Property Points As Double
            Get
                Return iPoints
            End Get
        End Property
        Public ReadOnly Property User As String
            Get
                Return iUser
            End Get
        End Property
        Public ReadOnly Property DocumentID As Integer
            Get
                Return iDocumentID
            End Get
        End Property
        Public ReadOnly Property DocumentNumber As String
            Get
                Return iDocumentNumber
            End Get
        End Property
    End Class
End Namespace
