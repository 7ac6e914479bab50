Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon s nastavenim jedne licence (GetLicenceSetting).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class GetLicenceSettingResponse
End Class
End Namespace
