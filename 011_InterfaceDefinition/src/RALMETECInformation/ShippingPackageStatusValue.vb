' Package status codes 0 to 7 without gaps, so an unset field reads as UTWORZONA.
Namespace RALMETECInformation
    Public Enum ShippingPackageStatusValue
        UTWORZONA = 0
        W_DRODZE = 1
        DOSTARCZONA = 2
        PRZYJĘTA = 3
        PRZYJETA_AUTOMAT = 4
        DO_WYJASNIENIA = 5
        ANULOWANA = 6
        PRZYJETA_BIURO = 7
    End Enum
End Namespace
