Namespace Audacon
''' <summary>
''' Data licence zakaznika, jak je sluzba Audacon prijima v UpdateLicenceSetting.
''' Zpravu plni a cte WCF (klient 020 Audacon.AudaconClient); program jeji cleny necte.
''' </summary>
Public Class Licence
End Class
End Namespace
