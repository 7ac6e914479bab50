' Thin instance wrapper over the TecDoc catalogue web service. Each method fills a request with
' its arguments plus the provider, language and country from SettingForTecDoc, and returns the
' service response unchanged.
Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Dotazy na katalog TecDoc s poskytovatelem, jazykem a zemi z nastaveni (SettingForTecDoc);
''' sluzba je Core.TecDocProxy.TecdocToCatService na adrese IxlezaCustomURL.
''' </summary>
Public Class TecDoc
    ''' <summary>
    ''' The service address is read once, when the instance is created; provider, language and
    ''' country are read again on every call.
    ''' </summary>
    Private ws As New Core.TecDocProxy.TecdocToCatService(Setting.SettingForTecDoc.IxlezaCustomURL)

    Public Function getVehicleModels2(ByVal ManuId As Long, ByVal CarType As Integer, ByVal EvalFavor As Boolean) As Core.TecDocProxy.VehicleModels2Response
        Return ws.getVehicleModels2(New Core.TecDocProxy.VehicleModels2Request With {.manuId = ManuId, .carType = CarType, .evalFavor = EvalFavor, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country})
    End Function

    Public Function getVehicleSimplifiedSelection4(ByVal CarType As Integer, ByVal ManuId As Long, ByVal ModId As Long, ByVal Linked As Boolean) As Core.TecDocProxy.VehicleSimplifiedSelection4Response
        ' The request's carType takes text here, so the numeric type is converted with CStr.
        Return ws.getVehicleSimplifiedSelection4(New Core.TecDocProxy.VehicleSimplifiedSelectionRequest With {.carType = CStr(CarType), .manuId = ManuId, .modId = ModId, .linked = Linked, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country})
    End Function

    Public Function getLinkedChildNodesAllLinkingTarget(ByVal LinkingTargetType As String, ByVal LinkingTargetId As Long, ByVal ChildNodes As Boolean) As Core.TecDocProxy.ChildNodesAllLinkingTarget2Response
        ' This shorter overload calls the full one with no parent node ID.
        Return getLinkedChildNodesAllLinkingTarget(LinkingTargetType, LinkingTargetId, Nothing, ChildNodes)
    End Function

    Public Function getLinkedChildNodesAllLinkingTarget(ByVal LinkingTargetType As String, ByVal LinkingTargetId As Long, ByVal ParentNodeId As Long?, ByVal ChildNodes As Boolean) As Core.TecDocProxy.ChildNodesAllLinkingTarget2Response
        ' This request takes the country in a field named country, not in countriesCarSelection as
        ' the vehicle requests do.
        Return ws.getLinkedChildNodesAllLinkingTarget(New Core.TecDocProxy.LinkedChildNodesAllLinkingTargetRequest With {.linkingTargetType = LinkingTargetType, .linkingTargetId = LinkingTargetId, .parentNodeId = ParentNodeId, .childNodes = ChildNodes, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .country = Setting.SettingForTecDoc.Country})
    End Function
End Class
End Namespace
