' Defines the data contracts a service exchanges. A Response carries a status and error text.
' Category, Item and ItemDetail are plain records, and four wrapper classes each pair one payload
' with a Response. Callers build the payload and the Response first, then pass both to the
' wrapper's constructor. Only DataMember fields are serialized. The data contract serializer runs
' neither constructors nor field initializers when it reads a message, so the defaults shown here
' apply only to objects built in code.
Imports System.Runtime.Serialization

Namespace Alrerex

    ''' <summary>
    ''' Definice objektu v datove vymene
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()> _
    Public Class Response

        ''' <summary>
        ''' Both arguments replace the initial values declared below, so a constructed Response
        ''' carries exactly the caller's status and text, including Nothing if that is passed.
        ''' </summary>
        Public Sub New(Status As ReponseStatus, ErrText As String)
            Me.Status = Status
            Me.ErrText = ErrText
        End Sub

        <DataMember()> _
        Public Status As ReponseStatus = ReponseStatus._NA

        <DataMember()> _
        Public ErrText As String = ""

    End Class

    <DataContract()> _
    Public Class Category

        Public Sub New(id As Integer, name As String, folders As Integer, items As Integer)
            Me.ID = id
            Me.Name = name
            Me.Folders = folders
            Me.Items = items
        End Sub

        <DataMember()> _
        Public ID As Integer = -1

        <DataMember()> _
        Public Name As String = String.Empty

        <DataMember()> _
        Public Folders As Integer = 0

        <DataMember()> _
        Public Items As Integer = 0

    End Class

    <DataContract()> _
    Public Class CategoriesResponse
        ''' <summary>
        ''' The New List initializer runs first and is then replaced by v, so Value ends up as
        ''' whatever the caller passes, including Nothing; the same holds for ItemsResponse.
        ''' </summary>
        Public Sub New(v As List(Of Category), s As Response)
            Value = v
            Status = s
        End Sub

        <DataMember()> _
        Public Value As New List(Of Category)

        <DataMember()> _
        Public Status As Response

    End Class

    <DataContract()> _
    Public Class Item

        Public Sub New(id As Integer, code As String, name As String, description As String, quantity As Double, order As Integer)
            Me.ID = id
            Me.Code = code
            Me.Name = name
            Me.Description = description
            Me.Quantity = quantity
            Me.Order = order
        End Sub


        <DataMember()> _
        Public ID As Integer = -1

        <DataMember()> _
        Public Code As String = String.Empty

        <DataMember()> _
        Public Name As String = String.Empty

        <DataMember()> _
        Public Description As String = String.Empty

        <DataMember()> _
        Public Quantity As Double = 0

        <DataMember()> _
        Public Order As Integer = 0
    End Class

    <DataContract()> _
    Public Class ItemDetail

        Public Sub New(id As Integer, code As String, name As String, description As String, description2 As String, quantity As Double)
            Me.ID = id
            Me.Code = code
            Me.Name = name
            Me.Description = description
            Me.Description2 = description2
            Me.Quantity = quantity
        End Sub


        <DataMember()> _
        Public ID As Integer = -1

        <DataMember()> _
        Public Code As String = String.Empty

        <DataMember()> _
        Public Name As String = String.Empty

        <DataMember()> _
        Public Description As String = String.Empty

        <DataMember()> _
        Public Description2 As String = String.Empty

        <DataMember()> _
        Public Quantity As Double = 0

        ''' <summary>
        ''' The constructor does not set Images; it starts as an empty list that callers fill after
        ''' construction.
        ''' </summary>
        <DataMember()> _
        Public Images As New List(Of String)
    End Class

    <DataContract()> _
    Public Class ItemsResponse
        Public Sub New(v As List(Of Item), s As Response)
            Value = v
            Status = s
        End Sub

        <DataMember()> _
        Public Value As New List(Of Item)

        <DataMember()> _
        Public Status As Response

    End Class

    <DataContract()> _
    Public Class ItemDetailResponse
        Public Sub New(v As ItemDetail, s As Response)
            Value = v
            Status = s
        End Sub

        <DataMember()> _
        Public Value As ItemDetail

        <DataMember()> _
        Public Status As Response

    End Class

    <DataContract()> _
    Public Class ImageItemResponse

        ''' <summary>
        ''' Unlike the other wrappers, this payload is a type from the RALMETEC namespace, so any
        ''' change to that type changes the shape of this contract too.
        ''' </summary>
        Public Sub New(v As InterfaceDefinition.RALMETEC.ImageItem, s As Response)
            Value = v
            Status = s
        End Sub

        <DataMember()> _
        Public Value As InterfaceDefinition.RALMETEC.ImageItem

        <DataMember()> _
        Public Status As Response

    End Class

End Namespace
