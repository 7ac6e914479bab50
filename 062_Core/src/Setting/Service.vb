Namespace Setting
''' <summary>
''' Registrace nastaveni (VerifySetID): drzi Core.Shared.Service (038); tato trida ji dedi.
''' </summary>
Public Class Service
    Inherits Core.[Shared].Service
End Class
End Namespace
