' Defines the serializable reply envelopes that service operations return. Each reply pairs a
' payload field named Value with a status object, so a caller reads Status first and only then
' relies on Value. There are two parallel families. The el-prefixed wrappers, plus
' ItemDetailListResponse, carry an elResponse built on elReponseStatus. The wrappers from Response
' onward carry a Response built on ReponseStatus. Every class is a DataContract whose public
' fields are DataMembers, and the constructors only copy their arguments, so Nothing is stored and
' sent as given.
Namespace ClassesEL
''' <summary>
''' Shared status part of the el family. The initializers give Status elReponseStatus._NA and
''' ErrText an empty string, but the only constructor overwrites both. DataContractSerializer runs
''' neither the constructor nor these initializers when it reads a message, so a member missing from
''' the message arrives as the enum's zero value or Nothing.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class elResponse
    <System.Runtime.Serialization.DataMember()> Public Status As elReponseStatus = elReponseStatus._NA
    <System.Runtime.Serialization.DataMember()> Public ErrText As String = ""

    Public Sub New(ByVal Status As elReponseStatus, ByVal ErrText As String)
        Me.Status = Status
        Me.ErrText = ErrText
    End Sub

End Class

''' <summary>
''' Neither field has an initializer, so a wrapper built with a Nothing status sends Status as nil,
''' and readers must check Status itself before reading Status.Status.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class elResponseServiceVersion
    <System.Runtime.Serialization.DataMember()> Public Value As String
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As String, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class elResponseElectroItemsList
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.ElectroItemsList
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.ElectroItemsList, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' Despite lacking the el prefix, this wrapper belongs to the el family: its Status is an
''' elResponse, not a Response, so it takes elReponseStatus values.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class ItemDetailListResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.Electro.ItemDetailList
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.Electro.ItemDetailList, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class elResponseWebCatalogResult
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.WebCatalogResult
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.WebCatalogResult, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class elResponseImage
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.ImageItem
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.ImageItem, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class elResponseGallery
    <System.Runtime.Serialization.DataMember()> Public Value As System.Collections.Generic.List(Of InterfaceDefinition.RALMETEC.ImageItem)
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As System.Collections.Generic.List(Of InterfaceDefinition.RALMETEC.ImageItem), ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class elResponseTailGroups
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.CatalogItemTailGroupsResult
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.CatalogItemTailGroupsResult, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' Carries the same payload type as elResponseWebCatalogResult and differs only in class name,
''' which gives this operation its own contract type.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class elResponseTailGroupItems
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.WebCatalogResult
    <System.Runtime.Serialization.DataMember()> Public Status As elResponse

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.WebCatalogResult, ByVal s As elResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' Status part of the second family. It mirrors elResponse but takes ReponseStatus values, and the
''' two types are not interchangeable, so a wrapper of one family cannot receive the other's status
''' object.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class Response
    <System.Runtime.Serialization.DataMember()> Public Status As ReponseStatus = ReponseStatus._NA
    <System.Runtime.Serialization.DataMember()> Public ErrText As String = String.Empty

    Public Sub New(ByVal Status As ReponseStatus, ByVal ErrText As String)
        Me.Status = Status
        Me.ErrText = ErrText
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class ServiceVersionResponse
    <System.Runtime.Serialization.DataMember()> Public Value As String
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As String, ByVal s As Response)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class ItemsListResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.Electro.ItemsList
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.Electro.ItemsList, ByVal s As Response)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class TailGroupsResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.Electro.TailGroupsList
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.Electro.TailGroupsList, ByVal s As Response)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' TailGroupItemsResponse and ReplacementItemsResponse carry an ItemDetailList, the same payload as
''' ItemDetailListResponse, but they report through Response instead of elResponse.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class TailGroupItemsResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.Electro.ItemDetailList
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.Electro.ItemDetailList, ByVal s As Response)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class ReplacementItemsResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.Electro.ItemDetailList
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.Electro.ItemDetailList, ByVal s As Response)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class ImageResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.ImageItem
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As InterfaceDefinition.RALMETEC.ImageItem, ByVal s As Response)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class GalleryResponse
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.RALMETEC.ImageItemList
    <System.Runtime.Serialization.DataMember()> Public Status As Response

    Public Sub New(ByVal v As System.Collections.Generic.List(Of InterfaceDefinition.RALMETEC.ImageItem), ByVal s As Response)
        ' The parameter is declared as List(Of ImageItem) but the field is ImageItemList, so CType
        ' converts at run time; the argument must be an ImageItemList or convertible to one, or
        ' InvalidCastException is thrown before Status is set.
        Me.Value = CType(v, InterfaceDefinition.RALMETEC.ImageItemList)
        Me.Status = s
    End Sub

End Class

End Namespace
