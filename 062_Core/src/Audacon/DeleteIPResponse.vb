Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon na smazani IP adres zakaznika (DeleteCustomerAccessIP).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class DeleteIPResponse
End Class
End Namespace
