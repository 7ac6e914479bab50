' Declares a second WCF catalog contract in which each operation takes loginName and password, and
' five of its seven operations return an ElectroCatalogResult. The bearing lookups share code and
' brand, GetTailGroups and GetElectroResultByID work from numeric identifiers, and GetReplacements
' adds idProdukt to idSkupina.
Option Strict On
Imports InterfaceDefinition.RALMETEC.Electro3
Imports System.ServiceModel

<ServiceContract()> _
Public Interface IWeb2EL3

    '-----------------------------------------------------------------------------------------
    <OperationContract()> Function GetBearingsSelection(ByVal loginName As String, ByVal password As String, ByVal code As String, ByVal brand As String) As RALMETEC.BearingItemSelection
    ''' <summary>
    ''' Takes the same code and brand as GetBearingsSelection above, plus the ss and us settings
    ''' objects.
    ''' </summary>
    <OperationContract()> Function GetBearings(ByVal loginName As String, ByVal password As String, ByVal code As String, ByVal brand As String, ByVal ss As StockViewSetting, ByVal us As UserSettingClass) As ElectroCatalogResult
    ''' <summary>
    ''' Starts from a list of RALMETEC.ElectroCrossItem values instead of a code, yet returns the
    ''' same ElectroCatalogResult as GetResult.
    ''' </summary>
    <OperationContract()> Function GetResultByCross(ByVal loginName As String, ByVal password As String, ByVal cross As List(Of RALMETEC.ElectroCrossItem)) As ElectroCatalogResult
    <OperationContract()> Function GetResult(ByVal loginName As String, ByVal password As String, ByVal code As String, ByVal searchByOE As Boolean) As ElectroCatalogResult
    <OperationContract()> Function GetTailGroups(ByVal loginName As String, ByVal password As String, ByVal OEMID As Integer, ByVal groupID As Integer) As RALMETEC.CatalogItemTailGroups2
    <OperationContract()> Function GetElectroResultByID(ByVal loginName As String, ByVal password As String, ByVal idSkupina As Integer, ByVal idOem As Integer, ByVal idNazev As Integer, ByVal parentItem As RALMETEC.WebCatalogItem, ByVal logged As Boolean, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As ElectroCatalogResult
    <OperationContract()> Function GetReplacements(ByVal loginName As String, ByVal password As String, ByVal idSkupina As Integer, ByVal idProdukt As Integer) As ElectroCatalogResult

End Interface
