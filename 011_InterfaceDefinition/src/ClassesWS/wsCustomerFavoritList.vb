' Defines one entry type describing a partner by an Integer ID and three Strings, plus a response
' that returns a list of such entries with a wsResponse status. Both are data contracts whose
' constructors store their arguments unchanged.
Imports Microsoft.VisualBasic
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClassesWS

    <DataContract()> _
    Public Class wsCustomerFavoritList

        ''' <summary>
        ''' The three String arguments follow the ID, so swapping partner_name, partner_ico or
        ''' partner_address compiles and silently swaps the stored fields.
        ''' </summary>
        Sub New(ByVal partner_id As Integer, ByVal partner_name As String, ByVal partner_ico As String, ByVal partner_address As String)
            Me.partnerID = partner_id
            Me.partnerName = partner_name
            Me.partnerICO = partner_ico
            Me.partnerAddress = partner_address
        End Sub

        <DataMember()> _
        Public Property partnerID() As Integer
            Get
                Return _partnerID
            End Get
            Set(ByVal Value As Integer)
                _partnerID = Value
            End Set
        End Property
        ''' <summary>
        ''' A deserialized instance skips this initializer, so a partnerID missing from the message
        ''' reads 0, not -1.
        ''' </summary>
        Private _partnerID As Integer = -1

        <DataMember()> _
        Public Property partnerName() As String
            Get
                Return _partnerName
            End Get
            Set(ByVal Value As String)
                _partnerName = Value
            End Set
        End Property
        Private _partnerName As String = ""

        <DataMember()> _
        Public Property partnerICO() As String
            Get
                Return _partnerICO
            End Get
            Set(ByVal Value As String)
                _partnerICO = Value
            End Set
        End Property
        Private _partnerICO As String = ""

        <DataMember()> _
        Public Property partnerAddress() As String
            Get
                Return _partnerAddress
            End Get
            Set(ByVal Value As String)
                _partnerAddress = Value
            End Set
        End Property
        Private _partnerAddress As String = ""

    End Class

    <DataContract()> _
    Public Class wsCustomerFavoritListResponse

        ''' <summary>
        ''' v is stored by reference, so later changes to the caller's list show up in Value and in
        ''' whatever is serialized afterwards.
        ''' </summary>
        Sub New(ByVal v As List(Of wsCustomerFavoritList), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub

        <DataMember()> _
        Public Value As List(Of wsCustomerFavoritList)
        <DataMember()> _
        Public Status As wsResponse

    End Class


End Namespace
