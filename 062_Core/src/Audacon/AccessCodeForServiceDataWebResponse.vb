Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon s pristupovym kodem k servisnim datum (GetAccessCodeForServiceDataWeb*).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class AccessCodeForServiceDataWebResponse
End Class
End Namespace
