' Data shapes exchanged for product reclamations and returns. ProductReclamation and ProductReturn
' each hold a header with a generated GUID and a list of item records. The create, add and status
' response classes carry an error flag and text, a GUID, and either the created object or per-item
' statuses. The constructors of the two header classes fill identifiers and timestamps, and items
' are appended to their lists afterwards.
Namespace RALMETECRetRec
Public Class ReclRetResponseItemStatus
    ''' <summary>
    ''' The backing field starts as an empty string, but the constructor overwrites it with
    ''' ItemErrText, so a Nothing argument leaves StatText as Nothing.
    ''' </summary>
    Private _StatText As String = ""
    Property StatText As String
        Get
            Return _StatText
        End Get
        Set(value As String)
            _StatText = value
        End Set
    End Property
    Property ItemGuid As String
    Property ProductID As Integer
    Property K2Kod As Integer
    Property StornoValue As Double
    Property ReturnPrice As Double

    Property SentDate As Date

    Sub New(ItemErrText As String, ItemGuid As String, ProductID As Integer, K2Kod As Integer, StornoValue As Double, ReturnPrice As Double, SentDate As Date)
        MyBase.New()
        StatText = ItemErrText
        Me.ItemGuid = ItemGuid
        Me.ProductID = ProductID
        Me.K2Kod = K2Kod
        Me.StornoValue = StornoValue
        Me.ReturnPrice = ReturnPrice
        Me.SentDate = SentDate
    End Sub

End Class

Public Class ReclRetResponse
    Public Err As Boolean = False
    Public ErrText As String = ""
    Public Guid As String
    ''' <summary>
    ''' Unlike DocumentUrls, itemStatuses is not created here, so it is Nothing until a caller
    ''' assigns a list to it.
    ''' </summary>
    Public itemStatuses As List(Of ReclRetResponseItemStatus)
    Property DocumentUrls As List(Of String) = New List(Of String)

End Class

Public Class ReclamationCreateResponse
    Public ProdReclamation As ProductReclamation
    Public Status As ReclRetCreateStatus

End Class

Public Class ReturnCreateResponse
    Public ProdReturn As ProductReturn
    Public Status As ReclRetCreateStatus

End Class

Public Class AddReclamationResponse
    Public Err As Boolean = False
    Public ErrText As String = ""
    Public Guid As String

    Public CReclamation As String

End Class

Public Class AddReturnResponse
    Public Err As Boolean = False
    Public ErrText As String = ""
    Public Guid As String

    Public CReturn As String
End Class

Public Class ProductReturn

    Public Property ReturnGUID As Guid
    Public Property IDReturn As Integer
    Public Property IDPartner As Integer
    Public Property Datum As DateTime
    Public Property DatumReal As DateTime
    Public Property NumOfPackages As Integer

    Public Property Items As List(Of ProductReturnItem)

    ''' <summary>
    ''' Each call draws a fresh ReturnGUID and stamps DatumReal with the local clock at
    ''' construction, while Datum comes from the caller. IDReturn stays 0 until assigned, and Items
    ''' starts empty.
    ''' </summary>
    Public Sub New(IDPartner As Integer, Datum As DateTime, NumOfPackages As Integer)
        Me.ReturnGUID = Guid.NewGuid
        Me.IDPartner = IDPartner
        Me.Datum = Datum
        Me.NumOfPackages = NumOfPackages
        Me.Items = New List(Of ProductReturnItem)
        Me.DatumReal = DateTime.Now
    End Sub
End Class

Public Class ProductReturnItem
    Public Property ReturnItemGUID As Guid
    Public Property IDProduct As Integer
    Public Property IDProductK2 As Integer
    Public Property Amount As Integer
    Public Property AmountUnit As String
    Public Property Notice As String
    ''' <summary>
    ''' DateSent is nullable here, so a return item can hold Nothing. StornoValue and ReturnPrice
    ''' are strings, whereas ReclRetResponseItemStatus carries the same names as Double.
    ''' </summary>
    Public Property DateSent As Date?
    Public Property VariabSymbol As String
    Public Property IDSupply As String
    Public Property StornoValue As String
    Public Property ReturnPrice As String

End Class


Public Class ProductReclamation

    Public Property ReclamationGUID As Guid
    Public Property IDReclamation As Integer
    Public Property IDPartner As Integer
    Public Property Datum As DateTime
    Public Property DatumReal As DateTime
    Public Property NumOfPackages As Integer

    Public Property Items As List(Of ProductReclamationItem)

    ''' <summary>
    ''' Follows the same pattern as ProductReturn: a new ReclamationGUID for each instance,
    ''' DatumReal taken from DateTime.Now, and an empty Items list.
    ''' </summary>
    Public Sub New(IDPartner As Integer, Datum As DateTime, NumOfPackages As Integer)
        Me.ReclamationGUID = Guid.NewGuid
        Me.IDPartner = IDPartner
        Me.Datum = Datum
        Me.DatumReal = DateTime.Now
        Me.NumOfPackages = NumOfPackages
        Me.Items = New List(Of ProductReclamationItem)
    End Sub
End Class

Public Class ProductReclamationItem
    Public Property ReclamationItemGUID As Guid
    Public Property IDProduct As Integer
    Public Property IDProductK2 As Integer
    Public Property Amount As Integer
    Public Property AmountUnit As String
    Public Property Notice As String
    ''' <summary>
    ''' DateSent, AssembledOnDate and DefectOnDate are not nullable here, so an unset value reads as
    ''' Date.MinValue rather than Nothing.
    ''' </summary>
    Public Property DateSent As Date
    Public Property VariabSymbol As String
    Public Property IDSupply As String
    Public Property Vehicle As String
    Public Property AssembledOnDate As Date
    Public Property DefectOnDate As Date
    Public Property DrivenKM As Integer
    Public Property DefectDrivenKM As Integer
    Public Property DefectText As String
    Public Property AppliedByClient As String
    Public Property VendorsClaim As String
    Public Property VendorsPhone As String

    Public Property CevamInfo As Cevam

End Class


End Namespace
