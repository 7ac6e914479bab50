Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon se seznamem licenci (GetLicencesList).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class LicenceListResponse
End Class
End Namespace
