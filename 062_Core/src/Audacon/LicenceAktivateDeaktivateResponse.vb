Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon na aktivaci ci deaktivaci licenci (ChangeLicenceStatus).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class LicenceAktivateDeaktivateResponse
End Class
End Namespace
