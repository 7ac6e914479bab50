Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon na zmenu nastaveni licence (UpdateLicenceSetting).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class LicenceUpdateResponse
End Class
End Namespace
