Namespace Audacon
''' <summary>
''' Odpoved sluzby Audacon se seznamem povolenych IP adres zakaznika (GetCustomerAccessIPList).
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class IPListResponse
End Class
End Namespace
