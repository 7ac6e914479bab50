Namespace NETCore.Marketing
''' <summary>
''' Cenove akce: vyhodnoceni podminenych polozek, pevne kurzy akce a dalsi drzi
''' Core.Shared.NETCore.Marketing.CenoveAkce (038); tato trida je dedi.
''' </summary>
Partial Public Class CenoveAkce
    Inherits Core.[Shared].NETCore.Marketing.CenoveAkce
End Class
End Namespace
