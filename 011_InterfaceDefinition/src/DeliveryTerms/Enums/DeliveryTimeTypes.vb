' Whose delivery time applies, the supplier's or the branch's, with -1 for not set.
Namespace DeliveryTerms.Enums

    Public Enum DeliveryTimeTypes As Integer
        _NA = -1
        Supplier = 1
        Branch = 2
    End Enum
End Namespace
