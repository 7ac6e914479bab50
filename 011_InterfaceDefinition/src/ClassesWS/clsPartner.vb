' Defines the partner record sent by the service and a response that returns a list of partners.
' Unlike the CRM and project-task responses, this response uses a plain Boolean success flag
' instead of a wsResponse object.
Imports System.Runtime.Serialization

Namespace ClassesWS

    <DataContract()> Public Class wsPartner
        Private _PartnerID As Integer = -1
        ''' <summary>
        ''' DataMember sits on the property, so the serializer reads and writes through this getter
        ''' and setter rather than the backing field. The -1 on the field is not applied when an
        ''' instance is deserialized, because DataContractSerializer skips initializers.
        ''' </summary>
        <DataMember()> Public Property PartnerID() As Integer
            Get
                Return _PartnerID
            End Get
            Set(value As Integer)
                _PartnerID = value
            End Set
        End Property

        Private _PartnerName As String = ""
        <DataMember()> Public Property PartnerName() As String
            Get
                Return _PartnerName
            End Get
            Set(ByVal value As String)
                _PartnerName = value
            End Set
        End Property

        Sub New(ByVal partner_id As Integer, ByVal partner_name As String)
            PartnerID = partner_id
            PartnerName = partner_name
        End Sub


    End Class

    <DataContract()> Public Class wsPartnersResponse
        <DataMember()> Public Value As List(Of wsPartner)
        <DataMember()> Public Status As Boolean = False

        Sub New(ByVal v As List(Of wsPartner), ByVal s As Boolean)
            Value = v
            Status = s
        End Sub
    End Class

End Namespace
