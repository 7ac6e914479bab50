Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon na dotaz na informace o licenci majitele obchodu (GetLicenceInfo).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class LicenceInfoResponse
End Class
End Namespace
