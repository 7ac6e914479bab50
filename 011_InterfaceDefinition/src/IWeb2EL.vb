' Declares a WCF contract for catalog lookups in which every operation except ServiceVersion
' carries its own wsLogin and wsPassword, so no call relies on an earlier one for credentials.
' Clients search by oeNumber and searchType, pass a RALMETEC.ElectroItem to GetElectroCrossX, walk
' tail groups keyed by IDSkupina and IDOem, and fetch images or galleries by an Integer group
' identifier.
Option Strict On
Imports InterfaceDefinition.ClassesEL
Imports System.ServiceModel
''' <summary>
''' No Namespace is given, so WCF applies its default contract namespace.
''' </summary>
<ServiceContract()> _
Public Interface IWeb2EL

    <OperationContract()> _
    Function ServiceVersion() As elResponseServiceVersion
    <OperationContract()> _
    Function GetElectroItemsX(ByVal wsLogin As String, ByVal wsPassword As String, ByVal oeNumber As String, ByVal searchType As RALMETEC.SearchType) As ItemsListResponse
    <OperationContract()> _
    Function GetElectroCrossX(ByVal wsLogin As String, ByVal wsPassword As String, ByVal item As RALMETEC.ElectroItem) As ItemDetailListResponse
    <OperationContract()> _
    Function GetTailGroupsX(ByVal wsLogin As String, ByVal wsPassword As String, ByVal IDSkupina As Integer, ByVal IDOem As Integer) As TailGroupsResponse
    <OperationContract()> _
    Function GetTailGroupItemsX(ByVal wsLogin As String, ByVal wsPassword As String, ByVal IDSkupina As Integer, ByVal IDOem As Integer, ByVal IDNazev As Integer, ByVal ParentItem As RALMETEC.WebCatalogItem) As TailGroupItemsResponse
    ''' <summary>
    ''' Same inputs as GetTailGroupItemsX minus ParentItem, returning the same
    ''' TailGroupItemsResponse type.
    ''' </summary>
    <OperationContract()> _
    Function GetTailGroupItemsY(ByVal wsLogin As String, ByVal wsPassword As String, ByVal IDSkupina As Integer, ByVal IDOem As Integer, ByVal IDNazev As Integer) As TailGroupItemsResponse
    <OperationContract()> _
    Function GetReplacementItems(ByVal wsLogin As String, ByVal wsPassword As String, ByVal IDSkupina As Integer) As ReplacementItemsResponse
    <OperationContract()> _
    Function GetElectroImageX(ByVal wsLogin As String, ByVal wsPassword As String, ByVal groupID As Integer, ByVal big As Boolean) As ImageResponse
    <OperationContract()> _
    Function GetElectroGalleryX(ByVal wsLogin As String, ByVal wsPassword As String, ByVal groupID As Integer) As GalleryResponse

End Interface
