Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon na overeni licence zakaznika (VerifyCustomerLicence*).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class LicenceVerifyResponse
End Class
End Namespace
